' Renders three groups of labels (QSL, JCC and GL) as text painted on picture boxes that the user
' can drag with the left mouse button. Each paint handler builds one font, one set of colors and
' one effect from the shared ALL_ controls. It draws either a shadow or an outline behind the
' text, then measures the text and resizes its own box to fit. Paired boxes keep each other side
' by side: a repaint of PictureBox31 moves PictureBox30, and PictureBox34 and PictureBox35 each
' place the other next to themselves. MouseDown stores the grab offset that the matching MouseMove
' subtracts while dragging, and each move records the new corner in the PicNNX/PicNNY fields,
' while the checkbox handlers show or hide the boxes and invalidate them so the paint handlers
' run.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "  QSL  "

    ''' <summary>
    ''' Paints TextBox123's text onto PictureBox31 while Qsl_CheckBox1 is checked, then sizes the
    ''' box to the text. When the box is unchecked nothing is drawn, and any exception is shown in a
    ''' message box titled with the handler name instead of leaving the paint.
    ''' </summary>
    Private Sub PictureBox31_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox31.Paint
        Try
            If Qsl_CheckBox1.Checked = True Then
                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y
                ' Places PictureBox30 to the left of PictureBox31 with a 3-pixel gap and tops
                ' aligned; e.g. PictureBox31 at (200, 40) with PictureBox30 50 wide puts
                ' PictureBox30 at (147, 40). This runs on every repaint, so a position reached by
                ' dragging PictureBox30 holds only until PictureBox31 paints again.
                PictureBox30.Location = New System.Drawing.Point(Pic31X - PictureBox30.Width - 3, Pic31Y)
                ' The style starts Regular, and each of the three flags is set when its ALL_ text
                ' box holds the text True; any other content leaves that flag off, e.g. True,
                ' False, True gives Bold Or Underline.
                Dim fStyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Bold
                Else
                    fStyle = fStyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Italic
                Else
                    fStyle = fStyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Underline
                Else
                    fStyle = fStyle And Not FontStyle.Underline
                End If

                ' Font name, size, text color (ALL_TextBox3), shadow color (ALL_TextBox8) and
                ' outline color (ALL_TextBox9) all come from the shared ALL_ controls, so every
                ' label drawn in this file gets the same look.
                Dim FontName As String = ALL_TextBox1.Text
                ' The size is parsed with the current culture. Empty or non-numeric text, or a
                ' size of zero or less, ends this paint, so nothing is drawn.
                Dim FontSize As Single
                If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
                Dim Fnt As New Font(FontName, FontSize, fStyle)
                ' Color.FromName takes known color names such as Red; an unrecognized name yields
                ' a color whose components are all zero, which paints nothing visible.
                Dim SdBrush6 As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim SdBrush7 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                ' Shadow mode, used while ALL_CheckBox2 is unchecked: the text is drawn once in
                ' the shadow color at the box origin and again in the text color shifted by
                ' ALL_NumericUpDown1/2.
                If ALL_CheckBox2.Checked = False Then
                    ' Convert.ToInt32 rounds a fractional Decimal to the nearest integer, with
                    ' halves going to the even neighbor, e.g. 2.5 becomes 2.
                    Dim PictureBox31OffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '픽처박스 테두리 옵션
                    Dim PictureBox31OffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value) '픽처박스 테두리 옵션
                    ' Only positive shifts enlarge the box; with offsets 3 and -2 the text sits at
                    ' (3, -2) and the padding is 3 wide and 0 high.
                    PadX = Math.Max(0, PictureBox31OffsetX) : PadY = Math.Max(0, PictureBox31OffsetY)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    ' The shadow copy is painted first so the text-colored copy covers it wherever
                    ' the two overlap.
                    e.Graphics.DrawString(TextBox123.Text, Fnt, SdBrush7, 0, 0) '테두리
                    e.Graphics.DrawString(TextBox123.Text, Fnt, SdBrush6, PictureBox31OffsetX, PictureBox31OffsetY) '문자입력
                Else
                    ' Outline mode: the text is stamped in the outline color at every whole-pixel
                    ' position of a grid around (2, 2), then drawn once more in the text color on
                    ' top.
                    Dim PictureOffsetX As Integer = 2 '테투리 크기.
                    Dim PictureOffsetY As Integer = 2 '테투리 크기.
                    Dim SdBrush8 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ALL_TextBox9.text
                    Dim PictureBox31BorderOffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '테투리가 그려질 크기.
                    Dim PictureBox31BorderOffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value) '테투리가 그려질 크기.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    Using Fnt2 As New Font(FontName, FontSize, fStyle)
                        ' The grid spans -Bx..Bx by -By..By, so Bx = By = 2 gives 5 × 5 = 25
                        ' stamps at x and y from 0 to 4, and the final text lands at (4, 4). A
                        ' negative value makes its loop run zero times, so no outline is drawn at
                        ' all.
                        For X As Integer = -PictureBox31BorderOffsetX To PictureBox31BorderOffsetX '윤곽선.
                            For Y As Integer = -PictureBox31BorderOffsetY To PictureBox31BorderOffsetY '윤곽선.
                                ' Every stamp is a full DrawString, so the cost grows with the
                                ' grid: borders of 5 and 5 mean 121 draws per paint.
                                e.Graphics.DrawString(TextBox123.Text, Fnt2, SdBrush8, PictureOffsetX + X, PictureOffsetY + Y) '윤곽선.
                            Next
                        Next
                        ' The position uses the raw border values, so with Bx = -1 the text is
                        ' drawn at x = 1.
                        e.Graphics.DrawString(TextBox123.Text, Fnt2, SdBrush6, PictureOffsetX + PictureBox31BorderOffsetX, PictureOffsetY + PictureBox31BorderOffsetY) '윤곽선.
                    End Using
                    ' SdBrush8 exists only in outline mode, so it is released inside this branch.
                    SdBrush8.Dispose()
                    ' With Bx = By = 2 the padding is 4 by 4; a negative border value counts as 0,
                    ' leaving a padding of 2.
                    PadX = PictureOffsetX + Math.Max(0, PictureBox31BorderOffsetX) : PadY = PictureOffsetY + Math.Max(0, PictureBox31BorderOffsetY)
                End If
                ' The font and brushes are released here because both drawing branches have
                ' finished with them.
                Fnt.Dispose()
                SdBrush6.Dispose()
                SdBrush7.Dispose()
                '픽쳐박스 사이즈 조절
                Dim MyFnt As New Font(FontName, FontSize, fStyle)
                ' Measurement uses the drawing style, and the shadow or outline reach (PadX/PadY)
                ' is added to the box size below.
                Dim MyBmp As New Bitmap(580, 580)
                Dim StrFrmt As New StringFormat()
                ' Measurement runs on a Graphics from a scratch bitmap, not on the control, and
                ' MaxW caps the layout width at 580 pixels, so longer text wraps onto more lines
                ' and the measured height grows instead of the width.
                Dim MaxW As Integer = 580
                Dim MyGr As Graphics = System.Drawing.Graphics.FromImage(MyBmp)
                MyGr.DrawString(TextBox123.Text, MyFnt, Brushes.Black, 0, 0, StrFrmt)
                Dim StrSz As SizeF = MyGr.MeasureString(TextBox123.Text, MyFnt, MaxW, StrFrmt)
                MyGr.Dispose()
                MyBmp.Dispose()
                StrFrmt.Dispose()
                MyFnt.Dispose()
                ' The box gets the measured text plus a 3-pixel margin plus the effect padding,
                ' rounded by CInt; e.g. a 120.4 × 18.6 measurement with shadow offsets 3 and 2
                ' gives 126 × 24.
                PictureBox31.Width = CInt(StrSz.Width + 3 + PadX)
                PictureBox31.Height = CInt(StrSz.Height + 3 + PadY)
                ' Raising the box above its sibling controls keeps the label visible when it is
                ' dragged over others.
                PictureBox31.BringToFront() ' 제일 앞으로..
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox31.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A left press records where inside the box the pointer went down, so the drag handler can
    ''' keep that point under the cursor instead of snapping the box's corner to it.
    ''' </summary>
    Private Sub PictureBox30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox30.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox30_NewSize = New Size(e.X, e.Y)
            End If
            ' This runs for every button, not only the left one, so any press on the box empties
            ' ContextMenuStrip1's items.
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox30.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox30_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox30.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Cursor.Position is in screen coordinates; PointToClient converts it to the
                ' form's client area before the grab offset is subtracted, e.g. cursor at (200,
                ' 100) with offset (10, 5) moves the box to (190, 95).
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox30_NewSize
                ' The new corner is kept in Pic30X/Pic30Y after each move.
                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox30.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same grab offset scheme as PictureBox30, stored in PictureBox31_NewSize.
    ''' </summary>
    Private Sub PictureBox31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox31.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox31_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox31.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox31_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox31.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox31_NewSize
                ' The PictureBox31 paint handler overwrites these fields again from the box
                ' location each time it runs.
                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox31.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Applies the QSL checkbox state: checked shows both QSL boxes, enables NumericUpDown11 and
    ''' turns the caption red; unchecked hides them, disables it and turns the caption black. As a
    ''' MouseClick handler it runs only for mouse clicks, not for keyboard toggles or code that sets
    ''' Checked.
    ''' </summary>
    Private Sub Qsl_CheckBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Qsl_CheckBox1.MouseClick
        Try
            Dim ChkTx7 As String = Qsl_CheckBox1.Checked
            If ChkTx7 = "" Then
                Qsl_CheckBox1.Checked = True
            End If
            If Qsl_CheckBox1.Checked = True Then
                Qsl_CheckBox1.ForeColor = Color.Red
                NumericUpDown11.Enabled = True
                PictureBox30.Visible = True
                PictureBox31.Visible = True
            Else
                Qsl_CheckBox1.Checked = False
                Qsl_CheckBox1.ForeColor = Color.Black
                NumericUpDown11.Enabled = False
                PictureBox30.Visible = False
                PictureBox31.Visible = False
            End If
            ' Invalidating both boxes queues a repaint, so the paint handlers redraw and resize
            ' them with the current settings.
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Qsl_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#End Region

