' Runs three parts of the form: the right-click menu of PictureBox1, a color pick for a frame, and
' mouse editing of PictureBox2. The PictureBox1 menu can load an image from a file, paste one from
' the clipboard, copy a composed image to the clipboard, or fill Form3 and show it. PictureBox2 is
' resized with eight small labels that LabelPic_2 places on its corners and edge midpoints, and it
' is moved by dragging PictureBox48, which keeps the two boxes at the same position. The drag
' state lives in form fields: list_Label_2 owns the labels, Click_PointS_2 and mp_IdouK_2 carry
' each step, and Pic48X/Pic48Y hold the last position. A resize runs MouseDown, then MouseMove
' steps through PictureBox2_SizeEdit_2, then MouseUp, which rebuilds the handles and restarts
' Timer5.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Threading
Imports TKMP

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        Try
            ' ContextMenuStrip1 is also filled by PictureBox2_MouseDown, so it is cleared on every
            ' press and refilled only for a right click, which drops the other box's items.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic1_Load, Pic1_Pest, Pic1_Lain2A, QSLp_Check, Copy1A})
                PictureBox1.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox1.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Pic1_Load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The last path in Pic1_Jpg seeds the dialog. If that file is gone, the dialog starts
            ' in C:\ with the copy in the startup folder as the suggested name.
            Dim Exe_Jpg_Flg As Boolean = System.IO.File.Exists(Pic1_Jpg)
            If Exe_Jpg_Flg = True Then
                Pic1_AD = System.IO.Directory.GetParent(Pic1_Jpg).ToString
            Else
                Pic1_AD = "C:\"
                Pic1_Jpg = Application.StartupPath & "\1010pM.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic1_AD
            OpenFileDialog1.FileName = Pic1_Jpg

            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False 'TRUE複数選択 FALSE１つだけ選択

            Dim DR_ As DialogResult
            DR_ = OpenFileDialog1.ShowDialog
            If DR_ = Windows.Forms.DialogResult.OK Then
                Dim fname As String
                fname = OpenFileDialog1.FileName
                Pic1_Jpg = fname
                Pic1_AD = System.IO.Directory.GetParent(fname).ToString
                ' The old image is disposed before loading so its bitmap memory is freed rather
                ' than waiting for collection.
                If PictureBox1.Image IsNot Nothing Then
                    PictureBox1.Image.Dispose()
                    PictureBox1.Image = Nothing
                End If
                ' LoadAsync returns before the image is read, and the half-second Sleep blocks the
                ' UI thread while it loads. CopyFile then overwrites 1010pM.bmp with the chosen
                ' file's bytes unchanged, whatever their format.
                PictureBox1.LoadAsync(Pic1_Jpg)
                Thread.Sleep(500) 'ミリ秒
                My.Computer.FileSystem.CopyFile(fname, MyPath_exe & "\1010pM.bmp", True)
            End If

        Catch ex As Exception
            MessageBox.Show("TOP-Pic1_LOAD_Click" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Pic1_Pest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The current image is dropped before the clipboard is checked, so when the clipboard
            ' holds no bitmap the box is left empty.
            If PictureBox1.Image IsNot Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            Dim data As IDataObject = Clipboard.GetDataObject() ' コピー元データからクリップボードのデータを取得
            If data.GetDataPresent(DataFormats.Bitmap) Then ' クリップボードにビットマップが格納されているかを確認
                Dim bmp As Bitmap = CType(data.GetData(DataFormats.Bitmap), Bitmap) ' ビットマップを取り出す 
                PictureBox1.Image = bmp

                ' The clipboard is emptied once the bitmap is taken. The pasted image is then
                ' written as a real BMP to the same 1010pM.bmp that Pic1_Load_Click overwrites.
                Clipboard.SetDataObject(New DataObject) ' クリップボードを空にする
                'クリップボードの中味の消去
                Thread.Sleep(500) 'ミリ秒
                PictureBox1.Image.Save((MyPath_exe & "\1010pM.bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MessageBox.Show("TOP-Pic1_Pest_Click" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Copy1A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' These assignments copy references to the images of the five working boxes into spare
            ' boxes, and the end of the method assigns them back after QSLp_Print_SET and the
            ' copy.
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            QSLp_Print_SET()
            ' CheckBox13 scales to 583x388 and CheckBox14 to 388x583. If both are checked, the
            ' second result replaces the first. The old PictureBox46 image is disposed only after
            ' the new one is shown, so the box never points at a disposed image.
            If CheckBox13.Checked = True Then
                Dim bmp_X As New Bitmap(PictureBox1.Image)
                Dim bmp_Y As New Bitmap(bmp_X, 583, 388)
                bmp_X.Dispose()
                Dim img_Old As Image = PictureBox46.Image
                PictureBox46.Image = bmp_Y
                If img_Old IsNot Nothing Then img_Old.Dispose()
            End If
            If CheckBox14.Checked = True Then
                Dim bmp_X As New Bitmap(PictureBox1.Image)
                Dim bmp_Y As New Bitmap(bmp_X, 388, 583)
                bmp_X.Dispose()
                Dim img_Old As Image = PictureBox46.Image
                PictureBox46.Image = bmp_Y
                If img_Old IsNot Nothing Then img_Old.Dispose()
            End If
            ' With neither box checked, this copies whatever PictureBox46 already holds. If it
            ' holds nothing, the Bitmap constructor throws and the catch shows the expected sizes.
            ' Passing True keeps the data on the clipboard after the application exits.
            Dim bmp As New Bitmap(PictureBox46.Image)
            Clipboard.SetDataObject(bmp, True) 'PictureBoxの画像をクリップボードにコピー 
            bmp.Dispose()
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
            ' Both branches leave the old value plus one: 0 becomes 1 and 4 becomes 5. Going past
            ' Maximum throws, and the catch then resets the progress bar.
            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value += 1
            End If
            ProgressBar1.Value = 0 'プログレスバーの現在の位置を初期化する

        Catch ex As Exception
            MessageBox.Show(ex.Message & Space(10) & "Copy    583 x 388 or 388 x 583 ")
            ProgressBar1.Value = 0 'プログレスバーの現在の位置を初期化する
        End Try
    End Sub
    Private Sub QSLp_Check_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Both Form3 boxes are blanked first, so an unchecked option or a tab index outside 0
            ' to 3 leaves that box empty.
            TextBox222.Text = "QSLp_Paste"
            Form3.TextBox1.Text = ""
            Form3.TextBox2.Text = ""
            If CheckBox24.Checked = True Then
                If TabControl3.SelectedIndex = 0 Then Form3.TextBox1.Text = TextBox45.Text
                If TabControl3.SelectedIndex = 1 Then Form3.TextBox1.Text = TextBox46.Text
                If TabControl3.SelectedIndex = 2 Then Form3.TextBox1.Text = TextBox47.Text
                If TabControl3.SelectedIndex = 3 Then Form3.TextBox1.Text = TextBox48.Text
            End If
            If CheckBox25.Checked = True Then
                If TabControl2.SelectedIndex = 0 Then Form3.TextBox2.Text = TextBox41.Text
                If TabControl2.SelectedIndex = 1 Then Form3.TextBox2.Text = TextBox42.Text
                If TabControl2.SelectedIndex = 2 Then Form3.TextBox2.Text = TextBox43.Text
                If TabControl2.SelectedIndex = 3 Then Form3.TextBox2.Text = TextBox44.Text
            End If
            PictureBox7.Image = PictureBox1.Image
            PictureBox8.Image = PictureBox2.Image
            PictureBox9.Image = PictureBox3.Image
            PictureBox41.Image = PictureBox40.Image
            PictureBox43.Image = PictureBox42.Image
            QSLp_Print_SET()
            ' The PictureBox1 image goes onto the clipboard before Form3.Show, so it is already
            ' there when the form appears. The saved images are put back afterwards, as in
            ' Copy1A_Click.
            Dim bmp As New Bitmap(PictureBox1.Image)
            Clipboard.SetDataObject(bmp, True) 'PictureBoxの画像をクリップボードにコピー 
            bmp.Dispose()
            Form3.Show()
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox8.Image
            PictureBox3.Image = PictureBox9.Image
            PictureBox40.Image = PictureBox41.Image
            PictureBox42.Image = PictureBox43.Image
        Catch ex As Exception
            MessageBox.Show("QSLp_Check_Click" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub Button4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseClick
        Try
            Dim result As DialogResult = Me.ColorDialog1.ShowDialog()
            '何か選択されていれば
            If result = DialogResult.OK Then
                ' Color.Name gives the known name for a named color and a lowercase ARGB hex
                ' string otherwise. The checks below replace some hex strings with a color name.
                ' The replacements are names and not hex strings, so no later check matches a
                ' result, and unlisted values stay as hex.
                TextBox210.Text = ColorDialog1.Color.Name

                Button4.BackColor = ColorDialog1.Color
                If TextBox210.Text = "ffff8080" Then TextBox210.Text = "Orange"
                If TextBox210.Text = "ff804040" Then TextBox210.Text = "SaddleBrown"
                If TextBox210.Text = "ff400000" Then TextBox210.Text = "Brown"
                If TextBox210.Text = "ffffff80" Then TextBox210.Text = "Yellow"
                If TextBox210.Text = "ffff8040" Then TextBox210.Text = "Orange"
                If TextBox210.Text = "ffff8000" Then TextBox210.Text = "OrangeRed"
                If TextBox210.Text = "ff804000" Then TextBox210.Text = "Brown"
                If TextBox210.Text = "ff80ff80" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff80ff00" Then TextBox210.Text = "LightGreen"
                If TextBox210.Text = "ff004000" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff808040" Then TextBox210.Text = "Gray"
                If TextBox210.Text = "ff00ff80" Then TextBox210.Text = "MediumSpringGreen"
                If TextBox210.Text = "ff00ff40" Then TextBox210.Text = "Lime"
                If TextBox210.Text = "ff008040" Then TextBox210.Text = "Teal"
                If TextBox210.Text = "ff004040" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff80ffff" Then TextBox210.Text = "Skyblue"
                If TextBox210.Text = "ff004080" Then TextBox210.Text = "Navy"
                If TextBox210.Text = "ff408080" Then TextBox210.Text = "DarkOliveGreen"
                If TextBox210.Text = "ff0080ff" Then TextBox210.Text = "Blue"
                If TextBox210.Text = "ff0080c0" Then TextBox210.Text = "DeepSkyBlue"
                If TextBox210.Text = "ff8080ff" Then TextBox210.Text = "RoyalBlue"
                If TextBox210.Text = "ff000000" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff000040" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ffff80c0" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ff8080c0" Then TextBox210.Text = "MediumBlue"
                If TextBox210.Text = "ff800040" Then TextBox210.Text = "Maroon"
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ff400040" Then TextBox210.Text = "Black"
                If TextBox210.Text = "ffff80ff" Then TextBox210.Text = "Pink"
                If TextBox210.Text = "ffff0080" Then TextBox210.Text = "Red"
                If TextBox210.Text = "ff8000ff" Then TextBox210.Text = "Purple"
                If TextBox210.Text = "ff400080" Then TextBox210.Text = "Purple"

                ' Forces PictureBox1 to repaint so the new color is drawn.
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic1_Waku_Click" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try
            ' Sleep blocks the UI thread for half a second on every value change before the
            ' repaint is queued.
            Thread.Sleep(500) 'ミリ秒
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic1_Waku_NumericUpDown1_ValueChanged" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub CheckBox18_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox18.MouseClick
        Try
            ' The same half-second block applies here on every click before PictureBox1 repaints.
            Thread.Sleep(500) 'ミリ秒
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic1_WakuONOFF_Click" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    '=========================================================================================================
    Private Sub MouseDown_Pic2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' e.Location is in the label's own coordinates. The labels do not move during a drag, so
        ' later MouseMove points share this origin. Timer5 is stopped so it does not fire
        ' mid-drag.
        Click_PointS_2 = e.Location 'マウスが押されたときの座標を記憶する()
        lbl_idouLabel_2 = CType(sender, Windows.Forms.Label)
        Timer5.Enabled = False
    End Sub
    ''' <summary>
    ''' While the left button holds a handle, applies the move since the last step and takes that
    ''' point as the new grab point, so each step is applied once.
    ''' </summary>
    Private Sub MouseMove_PictureBox2_Edit_2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' For example, a grab at (3,4) followed by a move to (7,2) gives a step of (4,-2). The
        ' grab point then moves to (7,2), so the next step counts only new movement.
        mp_IdouK_2 = New Point(e.X - Click_PointS_2.X, e.Y - Click_PointS_2.Y)
        Click_PointS_2 = e.Location
        PictureBox2_SizeEdit_2(lbl_idouLabel_2)
    End Sub
    Private Sub MouseUp_Pic2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' LabelPic_2 disposes every handle, including the sender, and makes new ones at
        ' PictureBox2's new corners and midpoints. PictureBox48 is then moved to PictureBox2's
        ' top-left.
        Click_PointS_2 = e.Location 'マウスが押されたときの座標を記憶する()
        lbl_idouLabel_2 = CType(sender, Windows.Forms.Label)
        LabelPic_2()
        Pic48X = PictureBox2.Location.X
        Pic48Y = PictureBox2.Location.Y
        PictureBox48.Location = New Point(Pic48X, Pic48Y)
        '========================================================================
        PictureBox1.Invalidate()
        '=============================================================
        Timer5.Interval = 500 'ミリ秒
        ' Timer5 runs again half a second after the drag ends. MouseDown_Pic2 stopped it.
        Timer5.Enabled = True
        '=============================================================
    End Sub
    Private Sub LabelPic_2()
        Try
            ' The old handles are removed first so each rebuild leaves exactly eight, and their
            ' event handlers go with them.
            LabelPicX_2() 'メモリの開放処理
            Dim pp As Point() = LabelXY_Pic2(PictureBox2)
            '===========================================
            Dim lbl_width As Integer = 8 '幅
            Dim lbl_height As Integer = 8 '高さ
            ' These names follow the order of the points that LabelXY_Pic2 returns, so index i
            ' pairs each name with its spot. PictureBox2_SizeEdit_2 uses the name to pick which
            ' edges move.
            Dim LBL_NAME() As String = _
                    {"LU2", "LD2", "RU2", "RD2", "U2", "D2", "L2", "R2"}
            '===========================================
            For i As Integer = 0 To UBound(pp)
                Dim label As New Label
                With label
                    ' The point is the label's top-left, so each 8x8 handle hangs right of and
                    ' below its anchor point.
                    .Location = pp(i)
                    .Name = LBL_NAME(i)
                    .Width = lbl_width
                    .Height = lbl_height
                    .BackColor = Color.LimeGreen
                    ' Corner handles get the NoMove2D cursor, top and bottom handles get HSplit,
                    ' and left and right handles get VSplit.
                    If i = 0 Then
                        .Cursor = Cursors.NoMove2D
                    End If
                    If i = 1 Then
                        .Cursor = Cursors.NoMove2D
                    End If
                    If i = 2 Then
                        .Cursor = Cursors.NoMove2D
                    End If
                    If i = 3 Then
                        .Cursor = Cursors.NoMove2D
                    End If
                    If i = 4 Then
                        .Cursor = Cursors.HSplit
                    End If
                    If i = 5 Then
                        .Cursor = Cursors.HSplit
                    End If
                    If i = 6 Then
                        .Cursor = Cursors.VSplit
                    End If
                    If i = 7 Then
                        .Cursor = Cursors.VSplit
                    End If
                End With
                Me.Controls.Add(label) 'フォームのコントロールとして追加
                label.BringToFront()
                list_Label_2.Add(label) 'プロパティにLabelを追加
                '--------------------------------------------
                '   イベント
                '--------------------------------------------
                AddHandler label.MouseDown, AddressOf MouseDown_Pic2
                AddHandler label.MouseMove, AddressOf MouseMove_PictureBox2_Edit_2
                AddHandler label.MouseUp, AddressOf MouseUp_Pic2
            Next
            ' Each label was brought to front in creation order. Raising RD2 last puts the
            ' bottom-right corner on top where handles overlap on a very small box.
            Me.Controls("RD2").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_2()" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub LabelPicX_2()
        Try
            ' Nothing to do when no handles exist. Otherwise each label is taken off the form and
            ' disposed before the list is emptied.
            If list_Label_2.Count = 0 Then Exit Sub
            For i As Integer = 0 To list_Label_2.Count - 1
                Me.Controls.Remove(list_Label_2.Item(i))
                list_Label_2.Item(i).Dispose()
            Next
            list_Label_2.Clear()
        Catch ex As Exception
            MessageBox.Show("LabelPicX_2()" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox2_SizeEdit_2(ByVal L2 As Label)
        Try
            Dim KTPX_2 As Integer = mp_IdouK_2.X '追加分の幅
            Dim KTPY_2 As Integer = mp_IdouK_2.Y '追加分の高さ
            Dim ptsIdou As New Point(0, 0) '移動座標用のポイント
            ' Point(Size) puts width in X and height in Y. ptsIdou is added to the size and pts is
            ' added to the location.
            Dim ptsPLsize As New Point(PictureBox2.Size) '変更する拡大値
            Dim pts As New Point(0, 0) '座標変更用のポイント値-->0,0
            Dim ptsLA As New Point '座標
            ptsLA = New Point(PictureBox2.Location.X, PictureBox2.Location.Y)
            ' StretchImage makes the image scale with every size change.
            PictureBox2.SizeMode = PictureBoxSizeMode.StretchImage
            '移動点１
            Select Case L2.Name
                Case "U2"
                    ptsIdou = New Point(0, -KTPY_2)
                    pts = New Point(0, KTPY_2)
                Case "D2"
                    ptsIdou = New Point(0, KTPY_2)
                    pts = New Point(0, 0)
                Case "L2"
                    ptsIdou = New Point(-KTPX_2, 0)
                    pts = New Point(KTPX_2, 0)
                Case "R2"
                    ptsIdou = New Point(KTPX_2, 0)
                    pts = New Point(0, 0)
                Case "LU2"
                    ptsIdou = New Point(-KTPX_2, -KTPY_2)
                    pts = New Point(KTPX_2, KTPY_2)
                Case "RU2"
                    ptsIdou = New Point(KTPX_2, -KTPY_2)
                    pts = New Point(0, KTPY_2)
                Case "RD2"
                    ptsIdou = New Point(KTPX_2, KTPY_2)
                    pts = New Point(0, 0)
                Case "LD2"
                    ptsIdou = New Point(-KTPX_2, KTPY_2)
                    pts = New Point(KTPX_2, 0)
            End Select
            '-----------------------------------------------------
            If ptsPLsize.X + ptsIdou.X < 1 Or ptsPLsize.Y + ptsIdou.Y < 1 Then
                ptsIdou = New Point(0, 0)
                pts = New Point(0, 0)
            End If
            '-----------------------------------------------------
            ptsPLsize.Offset(ptsIdou) '新しいピクチャーボックスのサイズ
            ptsLA.Offset(pts) '新しいピクチャーボックスの座標
            ' The Point is converted back to a Size, X to width and Y to height.
            PictureBox2.Size = ptsPLsize
            PictureBox2.Location = ptsLA
        Catch ex As Exception
            MessageBox.Show("PictureBox2_SizeEdit_2(L2 As Label)" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns eight anchor points in the order of LBL_NAME: four corners, then top, bottom, left
    ''' and right midpoints.
    ''' </summary>
    Private Function LabelXY_Pic2(ByVal pb2 As PictureBox) As Point()

        Dim locationX2 As Integer = pb2.Left
        Dim locationY2 As Integer = pb2.Top
        Dim sizeX2 As Integer = pb2.Width
        Dim sizeY2 As Integer = pb2.Height
        Dim pts_LD2, pts_RU2, pts_RD2, _
            pts0, pts1, pts2, pts4 As Point
        Dim pts_LA As New Point
        ' The first point reads PictureBox2 directly, not pb2, so it lines up with the others only
        ' when pb2 is PictureBox2, as it is in LabelPic_2.
        pts_LA = New Point(PictureBox2.Location.X, PictureBox2.Location.Y) '左上
        pts_LD2 = New Point(locationX2, locationY2 + sizeY2) '左下
        pts_RU2 = New Point(locationX2 + sizeX2, locationY2) '右上
        pts_RD2 = New Point(locationX2 + sizeX2, locationY2 + sizeY2) '右下

        ' sizeX2 / 2 is floating division and CInt rounds half to even. For example, left 100 and
        ' width 201 give 200.5, which rounds to 200.
        pts0 = New Point(CInt(locationX2 + sizeX2 / 2), locationY2) '上
        pts1 = New Point(CInt(locationX2 + sizeX2 / 2), locationY2 + sizeY2) '下
        pts2 = New Point(locationX2, CInt(locationY2 + sizeY2 / 2)) '左
        pts4 = New Point(locationX2 + sizeX2, CInt(locationY2 + sizeY2 / 2)) '右

        Dim pts() As Point = _
            {pts_LA, pts_LD2, pts_RU2, pts_RD2, pts0, pts1, pts2, pts4}
        Return pts
    End Function
    ''' <summary>
    ''' Draws a "P-2" label at (1,1) with a font and brush made and disposed on each paint. It then
    ''' raises PictureBox48 so the drag overlay stays above PictureBox2.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint

        Try
            '新しいフォントを作成する
            Dim fntAppX2 As System.Drawing.Font = _
                New System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular)

            '新しいブラシを作成する
            Dim bshX2 As System.Drawing.Brush = _
                New System.Drawing.SolidBrush(System.Drawing.Color.FromName("Blue"))
            '座標(1, 1)に文字列を出力する
            e.Graphics.DrawString("P-2", fntAppX2, bshX2, 1.0F, 1.0F)
            bshX2.Dispose()
            fntAppX2.Dispose()
            ''''ピクチャーボックスを全面に
            PictureBox48.BringToFront()
        Catch ex As Exception
            MessageBox.Show("PictureBox2.Paint" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the same "P-2" text on the overlay box. Raising itself keeps PictureBox48 topmost
    ''' after each paint.
    ''' </summary>
    Private Sub PictureBox48_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox48.Paint

        Try
            '新しいフォントを作成する
            Dim fntAppX2 As System.Drawing.Font = _
                New System.Drawing.Font("Arial", 9.75F, System.Drawing.FontStyle.Regular)

            '新しいブラシを作成する
            Dim bshX2 As System.Drawing.Brush = _
                New System.Drawing.SolidBrush(System.Drawing.Color.FromName("Blue"))
            '座標(1, 1)に文字列を出力する
            e.Graphics.DrawString("P-2", fntAppX2, bshX2, 1.0F, 1.0F)
            bshX2.Dispose()
            fntAppX2.Dispose()
            ''''ピクチャーボックスを全面に
            PictureBox48.BringToFront()
        Catch ex As Exception
            MessageBox.Show("PictureBox48.Paint" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
            End If
            '------------------------------------------------------------________
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' This menu shares ContextMenuStrip1 with PictureBox1, and the Clear above keeps
                ' each box's items separate.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic2_Load, Pic2_Pest, Pic2_WakuColor}) 'メニューを設定 
                PictureBox2.ContextMenuStrip = ContextMenuStrip1 'コンテキストメニューを関連づける  
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox2.MouseDown" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox48_MouseUP(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseUp
        Try
            '=======================================================================
            Pic48X = PictureBox48.Location.X
            Pic48Y = PictureBox48.Location.Y
            PictureBox48.Location = New Point(Pic48X, Pic48Y)
            If P2_CheckBox1.Checked = True Then
                LabelPic_2() 'ラベル設置
            Else
                LabelPicX_2() 'ラベル削除
            End If
            PictureBox1.Invalidate()
            '=============================================================
            Timer5.Interval = 500 'ミリ秒
            ' Timer5 runs again half a second after the move, as it does after a resize.
            Timer5.Enabled = True
            '=============================================================
        Catch ex As Exception
            MessageBox.Show("PictureBox48.MouseUp" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseDown
        ' The grab offset inside the box is stored as a Size so MouseMove can subtract it from a
        ' Point.
        If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox48_NewSize = New Size(e.X, e.Y)
    End Sub
    Private Sub PictureBox48_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox48.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The form-client cursor position minus the grab offset keeps the grabbed pixel
                ' under the cursor. For example, a grab at (10,5) with the cursor at (210,105)
                ' gives a location of (200,100).
                CType(sender, PictureBox).Location = _
                    Me.PointToClient(Cursor.Position) - PictureBox48_NewSize
                Pic48X = PictureBox48.Location.X
                Pic48Y = PictureBox48.Location.Y
                ' PictureBox2 follows the overlay on each step. The handles are removed because
                ' they would mark the old position, and PictureBox48_MouseUP rebuilds them.
                PictureBox2.Location = New Point(Pic48X, Pic48Y)
                LabelPicX_2()
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox48.MouseMove" & vbCrLf _
                & "Error:" & ex.Message)
        End Try
    End Sub
    '==========================================================================================================
End Class
