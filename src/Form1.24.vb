' Event handlers for two image overlays on Form1 and a frame colour picker. The picker writes a
' colour name into TextBox212. PictureBox3 and PictureBox40 each take an image from a file dialog
' or the clipboard. The image is then kept as a fixed-name file under MyPath_exe, where
' PictureBox3 uses 1010pH.bmp and PictureBox40 uses 1010pD40.bmp. PictureBox40 gets eight small
' Label handles, and dragging a handle resizes it through the shared fields mp_IdouK_40,
' Click_PointS_40 and lbl_idouLabel_40. Dragging PictureBox50 moves PictureBox40 with it, and
' Timer5 is stopped while a handle is held and restarted 500 ms after a drag ends.
Option Explicit On
Imports System.Drawing.Imaging
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached to an event by AddHandler or the
    ''' designer.
    ''' </summary>
    Private Sub Pic3_WakuColor_Click(sender As Object, e As System.EventArgs) '改 Pic3_
        Try
            Dim drs As DialogResult = ColorDialog1.ShowDialog()
            If drs = System.Windows.Forms.DialogResult.OK Then '　ダイアログボックスの戻り値がOKなら
                ' For a colour with no known name, Color.Name is its ARGB value as eight lowercase
                ' hex digits, so the text starts as either a known name or a hex string.
                TextBox212.Text = ColorDialog1.Color.Name '　選択した色名をTextBoxに表示
                ' Each replacement puts a colour name in the box, which matches none of the later
                ' hex strings, so at most one line in the chain takes effect. A hex value not
                ' listed stays in the box unchanged.
                If TextBox212.Text = "ffff8080" Then TextBox212.Text = "Orange"
                If TextBox212.Text = "ff804040" Then TextBox212.Text = "SaddleBrown"
                If TextBox212.Text = "ff400000" Then TextBox212.Text = "Brown"
                If TextBox212.Text = "ffffff80" Then TextBox212.Text = "Yellow"
                If TextBox212.Text = "ffff8040" Then TextBox212.Text = "Orange"
                If TextBox212.Text = "ffff8000" Then TextBox212.Text = "OrangeRed"
                If TextBox212.Text = "ff804000" Then TextBox212.Text = "Brown"
                If TextBox212.Text = "ff80ff80" Then TextBox212.Text = "Lime"
                If TextBox212.Text = "ff80ff00" Then TextBox212.Text = "LightGreen"
                If TextBox212.Text = "ff004000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff808040" Then TextBox212.Text = "Gray"
                If TextBox212.Text = "ff00ff80" Then TextBox212.Text = "MediumSpringGreen"
                If TextBox212.Text = "ff00ff40" Then TextBox212.Text = "Lime"
                If TextBox212.Text = "ff008040" Then TextBox212.Text = "Teal"
                If TextBox212.Text = "ff004040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff80ffff" Then TextBox212.Text = "Skyblue"
                If TextBox212.Text = "ff004080" Then TextBox212.Text = "Navy"
                If TextBox212.Text = "ff408080" Then TextBox212.Text = "DarkOliveGreen"
                If TextBox212.Text = "ff0080ff" Then TextBox212.Text = "Blue"
                If TextBox212.Text = "ff0080c0" Then TextBox212.Text = "DeepSkyBlue"
                If TextBox212.Text = "ff8080ff" Then TextBox212.Text = "RoyalBlue"
                If TextBox212.Text = "ff000000" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff000040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ffff80c0" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ff8080c0" Then TextBox212.Text = "MediumBlue"
                If TextBox212.Text = "ff800040" Then TextBox212.Text = "Maroon"
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ff400040" Then TextBox212.Text = "Black"
                If TextBox212.Text = "ffff80ff" Then TextBox212.Text = "Pink"
                If TextBox212.Text = "ffff0080" Then TextBox212.Text = "Red"
                If TextBox212.Text = "ff8000ff" Then TextBox212.Text = "Purple"
                If TextBox212.Text = "ff400080" Then TextBox212.Text = "Purple"
                ' The chosen colour is not drawn here; PictureBox1 is only invalidated so its next
                ' paint runs.
                PictureBox1.Invalidate() 'CLS1関数
            End If
        Catch ex As System.Exception
            MessageBox.Show("Pic3_WakuColor_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub P3_NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles P3_NumericUpDown1.ValueChanged '改 P3_ 'PictureBoxの透明度
        Try
            ' The new value is not read here; this only asks PictureBox1 to repaint.
            PictureBox1.Invalidate()
        Catch ex As System.Exception
            MessageBox.Show("Pic3_WakuBig/Slim_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Pic3_Load_Click(ByVal sender As Object, ByVal e As EventArgs)
        'フォーム上でなく履歴から選びたい
        Try
            Dim FN As Boolean
            ' If the remembered image still exists, the dialog opens in its folder; otherwise both
            ' the folder and the default file fall back to paths under the startup folder.
            FN = IO.File.Exists(Pic3_Jpg)
            If FN = True Then
                Pic3_AD = System.IO.Directory.GetParent(Pic3_Jpg).ToString()
            Else
                Pic3_AD = Application.StartupPath & "\QSLp_Play\"
                Pic3_Jpg = Application.StartupPath & "\1010pH.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic3_AD
            OpenFileDialog1.FileName = Pic3_Jpg
            '.jpg;.bmp;.png
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False  '単独ファイル選択

            Dim DR_OF As DialogResult = OpenFileDialog1.ShowDialog()
            If DR_OF = Windows.Forms.DialogResult.OK Then
                Dim OpenFileName As String = OpenFileDialog1.FileName
                Pic3_Jpg = OpenFileName
                Pic3_AD = System.IO.Directory.GetParent(OpenFileName).ToString()
                ' The old image is disposed and cleared before LoadAsync starts, so its resources
                ' are released and the box is empty until the new image arrives.
                If PictureBox3.Image Is Nothing = False Then
                    PictureBox3.Image.Dispose()
                    PictureBox3.Image = Nothing
                End If
                PictureBox3.LoadAsync(Pic3_Jpg)
                ' LoadAsync returns at once, and this 500 ms pause blocks the UI thread before the
                ' copy runs.
                System.Threading.Thread.Sleep(500)
                '			https://msdn.microsoft.com/ja-jp/library/microsoft.visualbasic.computer.filesystem.copyfile(v=vs.110).aspx
                My.Computer.FileSystem.CopyFile(OpenFileName, MyPath_exe & "\1010pH.bmp", True)
            End If
        Catch ex As System.Exception
            MessageBox.Show("Pic3_LOAD_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' No Handles clause; this runs only when attached elsewhere. The current image is disposed
    ''' before the clipboard is read, so PictureBox3 ends up empty when the clipboard holds no
    ''' bitmap.
    ''' </summary>
    Private Sub Pic3_Pest_Click(sender As Object, ByVal e As EventArgs)
        Try
            If PictureBox3.Image Is Nothing = False Then
                PictureBox3.Image.Dispose()
                PictureBox3.Image = Nothing
            End If
            Dim iData As IDataObject = Clipboard.GetDataObject()
            ' GetData returns Nothing when no bitmap format is present, and the Is Nothing test
            ' then skips the rest.
            Dim ipeimg As Image = CType(iData.GetData(DataFormats.Bitmap), Image) 'Bitmapの時
            If ipeimg Is Nothing = False Then
                PictureBox3.Image = ipeimg
                ' Putting an empty DataObject on the clipboard stops the same bitmap from being
                ' pasted again.
                Clipboard.SetDataObject(New DataObject)
                System.Threading.Thread.Sleep(500)
                ' The pasted image is always written as BMP to the fixed file. Windows file APIs
                ' accept forward slashes, so the Replace does not change which file is written.
                PictureBox3.Image.Save((MyPath_exe & "\1010pH.bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As System.Exception
            MessageBox.Show("Pic3_Past_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' MouseClick comes after the click has already toggled Checked, so the test sees the new
    ''' state. Toggling the box from the keyboard raises no MouseClick and does not reach this code.
    ''' </summary>
    Private Sub P3_CheckBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles P3_CheckBox1.MouseClick
        Try
            If P3_CheckBox1.Checked = True Then
                P3_NumericUpDown1.Visible = True
                PictureBox3.Visible = True
                LabelPic_3()
            Else
                P3_NumericUpDown1.Visible = False
                PictureBox3.Visible = False
                LabelPicX_3()
            End If
            PictureBox3.Invalidate()
            PictureBox1.Invalidate() 'CLS1関数
            ' Raising PictureBox49 after the visibility change keeps it above PictureBox3 and any
            ' labels just added.
            PictureBox49.BringToFront() 'PictureBox49
        Catch ex As System.Exception
            MessageBox.Show("Pic3_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' No Handles clause; this runs only when attached elsewhere. Resizing happens only while
    ''' P3_CheckBox1 is checked.
    ''' </summary>
    Private Sub Pic3_SizeUP_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If P3_CheckBox1.Checked = True Then
                With Me.PictureBox3
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    ' CInt uses banker's rounding. A side of 100 grows to 105, but a side of 10
                    ' gives 10.5, which rounds to 10, so sides of 10 or less never grow.
                    .Size = New Size(CInt(.Size.Width * 1.05), CInt(.Size.Height * 1.05))
                    .Invalidate()
                End With
                PictureBox1.Invalidate()
            End If
        Catch ex As System.Exception
            MessageBox.Show("Pic3_SizeUp_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' No Handles clause; this runs only when attached elsewhere. It shrinks PictureBox3 by 5% per
    ''' click, only while P3_CheckBox1 is checked.
    ''' </summary>
    Private Sub Pic3_SizeDown_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If P3_CheckBox1.Checked = True Then
                With Me.PictureBox3
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    ' A side of 20 becomes 19, but a side of 10 gives 9.5, which rounds to the
                    ' even 10, so sides of 10 or less stay the same size.
                    .Size = New Size(CInt(.Size.Width * 0.95), CInt(.Size.Height * 0.95))
                    .Invalidate()
                End With
                PictureBox1.Invalidate()
            End If
        Catch ex As System.Exception
            MessageBox.Show("Pic3_SizeDown_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#Region "@貼付③" '改 3　Pic3　PictureBox3  3  3　@往復OK
    ''' <summary>
    ''' Attached by LabelPic_40 to each handle label. e.Location is relative to the label, and the
    ''' label stays put during a drag, so later moves are measured from this point.
    ''' </summary>
    Private Sub MouseDown_Pic40(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Click_PointS_40 = e.Location '拡大縮小の験始めの位置を保存
        lbl_idouLabel_40 = DirectCast(sender, Label)
        ' Timer5 stays off while a handle is held, and MouseUp_Pic40 turns it back on.
        Timer5.Enabled = False
    End Sub
    ''' <summary>
    ''' While the left button holds a handle, applies the move since the last step and takes that
    ''' point as the new grab point, so each step is applied once.
    ''' </summary>
    Private Sub MouseMove_PictureBox40_Edit_40(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The step is the change since the last event. With a grab at (4,4) and a move to (7,2),
        ' the step is (3,-2), and PictureBox40_SizeEdit_40 reads it from mp_IdouK_40.
        mp_IdouK_40 = New Point(e.X - Click_PointS_40.X, e.Y - Click_PointS_40.Y)
        Click_PointS_40 = e.Location
        PictureBox40_SizeEdit_40(lbl_idouLabel_40)
    End Sub
    ''' <summary>
    ''' Rebuilds the handles at PictureBox40's new bounds and moves PictureBox50 onto PictureBox40's
    ''' top-left corner. It then restarts Timer5 with a 500 ms interval.
    ''' </summary>
    Private Sub MouseUp_Pic40(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'MouseDown時のカーソルの位置をPointS(位置)に反映する
        Click_PointS_40 = e.Location
        ' Only handle labels have this handler attached, so the cast to Label holds.
        lbl_idouLabel_40 = DirectCast(sender, Label)
        LabelPic_40()
        Pic50X = PictureBox40.Location.X
        Pic50Y = PictureBox40.Location.Y
        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        'ここも
        PictureBox1.Invalidate() 'CLS1関数
        'ＰｉｃｔｕｒｅＢｏｘサイズによるＬａｂｅｌ顕示　ここから
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub
    '■Labelは四隅と上下左右８点を表示
    Private Sub LabelPic_40()
        Try
            ' Removing the old handles first keeps repeated calls from stacking duplicate labels
            ' on the form.
            LabelPicX_40() '既存のLabelを消す
            Dim idouPP() As Point = LabelXY_Pic40(PictureBox40) 'txt用カキコ
            Dim LabelArray() As String
            Dim wid, hei As Integer
            wid = 8 '幅
            hei = 8 '高さ
            '左上,左下,右上,右下
            '                0      1      2      3               4    5    6    7
            ReDim LabelArray(7)
            LabelArray(0) = "LU40"
            LabelArray(1) = "LD40"
            LabelArray(2) = "RU40"
            LabelArray(3) = "RD40"
            LabelArray(4) = "U40"
            LabelArray(5) = "D40"
            LabelArray(6) = "L40"
            LabelArray(7) = "R40"
            ' The loop bound comes from the points array, so LabelArray must have at least as many
            ' entries.
            For i1 As Integer = 0 To UBound(idouPP) Step 1
                Dim LCK As New Label
                With LCK
                    ' Each handle's top-left corner sits on its point, so the handles hang just
                    ' right of and below the edges and corners they stand for.
                    .Location = idouPP(i1)
                    .Name = LabelArray(i1)
                    .Width = wid
                    .Height = hei
                    .BackColor = Color.LimeGreen
                    ' The corners get NoMove2D, the top and bottom handles get HSplit, and the
                    ' side handles get VSplit.
                    If i1 = 0 Then .Cursor = Cursors.NoMove2D
                    If i1 = 1 Then .Cursor = Cursors.NoMove2D
                    If i1 = 2 Then .Cursor = Cursors.NoMove2D
                    If i1 = 3 Then .Cursor = Cursors.NoMove2D
                    If i1 = 4 Then .Cursor = Cursors.HSplit
                    If i1 = 5 Then .Cursor = Cursors.HSplit
                    If i1 = 6 Then .Cursor = Cursors.VSplit
                    If i1 = 7 Then .Cursor = Cursors.VSplit
                End With
                Me.Controls.Add(LCK)
                LCK.BringToFront()
                list_Label_40.Add(LCK)
                AddHandler LCK.MouseDown, AddressOf MouseDown_Pic40
                AddHandler LCK.MouseMove, AddressOf MouseMove_PictureBox40_Edit_40
                AddHandler LCK.MouseUp, AddressOf MouseUp_Pic40    'IP1
                '    http://dobon.net/vb/dotnet/control/getchildcontrols.html
            Next i1
            ' When PictureBox40 is small the handles overlap, and raising RD40 last puts the
            ' lower-right corner handle on top of R40 and D40.
            Me.Controls("RD40").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_40()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing when the list is empty. Otherwise it takes each handle off the form, disposes
    ''' it and empties the list, which leaves LabelPic_40 free to rebuild.
    ''' </summary>
    Private Sub LabelPicX_40()
        Try
            If list_Label_40.Count = 0 Then Exit Sub
            For ix As Integer = 0 To list_Label_40.Count - 1 Step 1
                Me.Controls.Remove(list_Label_40(ix))
                list_Label_40(ix).Dispose()
            Next ix
            list_Label_40.Clear()
        Catch ex As Exception
            MessageBox.Show("LabelPicX_40()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The handle's name decides the result. Top and left handles grow the box opposite to the
    ''' mouse step and shift its location by the step, so the far edge stays fixed; bottom and right
    ''' handles change only the size.
    ''' </summary>
    Private Sub PictureBox40_SizeEdit_40(ByVal L40 As Label)
        Try
            Dim width As Integer = mp_IdouK_40.X
            Dim height As Integer = mp_IdouK_40.Y
            Dim sizediff As New Point '移動サイズ
            ' Point(Size) carries width and height as X and Y, so Offset can add the per-handle
            ' difference.
            Dim newsize As New Point(PictureBox40.Size) 'Sizeを取得
            Dim sizediff2 As New Point 'PictureBox1の移動（伸びた分移動）
            'PictureBox1の位置から移動する分の座標を得る
            Dim newloc As New Point(PictureBox40.Location.X, PictureBox40.Location.Y)
            PictureBox40.SizeMode = PictureBoxSizeMode.StretchImage '画像をサイズに合わせて変更
            '                                                      LD
            '                    LI                  U                  RU
            '                    L                                      R
            '                    LD                  D                  RD
            '                                                      RD
            If L40.Name = "U40" Then
                ' Example for the top handle: a step of (0,-5) gives a size change of (0,+5) and a
                ' location shift of (0,-5), so the top edge rises 5 while the bottom stays.
                sizediff = New Point(0, 0 - height) ' 大きくする差
                sizediff2 = New Point(0, height) 'マイナス分の移動分
            ElseIf L40.Name = "D40" Then
                sizediff = New Point(0, height) ' 大きくする差
                sizediff2 = New Point(0, 0) 'マイナス分の移動分
            ElseIf L40.Name = "L40" Then
                sizediff = New Point(0 - width, 0) ' 大きくする差
                sizediff2 = New Point(width, 0) 'マイナス分の移動分
            ElseIf L40.Name = "R40" Then
                sizediff = New Point(width, 0) ' 大きくする差
                sizediff2 = New Point(0, 0) 'マイナス分の移動分
            ElseIf L40.Name = "LU40" Then
                sizediff = New Point(0 - width, 0 - height) ' 大きくする差
                sizediff2 = New Point(width, height)  'マイナス分の移動分
            ElseIf L40.Name = "RU40" Then
                sizediff = New Point(width, 0 - height) ' 大きくする差
                sizediff2 = New Point(0, height) 'マイナス分の移動分
            ElseIf L40.Name = "RD40" Then
                sizediff = New Point(width, height) ' 大きくする差
                sizediff2 = New Point(0, 0) 'マイナス分の移動分
            ElseIf L40.Name = "LD40" Then
                sizediff = New Point(0 - width, height) ' 大きくする差
                sizediff2 = New Point(width, 0) 'マイナス分の移動分
            End If
            ' If either side would drop below 1, the whole step is dropped, so a corner drag that
            ' would collapse one axis also leaves the other axis unchanged. A name matching no
            ' branch leaves both differences at zero.
            If newsize.X + sizediff.X < 1 Or newsize.Y + sizediff.Y < 1 Then '幅か高さがマイナス
                sizediff = New Point(0, 0) 'プラスマイナス０にして
                sizediff2 = New Point(0, 0)
            End If
            newsize.Offset(sizediff) 'Sizeを変更
            newloc.Offset(sizediff2) 'Sizeを変更
            PictureBox40.Size = newsize
            PictureBox40.Location = newloc
        Catch ex As Exception
            MessageBox.Show("PictureBox40_SizeEdit_40(L40 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the eight handle points in the order LU, LD, RU, RD, U, D, L, R, which LabelPic_40
    ''' pairs with its names. LU is read from PictureBox40.Location, and the rest come from pb40's
    ''' bounds.
    ''' </summary>
    Private Function LabelXY_Pic40(ByVal pb40 As PictureBox) As Point() 'txt用カキコ
        Dim x As Integer = pb40.Left
        Dim y As Integer = pb40.Top
        Dim wdt As Integer = pb40.Width
        Dim hei As Integer = pb40.Height
        '左上,左下,右上,右下
        Dim LU40, LD40, RU40, RD40, U40, D40, L40, R40 As Point
        Dim newloc40 As New Point(PictureBox40.Location.X, PictureBox40.Location.Y)
        LU40 = newloc40
        LD40 = New Point(x, y + hei)
        RU40 = New Point(x + wdt, y)
        RD40 = New Point(x + wdt, y + hei)
        ' wdt / 2 is Double division, and converting to Point rounds to even. With x=10 and a
        ' width of 101, 60.5 becomes 60.
        U40 = New Point(x + (wdt / 2), y)
        D40 = New Point(x + (wdt / 2), y + hei)
        L40 = New Point(x, y + (hei / 2))
        R40 = New Point(x + wdt, y + (hei / 2))

        Dim idouPP() As Point = {LU40, LD40, RU40, RD40, U40, D40, L40, R40}
        Return idouPP
    End Function
    ''' <summary>
    ''' Draws "O-1" in black at (1,1). The font and brush are created and disposed on each paint.
    ''' </summary>
    Private Sub PictureBox40_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox40.Paint
        Try
            'http://dobon.net/vb/dotnet/graphics/drawstring.html
            'フォントの作成
            'ここでなんでこのフォントのサイズが小さかったに実行
            Dim fnt As New Font("Arial", 9.75, FontStyle.Regular)
            'ブラシを作成
            Dim sb As New SolidBrush(Color.FromName("Black"))
            '文字を描画
            '    http://msdn.microsoft.com/ja-jp/library/vstudio/ms534287%28v=vs.90%29.aspx
            '高さ・幅 https://msdn.microsoft.com/ja-jp/library/cc749892(v=ws.10).aspx
            e.Graphics.DrawString("O-1", fnt, sb, 1, 1)
            fnt.Dispose()
            sb.Dispose()
            ' Raising PictureBox50 on each paint keeps it stacked above PictureBox40, which shares
            ' its location.
            PictureBox50.BringToFront()
        Catch ex As System.Exception
            MessageBox.Show("PictureBox40.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the same "O-1" label as PictureBox40_Paint, so the pair shows the same text.
    ''' </summary>
    Private Sub PictureBox50_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox50.Paint
        Try
            'http://dobon.net/vb/dotnet/graphics/drawstring.html
            'フォントの作成
            'ここでなんでこのフォントのサイズが小さかったに実行
            Dim fnt As New Font("Arial", 9.75, FontStyle.Regular)
            'ブラシを作成
            Dim sb As New SolidBrush(Color.FromName("Black"))
            '文字を描画
            '    http://msdn.microsoft.com/ja-jp/library/vstudio/ms534287%28v=vs.90%29.aspx
            '高さ・幅 https://msdn.microsoft.com/ja-jp/library/cc749892(v=ws.10).aspx
            e.Graphics.DrawString("O-1", fnt, sb, 1, 1)
            fnt.Dispose()
            sb.Dispose()
            PictureBox50.BringToFront()
        Catch ex As System.Exception
            MessageBox.Show("PictureBox50.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox40_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox40.MouseDown
        Try
            ' The items are cleared on any button, so the shared ContextMenuStrip1 is emptied
            ' before it is refilled.
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ' On a right click the menu is filled with only the load and paste items for
                ' PictureBox40, and then given to the box.
                ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {
                Obi1_Load, Obi1_Pest})
                PictureBox40.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As System.Exception
            MessageBox.Show("PictureBox40.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or removes the handles according to Obi1_CheckBox1 once the drag ends, then restarts
    ''' Timer5 with a 500 ms interval.
    ''' </summary>
    Private Sub PictureBox50_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseUp
        Try
            Pic50X = PictureBox50.Location.X
            Pic50Y = PictureBox50.Location.Y
            PictureBox50.Location = New Point(Pic50X, Pic50Y)
            'ここも
            If Obi1_CheckBox1.Checked = True Then
                LabelPic_40()
            Else
                LabelPicX_40()
            End If
            PictureBox1.Invalidate() 'CLS1関数
            'ＰｉｃｔｕｒｅＢｏｘサイズによるＬａｂｅｌ顕示　ここから
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As System.Exception
            MessageBox.Show("PictureBox50.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox50_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseDown
        ' Keeps the grab point inside PictureBox50 as a Size so MouseMove can subtract it from a
        ' Point.
        If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox50_NewSize = New Size(e.X, e.Y)
    End Sub
    ''' <summary>
    ''' Moves PictureBox50 so the grabbed pixel stays under the cursor. With a grab at (20,10) and
    ''' the cursor at (300,200) in the form, the box moves to (280,190).
    ''' </summary>
    Private Sub PictureBox50_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox50.MouseMove
        Try
            'マウスボタンが押されているときだけ処理
            If e.Button = Windows.Forms.MouseButtons.Left Then
                'クリックしたので移動開始
                'Me.ControlBoxとか無い場合これになる
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox50_NewSize    '右下の隅を座標に表示
                'ここも
                Pic50X = PictureBox50.Location.X
                Pic50Y = PictureBox50.Location.Y
                ' PictureBox40 follows PictureBox50's top-left corner. The result is in form
                ' client coordinates, which matches Location only while the form is the parent.
                PictureBox40.Location = New Point(Pic50X, Pic50Y)
                ' The handles are removed during the drag because they would sit at the old
                ' bounds. PictureBox50_MouseUp shows them again if Obi1_CheckBox1 is checked.
                LabelPicX_40()
            End If
        Catch ex As System.Exception
            MessageBox.Show("PictureBox50.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like Pic3_Load_Click, but for PictureBox40, using Pic40_Jpg and Pic40_AD and a
    ''' fallback under QSLp_DataColor.
    ''' </summary>
    Private Sub Obi1_Load_Click(sender As Object, ByVal e As EventArgs)
        'フォーム上でなく履歴から選びたい
        Try
            Dim FN As Boolean
            FN = IO.File.Exists(Pic40_Jpg)
            If FN = True Then
                Pic40_AD = System.IO.Directory.GetParent(Pic40_Jpg).ToString()
            Else
                Pic40_AD = Application.StartupPath & "\QSLp_DataColor\"
                Pic40_Jpg = Application.StartupPath & "\1010pD40.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic40_AD
            OpenFileDialog1.FileName = Pic40_Jpg
            '.jpg;.bmp;.png
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False  '単独ファイル選択

            Dim DR_OF As DialogResult = OpenFileDialog1.ShowDialog()
            If DR_OF = Windows.Forms.DialogResult.OK Then
                Dim OpenFileName As String = OpenFileDialog1.FileName
                Pic40_Jpg = OpenFileName
                Pic40_AD = System.IO.Directory.GetParent(OpenFileName).ToString()
                If PictureBox40.Image Is Nothing = False Then
                    PictureBox40.Image.Dispose()
                    PictureBox40.Image = Nothing
                End If
                ' The old image was disposed just before this. LoadAsync returns at once, and the
                ' copy below runs after the 500 ms pause.
                PictureBox40.LoadAsync(Pic40_Jpg)
                System.Threading.Thread.Sleep(500)
                '			https://msdn.microsoft.com/ja-jp/library/microsoft.visualbasic.computer.filesystem.copyfile(v=vs.110).aspx
                My.Computer.FileSystem.CopyFile(OpenFileName, MyPath_exe & "\1010pD40.bmp", True)
            End If
        Catch ex As System.Exception
            MessageBox.Show("Private Sub Obi1_Load_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Works like Pic3_Pest_Click for PictureBox40. The box is emptied first, so it stays empty
    ''' when the clipboard has no bitmap.
    ''' </summary>
    Private Sub Obi1_Pest_Click(sender As Object, ByVal e As EventArgs)
        Try
            If PictureBox40.Image Is Nothing = False Then
                PictureBox40.Image.Dispose()
                PictureBox40.Image = Nothing
            End If
            Dim iData As IDataObject = Clipboard.GetDataObject()
            Dim ipeimg As Image = CType(iData.GetData(DataFormats.Bitmap), Image) 'Bitmapの時
            If ipeimg Is Nothing = False Then
                PictureBox40.Image = ipeimg
                ' Clearing the clipboard after the bitmap is taken stops a second paste from
                ' reusing it.
                Clipboard.SetDataObject(New DataObject)
                System.Threading.Thread.Sleep(500)
                ' Saves the pasted image as BMP to the fixed file 1010pD40.bmp, overwriting it, so
                ' the file-dialog copy and the paste both write to the same place.
                PictureBox40.Image.Save((MyPath_exe & "\1010pD40.bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As System.Exception
            MessageBox.Show(" Private Sub Obi1_Pest_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region


End Class