#Region "  JCC  "

    ''' <summary>
    ''' Draws TextBox33's text on PictureBox34, the left JCC box, through the same style, effect and
    ''' sizing steps as the QSL label, only while Jcc_CheckBox1 is checked; here the Try sits inside
    ''' the checkbox test.
    ''' </summary>
    Private Sub PictureBox34_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox34.Paint
        If Jcc_CheckBox1.Checked = True Then
            Try
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
                ' Places PictureBox35 3 pixels past PictureBox34's right edge, tops aligned; e.g.
                ' PictureBox34 at (100, 40) and 80 wide puts PictureBox35 at (183, 40).
                ' PictureBox35's paint places PictureBox34 in turn, so whichever box painted last
                ' decides where the pair sits.
                PictureBox35.Location = New System.Drawing.Point(Pic34X + PictureBox34.Width + 3, Pic34Y)
                Dim fStyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Bold
                Else
                    fStyle = fStyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Italic
                Else
                    fStyle = fStyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Underline
                Else
                    fStyle = fStyle And Not FontStyle.Underline
                End If

                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single
                If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
                Dim Fnt As New Font(FontName, FontSize, fStyle)
                Dim SdBrush6 As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim SdBrush7 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                If ALL_CheckBox2.Checked = False Then
                    Dim PictureBox34OffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '픽처박스 테두리 옵션
                    Dim PictureBox34OffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value) '픽처박스 테두리 옵션
                    PadX = Math.Max(0, PictureBox34OffsetX) : PadY = Math.Max(0, PictureBox34OffsetY)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    e.Graphics.DrawString(TextBox33.Text, Fnt, SdBrush7, 0, 0) '테두리
                    e.Graphics.DrawString(TextBox33.Text, Fnt, SdBrush6, PictureBox34OffsetX, PictureBox34OffsetY) '문자입력
                Else
                    Dim PictureOffsetX As Integer = 2 '테투리 크기.
                    Dim PictureOffsetY As Integer = 2 '테투리 크기.
                    Dim SdBrush8 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ALL_TextBox9.text
                    Dim PictureBox34BorderOffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '테투리가 그려질 크기.
                    Dim PictureBox34BorderOffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value) '테투리가 그려질 크기.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    Using Fnt2 As New Font(FontName, FontSize, fStyle)
                        ' With ALL_NumericUpDown3 = 1 and ALL_NumericUpDown4 = 0 the outline is
                        ' three stamps at x = 1, 2, 3 on y = 2, a purely horizontal border.
                        For X As Integer = -PictureBox34BorderOffsetX To PictureBox34BorderOffsetX '윤곽선.
                            For Y As Integer = -PictureBox34BorderOffsetY To PictureBox34BorderOffsetY '윤곽선.
                                e.Graphics.DrawString(TextBox33.Text, Fnt2, SdBrush8, PictureOffsetX + X, PictureOffsetY + Y) '윤곽선.
                            Next
                        Next
                        e.Graphics.DrawString(TextBox33.Text, Fnt2, SdBrush6, PictureOffsetX + PictureBox34BorderOffsetX, PictureOffsetY + PictureBox34BorderOffsetY) '윤곽선.
                    End Using
                    SdBrush8.Dispose()
                    ' For that 1 by 0 border the padding comes out as 3 wide and 2 high.
                    PadX = PictureOffsetX + Math.Max(0, PictureBox34BorderOffsetX) : PadY = PictureOffsetY + Math.Max(0, PictureBox34BorderOffsetY)
                End If
                Fnt.Dispose()
                SdBrush6.Dispose()
                SdBrush7.Dispose()
                '픽쳐박스 사이즈 조절
                Dim MyFnt As New Font(FontName, FontSize, fStyle)
                Dim MyBmp As New Bitmap(580, 580)
                Dim StrFrmt As New StringFormat()
                Dim MaxW As Integer = 580
                Dim MyGr As Graphics = System.Drawing.Graphics.FromImage(MyBmp)
                MyGr.DrawString(TextBox33.Text, MyFnt, Brushes.Black, 0, 0, StrFrmt)
                Dim StrSz As SizeF = MyGr.MeasureString(TextBox33.Text, MyFnt, MaxW, StrFrmt)
                MyGr.Dispose()
                MyBmp.Dispose()
                StrFrmt.Dispose()
                MyFnt.Dispose()
                ' CInt rounds halves to even, so a width of 83.5 becomes 84 and 84.5 also becomes
                ' 84.
                PictureBox34.Width = CInt(StrSz.Width + 3 + PadX)
                PictureBox34.Height = CInt(StrSz.Height + 3 + PadY)
                PictureBox34.BringToFront()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox34.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws TextBox26's text on PictureBox35, the right JCC box, with the same pipeline as
    ''' PictureBox34.
    ''' </summary>
    Private Sub PictureBox35_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox35.Paint
        If Jcc_CheckBox1.Checked = True Then
            Try
                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y
                ' Places PictureBox34 to the left of PictureBox35 using PictureBox34's current
                ' width, the mirror of PictureBox34's own placement; e.g. PictureBox35 at (183,
                ' 40) with PictureBox34 80 wide gives (100, 40), so the two handlers agree while
                ' the widths stay the same.
                PictureBox34.Location = New System.Drawing.Point(Pic35X - PictureBox34.Width - 3, Pic35Y)
                Dim fStyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then '각 픽쳐박스의 폰트 속성
                    fStyle = fStyle Or FontStyle.Bold
                Else
                    fStyle = fStyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then '각 픽쳐박스의 폰트 속성
                    fStyle = fStyle Or FontStyle.Italic
                Else
                    fStyle = fStyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then '각 픽쳐박스의 폰트 속성
                    fStyle = fStyle Or FontStyle.Underline
                Else
                    fStyle = fStyle And Not FontStyle.Underline
                End If

                Dim FontName As String = ALL_TextBox1.Text '각 픽쳐박스의 폰트 네임
                Dim FontSize As Single '각 픽쳐박스의 폰트 크기
                If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
                Dim Fnt As New Font(FontName, FontSize, fStyle) '픽쳐박스에 입력될 문자를 위한 변수 준비.
                Dim SdBrush6 As New SolidBrush(Color.FromName(ALL_TextBox3.Text)) '각 픽쳐박스의 폰트 브러시
                Dim SdBrush7 As New SolidBrush(Color.FromName(ALL_TextBox8.Text)) ''각 픽쳐박스의 폰트 테두리 색
                Dim PadX As Integer = 0, PadY As Integer = 0
                If ALL_CheckBox2.Checked = False Then '테투리 체크 해제..
                    Dim PictureBox35OffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '겹침 옵션.
                    Dim PictureBox35OffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value) '겹침 옵션.
                    PadX = Math.Max(0, PictureBox35OffsetX) : PadY = Math.Max(0, PictureBox35OffsetY)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    e.Graphics.DrawString(TextBox26.Text, Fnt, SdBrush7, 0, 0) '테두리
                    e.Graphics.DrawString(TextBox26.Text, Fnt, SdBrush6, PictureBox35OffsetX, PictureBox35OffsetY) '문자입력
                Else '테투리 체크만...
                    Dim PictureOffsetX As Integer = 2 '테투리 크기.
                    Dim PictureOffsetY As Integer = 2 '테투리 크기.
                    Dim SdBrush8 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ALL_TextBox9.text
                    Dim PictureBox35BorderOffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '테투리가 그려질 크기.
                    Dim PictureBox35BorderOffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value) '테투리가 그려질 크기.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    Using Fnt2 As New Font(FontName, FontSize, fStyle)
                        For X As Integer = -PictureBox35BorderOffsetX To PictureBox35BorderOffsetX '윤곽선.
                            For Y As Integer = -PictureBox35BorderOffsetY To PictureBox35BorderOffsetY '윤곽선.
                                e.Graphics.DrawString(TextBox26.Text, Fnt2, SdBrush8, PictureOffsetX + X, PictureOffsetY + Y) '윤곽선.
                            Next
                        Next
                        e.Graphics.DrawString(TextBox26.Text, Fnt2, SdBrush6, PictureOffsetX + PictureBox35BorderOffsetX, PictureOffsetY + PictureBox35BorderOffsetY) '윤곽선.
                    End Using
                    SdBrush8.Dispose()
                    PadX = PictureOffsetX + Math.Max(0, PictureBox35BorderOffsetX) : PadY = PictureOffsetY + Math.Max(0, PictureBox35BorderOffsetY)
                End If
                Fnt.Dispose()
                SdBrush6.Dispose()
                SdBrush7.Dispose()
                '픽쳐박스 사이즈 조절
                Dim MyFnt As New Font(FontName, FontSize, fStyle)
                Dim MyBmp As New Bitmap(580, 580)
                Dim StrFrmt As New StringFormat()
                Dim MaxW As Integer = 580
                Dim MyGr As Graphics = System.Drawing.Graphics.FromImage(MyBmp)
                MyGr.DrawString(TextBox26.Text, MyFnt, Brushes.Black, 0, 0, StrFrmt)
                Dim StrSz As SizeF = MyGr.MeasureString(TextBox26.Text, MyFnt, MaxW, StrFrmt)
                MyGr.Dispose()
                MyBmp.Dispose()
                StrFrmt.Dispose()
                MyFnt.Dispose()

                ' Changing Width keeps Location, so longer TextBox26 text grows PictureBox35 to
                ' the right while its left edge, the anchor PictureBox34 is placed from, stays
                ' put.
                PictureBox35.Width = CInt(StrSz.Width + 3 + PadX)
                PictureBox35.Height = CInt(StrSz.Height + 3 + PadY)

                PictureBox35.BringToFront() ' 제일 앞으로..

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox35.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Left press stores the grab offset for dragging PictureBox34; any press also clears
    ''' ContextMenuStrip1's items.
    ''' </summary>
    Private Sub PictureBox34_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox34.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox34_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox34.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox34_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox34.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Moves the box so the grabbed point follows the cursor, then records the corner
                ' in Pic34X/Pic34Y.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox34_NewSize
                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox34.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Left press stores the grab offset for dragging PictureBox35; any press also clears
    ''' ContextMenuStrip1's items.
    ''' </summary>
    Private Sub PictureBox35_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox35.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox35_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox35.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox35_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox35.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Same drag arithmetic as the other boxes, recorded in Pic35X/Pic35Y.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox35_NewSize
                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox35.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows both JCC boxes with a red caption when checked and hides them with a black one when
    ''' unchecked; unlike the QSL handler it leaves NumericUpDown11 alone.
    ''' </summary>
    Private Sub Jcc_CheckBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Jcc_CheckBox1.MouseClick
        Try
            Dim ChkTx2 As String = Jcc_CheckBox1.Checked
            If ChkTx2 = "" Then
                Jcc_CheckBox1.Checked = True
            End If
            If Jcc_CheckBox1.Checked = True Then
                PictureBox34.Visible = True
                PictureBox35.Visible = True
                Jcc_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox34.Visible = False
                PictureBox35.Visible = False
                Jcc_CheckBox1.ForeColor = Color.Black
            End If
            ' Queues a repaint of both boxes so their paint handlers run with the new state.
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Jcc_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "  GL  "

    ''' <summary>
    ''' Each key release in TextBox26 queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox26_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox26.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Clicking selects the whole entry, so the next keystroke replaces it.
    ''' </summary>
    Private Sub TextBox26_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox26.MouseClick
        TextBox26.SelectAll()
    End Sub

    Private Sub TextBox33_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox33.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox33_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox33.MouseClick
        TextBox33.SelectAll()
    End Sub

    ''' <summary>
    ''' Draws "GL: " followed by TextBox27's text on PictureBox37 while GL_CheckBox1 is checked;
    ''' this label has no partner box to position.
    ''' </summary>
    Private Sub PictureBox37_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox37.Paint
        If GL_CheckBox1.Checked = True Then
            Try
                Pic37X = PictureBox37.Location.X
                Pic37Y = PictureBox37.Location.Y
                PictureBox37.Location = New Point(Pic37X, Pic37Y)
                Dim fStyle As FontStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Bold
                Else
                    fStyle = fStyle And Not FontStyle.Bold
                End If
                If ALL_TextBox5.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Italic
                Else
                    fStyle = fStyle And Not FontStyle.Italic
                End If
                If ALL_TextBox6.Text = "True" Then
                    fStyle = fStyle Or FontStyle.Underline
                Else
                    fStyle = fStyle And Not FontStyle.Underline
                End If

                Dim FontName As String = ALL_TextBox1.Text
                Dim FontSize As Single
                If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
                Dim Fnt As New Font(FontName, FontSize, fStyle)
                Dim SdBrush6 As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim SdBrush7 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                If ALL_CheckBox2.Checked = False Then
                    Dim PictureBox37OffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value) '픽처박스 테두리 옵션
                    Dim PictureBox37OffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value) '픽처박스 테두리 옵션
                    PadX = Math.Max(0, PictureBox37OffsetX) : PadY = Math.Max(0, PictureBox37OffsetY)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    ' The prefix is part of every draw and of the measurement, so the box fits the
                    ' prefixed text.
                    e.Graphics.DrawString("GL: " & TextBox27.Text, Fnt, SdBrush7, 0, 0) '테두리
                    e.Graphics.DrawString("GL: " & TextBox27.Text, Fnt, SdBrush6, PictureBox37OffsetX, PictureBox37OffsetY) '문자입력
                Else
                    Dim PictureOffsetX As Integer = 2 '테투리 크기.
                    Dim PictureOffsetY As Integer = 2 '테투리 크기.
                    Dim SdBrush8 As New SolidBrush(Color.FromName(ALL_TextBox9.Text)) 'ALL_TextBox9.text
                    Dim PictureBox37BorderOffsetX As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value) '테투리가 그려질 크기.
                    Dim PictureBox37BorderOffsetY As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value) '테투리가 그려질 크기.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias '안티앨리어스
                    Using Fnt2 As New Font(FontName, FontSize, fStyle)
                        For X As Integer = -PictureBox37BorderOffsetX To PictureBox37BorderOffsetX '윤곽선.
                            For Y As Integer = -PictureBox37BorderOffsetY To PictureBox37BorderOffsetY '윤곽선.
                                e.Graphics.DrawString("GL: " & TextBox27.Text, Fnt2, SdBrush8, PictureOffsetX + X, PictureOffsetY + Y) '윤곽선.
                            Next
                        Next
                        e.Graphics.DrawString("GL: " & TextBox27.Text, Fnt2, SdBrush6, PictureOffsetX + PictureBox37BorderOffsetX, PictureOffsetY + PictureBox37BorderOffsetY) '윤곽선.
                    End Using
                    SdBrush8.Dispose()
                    PadX = PictureOffsetX + Math.Max(0, PictureBox37BorderOffsetX) : PadY = PictureOffsetY + Math.Max(0, PictureBox37BorderOffsetY)
                End If
                Fnt.Dispose()
                SdBrush6.Dispose()
                SdBrush7.Dispose()
                '픽쳐박스 사이즈 조절
                Dim MyFnt As New Font(FontName, FontSize, fStyle)
                ' A larger scratch area is used here: a 1024 × 768 bitmap with the layout width
                ' capped at 1026, so the GL label wraps only past 1026 pixels.
                Dim MyBmp As New Bitmap(1024, 768)
                Dim StrFrmt As New StringFormat()
                Dim MaxW As Integer = 1024 + 2
                Dim MyGr As Graphics = System.Drawing.Graphics.FromImage(MyBmp)
                MyGr.DrawString("GL: " & TextBox27.Text, MyFnt, Brushes.Black, 0, 0, StrFrmt)
                Dim StrSz As SizeF = MyGr.MeasureString("GL: " & TextBox27.Text, MyFnt, MaxW, StrFrmt)
                MyGr.Dispose()
                MyBmp.Dispose()
                StrFrmt.Dispose()
                MyFnt.Dispose()
                ' The horizontal margin is 15 pixels instead of 3; e.g. a measured width of 200.2
                ' in outline mode with Bx = 2 gives 200.2 + 15 + 4 = 219.2, so 219 pixels.
                PictureBox37.Width = CInt(StrSz.Width + 15 + PadX)
                PictureBox37.Height = CInt(StrSz.Height + 3 + PadY)
                PictureBox37.BringToFront() ' 제일 앞으로..
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox37.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Records the grab offset only; unlike the other MouseDown handlers it leaves
    ''' ContextMenuStrip1 untouched and has no Try block.
    ''' </summary>
    Private Sub PictureBox37_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox37.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox37_NewSize = New Size(e.X, e.Y)
    End Sub

    Private Sub PictureBox37_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox37.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Same drag arithmetic as the other boxes, recorded in Pic37X/Pic37Y.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox37_NewSize
                Pic37X = PictureBox37.Location.X
                Pic37Y = PictureBox37.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox37.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows PictureBox37 with a red caption when checked, hides it with a black one otherwise,
    ''' then queues a repaint.
    ''' </summary>
    Private Sub GL_CheckBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles GL_CheckBox1.MouseClick
        Try
            Dim ChkTx4 As String = GL_CheckBox1.Checked
            If ChkTx4 = "" Then
                GL_CheckBox1.Checked = True
            End If
            If GL_CheckBox1.Checked = True Then
                PictureBox37.Visible = True
                GL_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox37.Visible = False
                GL_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox37.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles GL_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each key release in TextBox27 queues a repaint of PictureBox1.
    ''' </summary>
    Private Sub TextBox27_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox27.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Clicking selects the whole entry, so typing replaces it.
    ''' </summary>
    Private Sub TextBox27_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox27.MouseClick
        TextBox27.SelectAll()
    End Sub

#End Region
End Class
