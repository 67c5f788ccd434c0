' Handles Form1's closing-time cleanup and the painting of frames on the card preview. When the
' form closes, it stops background activity and makes sure the save folders exist. It then writes
' the settings out, pulls an off-screen window position back to a default and prunes old saved
' files by age. PictureBox1's Paint handler redraws every frame from shared fields and control
' values on each repaint: the selected type's grid, an outer border, borders around PictureBox2
' and PictureBox3, and six red boxes at the PictureBox61–66 positions. Field values such as A47X
' or THW_QSL are set elsewhere in the class and read here.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.IO
Imports System.Math
Imports System.Media
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Image
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Threading
Imports System.Net.Mail


Imports System.Net
Imports System.Net.Sockets


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends a PWD command with KeepAlive off, so FtpWebRequest closes the connection once the
    ''' reply arrives. The response is opened only to be disposed. Any failure, such as an
    ''' unreachable server or rejected credentials, is swallowed, so callers never learn whether it
    ''' succeeded.
    ''' </summary>
    Private Sub DisconnectFtp(ByVal uri As String)
        Try
            ' WebRequest.Create throws for a URI whose scheme is not registered, and the catch
            ' below absorbs that exception like any other.
            Dim request As FtpWebRequest = CType(WebRequest.Create(uri), FtpWebRequest)

            ' 資格情報を設定
            If ftpCredential IsNot Nothing Then
                request.Credentials = ftpCredential
            End If

            ' PWD only reports the current directory and changes nothing on the server, which
            ' makes it a harmless command to carry the connection through to its close.
            request.Method = "PWD"
            request.KeepAlive = False
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)

            End Using
        Catch ex As Exception
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Runs the close-time steps in a fixed order: it stops activity, ensures the folders exist,
    ''' saves the state, corrects the window position, saves the settings and finally prunes old
    ''' files. Each stage has its own Try, so a failure in one stage does not stop the later ones.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' The timer and the watcher are disabled first so that no Tick or file event fires and
            ' touches the controls or files while they are being saved and cleared.
            Timer1.Enabled = False

            TextBox49.Text = ""
            TextBox3.Text = ""

            FileSystemWatcher1.EnableRaisingEvents = False


            ' Both folders are created if missing, so the GetFiles call in the pruning step
            ' further down does not throw on a fresh install.
            Dim YY09 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLp")
            If YY09 = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLp")
            End If
            System.Threading.Thread.Sleep(500)

            Dim YY10 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")
            If YY10 = False Then
                System.IO.Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If


        Catch ex As Exception
            ' This message reports a failure only in the stop-and-create stage; the saving stages
            ' below still run afterwards.
            MessageBox.Show("END       Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        ' QSLpSaveAD must hold this path before QSLp_SAVE_ini is called, because that routine is
        ' given no argument and relies on this field.
        QSLpSaveAD = MyPath_exe & "\1010p.QSLp"
        QSLp_SAVE_ini()
        System.Threading.Thread.Sleep(500)

        'QSL 画面サイズ
        Try

            ' An absolute value of exactly 32000 on either side, a negative value, or a value
            ' beyond MaxFormL is each treated as unusable. Any of these is replaced by THW_QSL so
            ' that the position saved by SAVE_ini_File stays within range.
            If Math.Abs(Me.Left) = 32000 Then
                Me.Left = THW_QSL
            End If
            If Me.Left < 0 Then
                Me.Left = THW_QSL
            End If

            If Me.Left > MaxFormL Then
                Me.Left = THW_QSL
            End If

            ' The top edge gets the same three checks against MaxFormT. Left and top are corrected
            ' independently, so a window that is off-screen only vertically keeps its saved left
            ' position.
            If Math.Abs(Me.Top) = 32000 Then
                Me.Top = THW_QSL
            End If
            If Me.Top < 0 Then
                Me.Top = THW_QSL
            End If

            If Me.Top > MaxFormT Then
                Me.Top = THW_QSL
            End If

        Catch ex As Exception
            Me.Left = THW_QSL
            Me.Top = THW_QSL
        End Try

        ' This runs after the position clamp on purpose, so the saved settings hold the corrected
        ' Left and Top.
        SAVE_ini_File()

        '==========================================================================================================================
        '===  CQ CQ 日付け保存管理 ==== START==
        Try
            ' A value of zero means files are kept forever. In that case the user only gets a
            ' warning and no file is deleted.
            If NumericUpDown15.Value = 0 Then
                MsgBox("QSLpファイルの保存日数が無限大の「０（ゼロ）」にセットされています。" & vbCrLf & "パソコンの保存場所を多く使う可能性がありますので自動的に削除される事をお勧めします。" & vbCrLf & "保存管理方法は「QSLp File Delete -」のアップダウンカウンターで指定します。（１０＝１０日間で削除）")
            Else

                ' Only the QSLpSave folder is scanned, and every file in it counts regardless of
                ' extension.
                Dim Files() As String = System.IO.Directory.GetFiles(MyPath_exe & "\QSLpSave", "*.*")
                For Each FFFILE As String In Files
                    Dim FT As Date = System.IO.File.GetLastWriteTime(FFFILE)
                    Dim YYYY_1 As Integer = FT.Year
                    Dim YY_1 As Integer = FT.Month
                    Dim MM_1 As Integer = FT.Day

                    '現在日付(月日時)
                    Dim dateToday_1 As Date = DateTime.Today
                    Dim YYYY_2 As Integer = dateToday_1.Year
                    Dim YY_2 As Integer = dateToday_1.Month
                    Dim MM_2 As Integer = dateToday_1.Day

                    ' Both dates are rebuilt from year, month and day only, which drops the time
                    ' of day, so the age is a count of calendar days. For example, a file last
                    ' written at 23:59 ten days ago gives CL = 10. With a limit of 10 it is kept,
                    ' because 10 > 10 is false, and it is deleted the next day when CL = 11.
                    Dim endDate As New System.DateTime(YYYY_2, YY_2, MM_2)
                    Dim startDate As New System.DateTime(YYYY_1, YY_1, MM_1)

                    Dim TS As TimeSpan = endDate - startDate
                    Dim CL As Integer = TS.Days

                    ' A file whose last-write time is in the future gives a negative CL and is
                    ' never deleted.
                    If CL > NumericUpDown15.Value Then
                        ' If one Delete throws, for example because the file is locked, control
                        ' jumps to the empty catch. The remaining files are then skipped without
                        ' any message.
                        System.IO.File.Delete(FFFILE)
                    End If

                Next
            End If
            End

        Catch ex As Exception

        End Try

        '===  CQ CQ 日付け保存管理 ==== END==
        '==========================================================================================================================

    End Sub

    ''' <summary>
    ''' Draws straight onto PictureBox1's surface on every repaint, so nothing persists between
    ''' paints. Anything that changes a frame setting must trigger a repaint for the change to show.
    ''' Each frame group has its own Try, so a bad value in one group still lets the others draw.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint

        ' CheckBox17 gates all six type grids. Only the block whose name equals ComboBox3.Text
        ' draws anything, so an unknown or empty selection draws no grid.
        If CheckBox17.Checked = True Then
            ' TextBox162 shows the selected type's frame width, which the composed card reads.
            TextBox162.Text = Choose(ComboBox3.SelectedIndex + 1, A47F, B47F, C47F, D47F, E47F, F47F)

            '  OPフォーマット選択

            Try
                ' Color.FromName turns an unrecognised name into a fully transparent color rather
                ' than throwing, so a misspelt color setting makes the grid invisible instead of
                ' raising an error.
                If ComboBox3.Text = "Type_A" Then
                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(A47C))
                    Dim Added_Width As Integer = A47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    ' Type_A is a 500-wide by 90-high box split into three rows at offsets 30 and
                    ' 60. The four vertical dividers at THW_Get_MY, 200, 285 and 410 run only
                    ' through the lower two rows, from 30 to 90, which leaves the top row as one
                    ' undivided cell.
                    e.Graphics.DrawRectangle(p, A47X, A47Y + 0, 500, 90)               ' 外枠
                    e.Graphics.DrawLine(p, A47X, A47Y + 30, A47X + 500, A47Y + 30)
                    e.Graphics.DrawLine(p, A47X, A47Y + 60, A47X + 500, A47Y + 60)
                    e.Graphics.DrawLine(p, A47X + THW_Get_MY, A47Y + 30, A47X + THW_Get_MY, A47Y + 90)
                    e.Graphics.DrawLine(p, A47X + 200, A47Y + 30, A47X + 200, A47Y + 90)
                    e.Graphics.DrawLine(p, A47X + 285, A47Y + 30, A47X + 285, A47Y + 90)
                    e.Graphics.DrawLine(p, A47X + 410, A47Y + 30, A47X + 410, A47Y + 90)
                    ' The pen and brush are disposed by hand. An exception thrown between their
                    ' creation and these lines skips the disposal.
                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_A 作画Error:" & ex.Message)
            End Try


            '   Type_B

            Try
                If ComboBox3.Text = "Type_B" Then
                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(B47C))
                    Dim Added_Width As Integer = B47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    ' Type_B starts with a 200-wide line at the top edge. The 500 by 60 box begins
                    ' THW_QSL below it, and the vertical dividers run from that same offset down
                    ' to 70.
                    e.Graphics.DrawLine(p, B47X, B47Y, B47X + 200, B47Y)
                    e.Graphics.DrawRectangle(p, B47X, B47Y + THW_QSL, 500, 60)               ' 外枠
                    e.Graphics.DrawLine(p, B47X, B47Y + 40, B47X + 500, B47Y + 40)
                    e.Graphics.DrawLine(p, B47X + THW_Get_MY, B47Y + THW_QSL, B47X + THW_Get_MY, B47Y + 70)
                    e.Graphics.DrawLine(p, B47X + 200, B47Y + THW_QSL, B47X + 200, B47Y + 70)
                    e.Graphics.DrawLine(p, B47X + 285, B47Y + THW_QSL, B47X + 285, B47Y + 70)
                    e.Graphics.DrawLine(p, B47X + 410, B47Y + THW_QSL, B47X + 410, B47Y + 70)
                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_B 作画Error:" & ex.Message)
            End Try


            '  Type_C

            Try
                If ComboBox3.Text = "Type_C" Then
                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(C47C))
                    Dim Added_Width As Integer = C47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    ' Type_C is a 200 by 190 box stacked into rows. The rules sit at 40, 70,
                    ' THW_Get_CALL, 130 and 160, so rows appear in that order only if THW_Get_CALL
                    ' lies between 70 and 130.
                    e.Graphics.DrawRectangle(p, C47X, C47Y + 0, 200, 190)               ' 外枠
                    e.Graphics.DrawLine(p, C47X, C47Y + 40, C47X + 200, C47Y + 40)
                    e.Graphics.DrawLine(p, C47X, C47Y + 70, C47X + 200, C47Y + 70)
                    e.Graphics.DrawLine(p, C47X, C47Y + THW_Get_CALL, C47X + 200, C47Y + THW_Get_CALL)
                    e.Graphics.DrawLine(p, C47X, C47Y + 130, C47X + 200, C47Y + 130)
                    e.Graphics.DrawLine(p, C47X, C47Y + 160, C47X + 200, C47Y + 160)
                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_C 作画Error:" & ex.Message)
            End Try


            '  Type_D

            Try
                If ComboBox3.Text = "Type_D" Then
                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(D47C))
                    Dim Added_Width As Integer = D47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    e.Graphics.DrawRectangle(p, D47X, D47Y + 0, 200, 190)               ' 外枠
                    e.Graphics.DrawLine(p, D47X, D47Y + 40, D47X + 200, D47Y + 40)
                    e.Graphics.DrawLine(p, D47X, D47Y + 70, D47X + 200, D47Y + 70)
                    e.Graphics.DrawLine(p, D47X, D47Y + THW_Get_CALL, D47X + 200, D47Y + THW_Get_CALL)
                    e.Graphics.DrawLine(p, D47X, D47Y + 130, D47X + 200, D47Y + 130)
                    e.Graphics.DrawLine(p, D47X, D47Y + 160, D47X + 200, D47Y + 160)

                    ' Type_D repeats the Type_C rows and adds one vertical line at 80 from the
                    ' first rule down to the bottom. This splits every row except the top one into
                    ' two columns.
                    e.Graphics.DrawLine(p, D47X + 80, D47Y + 40, D47X + 80, D47Y + 190)

                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_D 作画Error:" & ex.Message)
            End Try

            '  Type_E
            Try
                If ComboBox3.Text = "Type_E" Then

                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(E47C))
                    Dim Added_Width As Integer = E47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    ' Type_E uses ellipses instead of lines: one 200 by 40 ellipse on top and five
                    ' ellipses in a row beneath it at offsets 0, THW_Get_CALL, 200, 300 and 400.
                    ' All five share the width THW_GetTEISEI and the height 60.
                    e.Graphics.DrawEllipse(p, E47X + 0, E47Y + 0, 200, 40)
                    e.Graphics.DrawEllipse(p, E47X + 0, E47Y + 40, THW_GetTEISEI, 60)
                    e.Graphics.DrawEllipse(p, E47X + THW_Get_CALL, E47Y + 40, THW_GetTEISEI, 60)
                    e.Graphics.DrawEllipse(p, E47X + 200, E47Y + 40, THW_GetTEISEI, 60)
                    e.Graphics.DrawEllipse(p, E47X + 300, E47Y + 40, THW_GetTEISEI, 60)
                    e.Graphics.DrawEllipse(p, E47X + 400, E47Y + 40, THW_GetTEISEI, 60)

                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_E 作画Error:" & ex.Message)
            End Try


            Try
                If ComboBox3.Text = "Type_F" Then

                    Dim sb As SolidBrush = New SolidBrush(Color.FromName(F47C))
                    Dim Added_Width As Integer = F47F
                    Dim p As Pen = New Pen(sb, Added_Width)

                    ' Type_F draws no box, only separate underline segments. There is a top line,
                    ' then pairs of lines at offsets 40 and 70 for the left part and for the three
                    ' CNT areas. Each segment ends before the next one begins, leaving gaps
                    ' between them.
                    e.Graphics.DrawLine(p, F47X, F47Y, F47X + 200, F47Y)

                    e.Graphics.DrawLine(p, F47X + THW_QSL, F47Y + 40, F47X + THW_Get_CALL, F47Y + 40)
                    e.Graphics.DrawLine(p, F47X + THW_QSL, F47Y + 70, F47X + THW_Get_CALL, F47Y + 70)

                    e.Graphics.DrawLine(p, F47X + THW_Get_QSL, F47Y + 40, F47X + 195, F47Y + 40)
                    e.Graphics.DrawLine(p, F47X + THW_Get_QSL, F47Y + 70, F47X + 195, F47Y + 70)

                    e.Graphics.DrawLine(p, F47X + 200, F47Y + 40, F47X + 270, F47Y + 40)          'CNT1
                    e.Graphics.DrawLine(p, F47X + 200, F47Y + 70, F47X + 270, F47Y + 70)


                    e.Graphics.DrawLine(p, F47X + 280, F47Y + 40, F47X + 380, F47Y + 40)          'CNT2
                    e.Graphics.DrawLine(p, F47X + 280, F47Y + 70, F47X + 380, F47Y + 70)


                    e.Graphics.DrawLine(p, F47X + 390, F47Y + 40, F47X + 460, F47Y + 40)         'CNT3
                    e.Graphics.DrawLine(p, F47X + 390, F47Y + 70, F47X + 460, F47Y + 70)

                    p.Dispose()
                    sb.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("Waku_F 作画Error:" & ex.Message)
            End Try

        End If
        Try
            ' Pic1X and Pic1Y are reset to 0 because this border is drawn in PictureBox1's own
            ' coordinates. The pen stroke is centred on the rectangle's edge, so the inset grows
            ' by 1 for every 2 units of width and the size shrinks by the width. This keeps the
            ' whole stroke inside the control. For example, width 4 draws at (2,2) with size
            ' Width−4 by Height−4, so the stroke spans from 0 to Width. Widths that match none of
            ' the listed values draw nothing.
            If CheckBox18.Checked = True Then

                Pic1X = 0
                Pic1Y = 0

                Dim sb As SolidBrush = New SolidBrush(Color.FromName(TextBox210.Text))
                Dim Added_Width As Integer = Convert.ToInt32(NumericUpDown1.Value)
                Dim p As Pen = New Pen(sb, Added_Width)

                ' A pen of width 0 still draws a one-pixel line in GDI+, so this case covers the
                ' full control size.
                If Added_Width = 0 Then e.Graphics.DrawRectangle(p, Pic1X, Pic1Y, PictureBox1.Width, PictureBox1.Height)
                If Added_Width = 1 Then e.Graphics.DrawRectangle(p, Pic1X, Pic1Y, PictureBox1.Width - 1, PictureBox1.Height - 1)
                If Added_Width = 2 Then e.Graphics.DrawRectangle(p, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 2, PictureBox1.Height - 2)
                If Added_Width = 3 Then e.Graphics.DrawRectangle(p, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 3, PictureBox1.Height - 3)
                If Added_Width = 4 Then e.Graphics.DrawRectangle(p, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 4, PictureBox1.Height - 4)
                If Added_Width = 5 Then e.Graphics.DrawRectangle(p, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 5, PictureBox1.Height - 5)
                If Added_Width = 6 Then e.Graphics.DrawRectangle(p, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 6, PictureBox1.Height - 6)
                If Added_Width = 7 Then e.Graphics.DrawRectangle(p, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 7, PictureBox1.Height - 7)
                If Added_Width = 8 Then e.Graphics.DrawRectangle(p, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 8, PictureBox1.Height - 8)
                If Added_Width = 9 Then e.Graphics.DrawRectangle(p, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 9, PictureBox1.Height - 9)
                If Added_Width = THW_QSL Then e.Graphics.DrawRectangle(p, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_QSL, PictureBox1.Height - THW_QSL)
                If Added_Width = THW_NAME Then e.Graphics.DrawRectangle(p, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_NAME, PictureBox1.Height - THW_NAME)
                If Added_Width = THW_QTH Then e.Graphics.DrawRectangle(p, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_QTH, PictureBox1.Height - THW_QTH)
                If Added_Width = THW_REMARKS1 Then e.Graphics.DrawRectangle(p, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_REMARKS1, PictureBox1.Height - THW_REMARKS1)
                If Added_Width = THW_REMARKS2 Then e.Graphics.DrawRectangle(p, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_REMARKS2, PictureBox1.Height - THW_REMARKS2)
                If Added_Width = THW_ALL Then e.Graphics.DrawRectangle(p, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_ALL, PictureBox1.Height - THW_ALL)

                p.Dispose()
                sb.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("TOP_Waku  Error:" & ex.Message)
        End Try

        Try
            If P2_CheckBox1.Checked = True Then         '枠組み

                ' PictureBox2's Location is used directly as coordinates on PictureBox1's surface.
                ' The rectangle starts 1 to 3 pixels outside PictureBox2 and grows with the width
                ' so that the stroke surrounds the inner picture. For example, width 3 draws at
                ' (X−2, Y−2) with size Width+3 by Height+3.
                Pic2X = PictureBox2.Location.X
                Pic2Y = PictureBox2.Location.Y
                Dim sb As SolidBrush = New SolidBrush(Color.FromName(TextBox211.Text))
                Dim Added_Width As Integer = Convert.ToInt32(P2_NumericUpDown1.Value)
                Dim p As Pen = New Pen(sb, Added_Width)

                ' Only widths 1 to 5 are drawn here. Width 0 has no case, unlike the PictureBox3
                ' border below, so a zero setting shows no border around PictureBox2.
                If Added_Width = 1 Then e.Graphics.DrawRectangle(p, Pic2X - 1, Pic2Y - 1, PictureBox2.Width + 1, PictureBox2.Height + 1)
                If Added_Width = 2 Then e.Graphics.DrawRectangle(p, Pic2X - 1, Pic2Y - 1, PictureBox2.Width + 2, PictureBox2.Height + 2)
                If Added_Width = 3 Then e.Graphics.DrawRectangle(p, Pic2X - 2, Pic2Y - 2, PictureBox2.Width + 3, PictureBox2.Height + 3)
                If Added_Width = 4 Then e.Graphics.DrawRectangle(p, Pic2X - 2, Pic2Y - 2, PictureBox2.Width + 4, PictureBox2.Height + 4)
                If Added_Width = 5 Then e.Graphics.DrawRectangle(p, Pic2X - 3, Pic2Y - 3, PictureBox2.Width + 5, PictureBox2.Height + 5)

                p.Dispose()
                sb.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2   Waku Error:" & ex.Message)
        End Try
        Try
            If P3_CheckBox1.Checked = True Then         '枠組み

                Pic3X = PictureBox3.Location.X
                Pic3Y = PictureBox3.Location.Y
                Dim sb As SolidBrush = New SolidBrush(Color.FromName(TextBox212.Text))
                Dim Added_Width As Integer = Convert.ToInt32(P3_NumericUpDown1.Value)
                Dim p As Pen = New Pen(sb, Added_Width)

                ' This matches the PictureBox2 border but also accepts width 0, which is drawn at
                ' (X−1, Y−1) with the picture's own size.
                If Added_Width = 0 Then e.Graphics.DrawRectangle(p, Pic3X - 1, Pic3Y - 1, PictureBox3.Width, PictureBox3.Height)
                If Added_Width = 1 Then e.Graphics.DrawRectangle(p, Pic3X - 1, Pic3Y - 1, PictureBox3.Width + 1, PictureBox3.Height + 1)
                If Added_Width = 2 Then e.Graphics.DrawRectangle(p, Pic3X - 1, Pic3Y - 1, PictureBox3.Width + 2, PictureBox3.Height + 2)
                If Added_Width = 3 Then e.Graphics.DrawRectangle(p, Pic3X - 2, Pic3Y - 2, PictureBox3.Width + 3, PictureBox3.Height + 3)
                If Added_Width = 4 Then e.Graphics.DrawRectangle(p, Pic3X - 2, Pic3Y - 2, PictureBox3.Width + 4, PictureBox3.Height + 4)
                If Added_Width = 5 Then e.Graphics.DrawRectangle(p, Pic3X - 3, Pic3Y - 3, PictureBox3.Width + 5, PictureBox3.Height + 5)

                p.Dispose()
                sb.Dispose()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic3  Waku Error:" & ex.Message)
        End Try

        '        JARL  Waku

        Try
            ' CheckBox7 is the master switch. Under it, CheckBox13 draws six landscape boxes of 40
            ' by 28 and CheckBox14 draws six portrait boxes of 28 by 40 at the same positions, so
            ' both sets overlap when both are checked.
            If CheckBox7.Checked = True Then        ' JARL 作画
                If CheckBox13.Checked = True Then

                    ' The shared Pic61X–Pic66Y fields are refreshed from the current control
                    ' positions on every paint, so boxes follow the pictures when they are moved.
                    ' The size is fixed and does not come from the pictures.
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y
                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y
                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y
                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y
                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y
                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y


                    ' These boxes always use a red pen 2 pixels wide; no color or width setting
                    ' applies to them.
                    Dim p As New Pen(Color.Red, 2)

                    e.Graphics.DrawRectangle(p, Pic61X, Pic61Y, 40, 28)
                    e.Graphics.DrawRectangle(p, Pic62X, Pic62Y, 40, 28)
                    e.Graphics.DrawRectangle(p, Pic63X, Pic63Y, 40, 28)
                    e.Graphics.DrawRectangle(p, Pic64X, Pic64Y, 40, 28)
                    e.Graphics.DrawRectangle(p, Pic65X, Pic65Y, 40, 28)
                    e.Graphics.DrawRectangle(p, Pic66X, Pic66Y, 40, 28)

                    p.Dispose()

                End If

                If CheckBox14.Checked = True Then

                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y
                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y
                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y
                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y
                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y
                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    Dim p As New Pen(Color.Red, 2)

                    e.Graphics.DrawRectangle(p, Pic61X, Pic61Y, 28, 40)
                    e.Graphics.DrawRectangle(p, Pic62X, Pic62Y, 28, 40)
                    e.Graphics.DrawRectangle(p, Pic63X, Pic63Y, 28, 40)
                    e.Graphics.DrawRectangle(p, Pic64X, Pic64Y, 28, 40)
                    e.Graphics.DrawRectangle(p, Pic65X, Pic65Y, 28, 40)
                    e.Graphics.DrawRectangle(p, Pic66X, Pic66Y, 28, 40)

                    p.Dispose()

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("JARL  Waku   作画Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Neither handler has a Handles clause, so it runs only if it is attached with AddHandler.
    ''' </summary>
    Private Sub Pic1_Lain1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Pic1_Lain2A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
