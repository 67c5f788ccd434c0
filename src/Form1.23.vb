' Handles picture slots 2 and 3 on the form: loading or pasting an image into PictureBox2, showing
' or hiding it, choosing a frame color name, and scaling it in 5% steps, plus resizing and
' dragging for PictureBox3. For slot 3, LabelPic_3 places eight small handle labels around
' PictureBox3 at the points from LabelXY_Pic3. Pressing a handle records the grab point, each
' mouse move passes the delta to PictureBox3_SizeEdit_3, and releasing rebuilds the handles around
' the new bounds. PictureBox49 acts as a drag grip that shares its location with PictureBox3
' through Pic49X and Pic49Y. Many steps end by invalidating PictureBox1 so it repaints, and Timer5
' is stopped while a handle is held and restarted at 500 ms on release.
Imports TKMP
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------

    Private Sub Pic2_Load_Click(sender As Object, e As EventArgs)
        Try
            Dim flag As Boolean
            Dim aaa As DialogResult

            ' If the remembered picture path still exists, the dialog opens in its folder;
            ' otherwise the folder and the default file name both fall back to paths under the
            ' application's startup folder.
            flag = IO.File.Exists(Pic2_Jpg)
            If flag = True Then
                Pic2_AD = IO.Directory.GetParent(Pic2_Jpg).ToString
            Else
                Pic2_AD = Application.StartupPath & "\QSLp_Play\"
                Pic2_Jpg = Application.StartupPath & "\1010pT.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic2_AD
            OpenFileDialog1.FileName = Pic2_Jpg
            OpenFileDialog1.Filter = "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False

            aaa = OpenFileDialog1.ShowDialog

            If aaa = DialogResult.OK Then

                Dim MyFileName As String = OpenFileDialog1.FileName
                Pic2_Jpg = MyFileName
                Pic2_AD = IO.Directory.GetParent(MyFileName).ToString

                ' The old image is disposed before the new load starts, so the box is empty if the
                ' load fails.
                If PictureBox2.Image Is Nothing = False Then
                    PictureBox2.Image.Dispose()
                    PictureBox2.Image = Nothing
                End If

                ' LoadAsync returns at once, and the copy below uses the chosen path rather than
                ' the box image, so the copy does not depend on the load finishing.
                PictureBox2.LoadAsync(Pic2_Jpg)
                Thread.Sleep(500)

                ' The chosen file is copied to 1010pT.bmp in the program folder, and the True flag
                ' replaces any existing copy.
                My.Computer.FileSystem.CopyFile(MyFileName, MyPath_exe & "\1010pT.bmp", True)
            End If

        Catch ex As Exception
            MessageBox.Show("Pic2_LOAD_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces PictureBox2's image with a bitmap from the clipboard; the current image is disposed
    ''' first, so if the clipboard holds no bitmap the box is left empty.
    ''' </summary>
    Private Sub Pic2_Pest_Click(sender As Object, e As EventArgs)
        Try
            If PictureBox2.Image Is Nothing = False Then
                PictureBox2.Image.Dispose()
                PictureBox2.Image = Nothing
            End If

            Dim xx As IDataObject = Clipboard.GetDataObject()
            ' GetData with DataFormats.Bitmap returns Nothing when no bitmap is on the clipboard,
            ' and the check below skips that case.
            Dim zz As Image = CType(xx.GetData(DataFormats.Bitmap), Image)

            If zz Is Nothing = False Then
                PictureBox2.Image = zz
                ' An empty DataObject clears the clipboard once the image is taken, so a second
                ' paste finds no bitmap.
                Clipboard.SetDataObject(New DataObject())
                Thread.Sleep(500)
                ' The pasted image is written as a BMP to the same 1010pT.bmp path the load
                ' command copies to, with backslashes turned into forward slashes.
                PictureBox2.Image.Save((MyPath_exe & "\1010pT.bmp").Replace("\", "/"), Imaging.ImageFormat.Bmp)
            End If

        Catch ex As Exception
            MessageBox.Show("Pic2_Past_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' When checked, the spin box goes 30 pixels right of the Pic48X/Pic48Y anchor and handles are
    ''' built by LabelPic_2; when unchecked, the spin box and picture are hidden and LabelPicX_2
    ''' runs. The checkbox is placed at the anchor less THW_ALL in both cases.
    ''' </summary>
    Private Sub P2_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles P2_CheckBox1.MouseClick
        Try
            If P2_CheckBox1.Checked = True Then
                P2_CheckBox1.Location = New Point(Pic48X - THW_ALL, Pic48Y)
                P2_NumericUpDown1.Visible = True
                P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)
                PictureBox2.Visible = True
                LabelPic_2()
            Else
                P2_CheckBox1.Location = New Point(Pic48X - THW_ALL, Pic48Y)
                P2_NumericUpDown1.Visible = False
                PictureBox2.Visible = False
                LabelPicX_2()
            End If
            PictureBox2.Invalidate()
            PictureBox1.Invalidate()
            ' PictureBox48 is raised last so it stays above the controls just shown.
            Me.PictureBox48.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Pic2_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only forces PictureBox1 to repaint; nothing is stored here.
    ''' </summary>
    Private Sub P2_NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles P2_NumericUpDown1.ValueChanged
        Try
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Pic2_WakuBig_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Pic2_WakuColor_Click(sender As Object, e As EventArgs)
        Try
            Dim flag As DialogResult
            flag = ColorDialog1.ShowDialog()
            If flag = Windows.Forms.DialogResult.OK Then
                ' Color.Name gives a known name for a named color and an eight-digit ARGB hex
                ' string for any other. The checks below swap certain hex strings for a known
                ' color name and leave unlisted ones in hex. No replacement name equals a hex key,
                ' so at most one swap happens.
                TextBox211.Text = ColorDialog1.Color.Name
                If TextBox211.Text = "ffff8080" Then TextBox211.Text = "Orange"
                If TextBox211.Text = "ff804040" Then TextBox211.Text = "SaddleBrown"
                If TextBox211.Text = "ff400000" Then TextBox211.Text = "Brown"
                If TextBox211.Text = "ffffff80" Then TextBox211.Text = "Yellow"
                If TextBox211.Text = "ffff8040" Then TextBox211.Text = "Orange"
                If TextBox211.Text = "ffff8000" Then TextBox211.Text = "OrangeRed"
                If TextBox211.Text = "ff804000" Then TextBox211.Text = "Brown"
                If TextBox211.Text = "ff80ff80" Then TextBox211.Text = "Lime"
                If TextBox211.Text = "ff80ff00" Then TextBox211.Text = "LightGreen"
                If TextBox211.Text = "ff004000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff808040" Then TextBox211.Text = "Gray"
                If TextBox211.Text = "ff00ff80" Then TextBox211.Text = "MediumSpringGreen"
                If TextBox211.Text = "ff00ff40" Then TextBox211.Text = "Lime"
                If TextBox211.Text = "ff008040" Then TextBox211.Text = "Teal"
                If TextBox211.Text = "ff004040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff80ffff" Then TextBox211.Text = "Skyblue"
                If TextBox211.Text = "ff004080" Then TextBox211.Text = "Navy"
                If TextBox211.Text = "ff408080" Then TextBox211.Text = "DarkOliveGreen"
                If TextBox211.Text = "ff0080ff" Then TextBox211.Text = "Blue"
                If TextBox211.Text = "ff0080c0" Then TextBox211.Text = "DeepSkyBlue"
                If TextBox211.Text = "ff8080ff" Then TextBox211.Text = "RoyalBlue"
                If TextBox211.Text = "ff000000" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff000040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ffff80c0" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ff8080c0" Then TextBox211.Text = "MediumBlue"
                If TextBox211.Text = "ff800040" Then TextBox211.Text = "Maroon"
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ff400040" Then TextBox211.Text = "Black"
                If TextBox211.Text = "ffff80ff" Then TextBox211.Text = "Pink"
                If TextBox211.Text = "ffff0080" Then TextBox211.Text = "Red"
                If TextBox211.Text = "ff8000ff" Then TextBox211.Text = "Purple"
                If TextBox211.Text = "ff400080" Then TextBox211.Text = "Purple"
                ' PictureBox1 is repainted only when OK was pressed; Cancel leaves the text
                ' untouched.
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_WakuCOLOR_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Grows PictureBox2 by 5% on each axis while slot 2 is on, e.g. 100x60 becomes 105x63. Below
    ''' 10 pixels the step is under half a pixel, so CInt rounds back to the same size and that axis
    ''' stops growing.
    ''' </summary>
    Private Sub Pic2_SizeUP_Click(sender As Object, e As EventArgs)
        Try
            If P2_CheckBox1.Checked = True Then
                With PictureBox2
                    ' StretchImage makes the image follow the new box size instead of being
                    ' clipped.
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    .Size = New Size(CInt(.Size.Width * 1.05), CInt(.Size.Height * 1.05))
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_SizeUp_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shrinks by 5%, e.g. 100x60 to 95x57. For sizes under 10 pixels the rounding returns the same
    ''' value, so repeated clicks never take the box to zero.
    ''' </summary>
    Private Sub Pic2_SizeDown_Click(sender As Object, e As EventArgs)
        Try
            If P2_CheckBox1.Checked = True Then
                With PictureBox2
                    .SizeMode = PictureBoxSizeMode.StretchImage
                    .Size = New Size(CInt(.Size.Width * 0.95), CInt(.Size.Height * 0.95))
                    .Invalidate()
                    PictureBox1.Invalidate()
                End With
            End If
        Catch ex As Exception
            MessageBox.Show("Pic2_SizeDown_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#Region "Pic3（ボタン位置 X:519 Y:58）"

    ''' <summary>
    ''' Starts a handle drag: keeps the press point in the handle's own coordinates and which handle
    ''' was pressed, and stops Timer5 until release.
    ''' </summary>
    Private Sub MouseDown_Pic3(ByVal sender As Object, ByVal e As MouseEventArgs)      '  Pic3 画像移動用・MouseDown
        Click_PointS_3 = e.Location                                                                     ' クリック座標を保存
        lbl_idouLabel_3 = DirectCast(sender, Label)                                                     ' 移動中のLabel選択
        Timer5.Enabled = False
    End Sub

    ''' <summary>
    ''' While the left button holds a handle, applies the move since the last step and takes that
    ''' point as the new grab point, so each step is applied once.
    ''' </summary>
    Private Sub MouseMove_PictureBox3_Edit_3(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        mp_IdouK_3 = New Point(e.X - Click_PointS_3.X, e.Y - Click_PointS_3.Y)
        Click_PointS_3 = e.Location
        PictureBox3_SizeEdit_3(lbl_idouLabel_3)
    End Sub
    ''' <summary>
    ''' Release rebuilds the handles around the final bounds and moves PictureBox49 to PictureBox3's
    ''' top-left, keeping grip and picture together.
    ''' </summary>
    Private Sub MouseUp_Pic3(ByVal sender As Object, ByVal e As MouseEventArgs)         '  Pic3 画像移動用・MouseUp
        Click_PointS_3 = e.Location
        lbl_idouLabel_3 = DirectCast(sender, Label)                                                     '  移動中のLabel選択
        Call LabelPic_3()
        Pic49X = PictureBox3.Location.X                                                                  '  PictureBoxXの位置を保存
        Pic49Y = PictureBox3.Location.Y                                                                  '  PictureBoxYの位置を保存
        PictureBox49.Location = New Point(Pic49X, Pic49Y)                                                '  位置を調整
        PictureBox1.Invalidate()
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub

    ''' <summary>
    ''' Removes old handles first, then adds eight 8x8 handles. The name order in aryNm must match
    ''' the point order from LabelXY_Pic3 (top-left, bottom-left, top-right, bottom-right, top,
    ''' bottom, left, right), because PictureBox3_SizeEdit_3 picks the resize rule by name.
    ''' </summary>
    Private Sub LabelPic_3()                                                         '  Picture3（Pic3）枠線作成
        Try
            Call LabelPicX_3()
            Dim label_pr_3() As Point = LabelXY_Pic3(PictureBox3)                    '  枠と点の作成準備
            Dim lw, lh As Integer
            lw = 8                                                                   '  枠点の横
            lh = 8                                                                   '  枠点の縦
            Dim aryNm() As String = _
        {"LU3", "LD3", "RU3", "RD3", "U3", "D3", "L3", "R3"}

            For i As Integer = 0 To UBound(label_pr_3)
                Dim lbl_new_3 As New Label
                With lbl_new_3
                    ' Each handle's top-left sits on the computed point, so handles lie just right
                    ' of and below the edges they belong to.
                    .Location = label_pr_3(i)                             '  配列にあるLabelの位置にする
                    .Name = aryNm(i)                                      '  配列にある文字にする
                    .Width = lw
                    .Height = lh
                    .BackColor = Color.LimeGreen                          '  Label作成
                    If i = 0 Then .Cursor = System.Windows.Forms.Cursors.NoMove2D
                    If i = 1 Then .Cursor = System.Windows.Forms.Cursors.NoMove2D
                    If i = 2 Then .Cursor = System.Windows.Forms.Cursors.NoMove2D
                    If i = 3 Then .Cursor = System.Windows.Forms.Cursors.NoMove2D
                    If i = 4 Then .Cursor = System.Windows.Forms.Cursors.HSplit
                    If i = 5 Then .Cursor = System.Windows.Forms.Cursors.HSplit
                    If i = 6 Then .Cursor = System.Windows.Forms.Cursors.VSplit
                    If i = 7 Then .Cursor = System.Windows.Forms.Cursors.VSplit
                End With
                Me.Controls.Add(lbl_new_3)                                ' 枠点を作る
                lbl_new_3.BringToFront()                                  '  Labelを一番上にする

                list_Label_3.Add(lbl_new_3)
                ' Every handle gets the same three handlers, and sender tells them which handle is
                ' in use.
                AddHandler lbl_new_3.MouseDown, AddressOf MouseDown_Pic3
                AddHandler lbl_new_3.MouseMove, AddressOf MouseMove_PictureBox3_Edit_3
                AddHandler lbl_new_3.MouseUp, AddressOf MouseUp_Pic3

            Next i
            ' RD3 was added fourth and lies under the four later handles; raising it by name puts
            ' the bottom-right handle back on top.
            Me.Controls("RD3").BringToFront()                             ' Labelを一番上（RD3）に戻す
        Catch ex As Exception
            MessageBox.Show("LabelPic_3()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub LabelPicX_3()                                                  '  Labelリストの掃除（Pic3）
        Try
            ' When no handles exist, nothing is done, so the call can be repeated without effect.
            If list_Label_3.Count = 0 Then Exit Sub
            For i As Integer = 0 To list_Label_3.Count - 1                     '  Labelリストの値を一つずつ取り出す
                Me.Controls.Remove(list_Label_3.Item(i))                       '  Labelを掃除する
            Next i
            list_Label_3.Clear()                                               '  リストを掃除する
        Catch ex As Exception
            MessageBox.Show("LabelPicX_3()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Applies one drag step, with Wid1 as the size change and SAIZU as the location change.
    ''' Dragging a top or left edge moves the location with the mouse and changes the size by the
    ''' opposite amount, so the far edge stays fixed. For example, a box at (100,50), 80x60, dragged
    ''' by L3 with vx3 = -10 becomes 90x60 at (90,50), and its right edge stays at 180.
    ''' </summary>
    Private Sub PictureBox3_SizeEdit_3(L3 As Label)                       '  Pic3 MouseMove時のLabelに対するPictureBox3のSize変更
        Try
            Dim vx3 As Integer = mp_IdouK_3.X                             '  X移動量
            Dim vy3 As Integer = mp_IdouK_3.Y                             '  Y移動量
            Dim Wid1 As New Point(0, 0)
            Dim Wid2 As New Point(PictureBox3.Size)
            Dim SAIZU As New Point(0, 0)
            Dim LoKaS As New Point                                        ' PictureBox3 位置変更用座標点作成 
            LoKaS = New Point(PictureBox3.Location.X, PictureBox3.Location.Y)
            PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage
            '---------------------------------------------------------------------------------------------------
            '  PictureBox3の座標設定
            '---------------------------------------------------------------------------------------------------
            Select Case L3.Name
                Case "U3"                                                 '  上移動
                    Wid1 = New Point(0, -vy3)
                    SAIZU = New Point(0, vy3)
                ' Bottom and right edges change only the size; the top-left corner stays put.
                Case "D3"                                                 '  下移動
                    Wid1 = New Point(0, vy3)
                    SAIZU = New Point(0, 0)                               '  位置変更用座標点加算（ゼロ）
                Case "L3"                                                 '  左移動
                    Wid1 = New Point(-vx3, 0)
                    SAIZU = New Point(vx3, 0)
                Case "R3"                                                 '  右移動
                    Wid1 = New Point(vx3, 0)
                    SAIZU = New Point(0, 0)                               '  位置変更用座標点加算（ゼロ）
                Case "LU3"                                                '  左上移動
                    Wid1 = New Point(-vx3, -vy3)                          '  点座標の移動量
                    SAIZU = New Point(vx3, vy3)
                Case "RU3"                                                '  右上移動
                    Wid1 = New Point(vx3, -vy3)
                    SAIZU = New Point(0, vy3)
                Case "RD3"                                                '  右下移動
                    Wid1 = New Point(vx3, vy3)
                    SAIZU = New Point(0, 0)
                Case "LD3"                                                '  左下移動
                    Wid1 = New Point(-vx3, vy3)
                    SAIZU = New Point(vx3, 0)
            End Select

            ' A step that would leave width or height under 1 is dropped entirely. For example,
            ' width 5 with R3 and vx3 = -6 gives -1, so neither size nor location changes.
            If Wid2.X + Wid1.X < 1 Or Wid2.Y + Wid1.Y < 1 Then
                Wid1 = New Point(0, 0)
                SAIZU = New Point(0, 0)
            End If

            ' Point.Offset adds in place to the local copies; the box itself changes only in the
            ' two assignments below.
            Wid2.Offset(Wid1)                                             '  Wid2にWid1を組み込む
            LoKaS.Offset(SAIZU)                                           '  LoKaSにSAIZUを組み込む

            PictureBox3.Size = CType(Wid2, Size)                          '　サイズ変更座標を組み込む
            PictureBox3.Location = LoKaS                                  ' 位置変更座標を組み込む
        Catch ex As Exception
            MessageBox.Show("PictureBox3_SizeEdit_3(L3 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns eight handle points in the fixed order LabelPic_3 expects. Midpoints divide with /
    ''' and round with CInt, which rounds halves to even: Left 100 and Width 81 give 100 + 40.5 =
    ''' 140.5, stored as 140.
    ''' </summary>
    Private Function LabelXY_Pic3(pb3 As PictureBox) As Point()  '  Pic3枠の座標点計算
        Dim A1 As Integer = pb3.Left
        Dim A2 As Integer = pb3.Top
        Dim W As Integer = pb3.Width
        Dim H As Integer = pb3.Height
        Dim n0, n1, n2, n3, n4, n5, n6, n7 As Point      ' Label 座標点　
        n0 = New Point                                        ' Label 左上の座標点作成
        ' The first point reads PictureBox3 rather than pb3; when PictureBox3 is passed in, as
        ' LabelPic_3 does, both give the same point.
        n0 = New Point(PictureBox3.Location.X, PictureBox3.Location.Y)                  ' Label 左上=PictureBox3左上
        n1 = New Point(A1, A2 + H)                    ' Label 左下の座標点作成
        n2 = New Point(A1 + W, A2)                    ' Label 右上の座標点作成
        n3 = New Point(A1 + W, A2 + H)                ' Label 右下の座標点作成
        n4 = New Point(CInt(A1 + W / 2), A2)                ' Label 上の座標点作成
        n5 = New Point(CInt(A1 + W / 2), A2 + H)            ' Label 下の座標点作成
        n6 = New Point(A1, CInt(A2 + H / 2))                ' Label 左の座標点作成
        n7 = New Point(A1 + W, CInt(A2 + H / 2))            ' Label 右の座標点作成
        Dim xy() As Point = {n0, n1, n2, n3, n4, n5, n6, n7}
        Return xy                                                       ' 座標点を返す
    End Function

    Private Sub PictureBox3_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox3.Paint
        Try
            ' The font and brush are created and disposed on every paint.
            Dim Mj3 As New Font("Arial", 9.75, FontStyle.Regular)
            Dim Mrgb3 As New SolidBrush(Color.FromName("Blue"))
            ' Draws the tag "P-3" in blue at the top-left of the box.
            e.Graphics.DrawString("P-3", Mj3, Mrgb3, 1, 0)
            Mj3.Dispose()
            Mrgb3.Dispose()
            PictureBox49.BringToFront()             '  PictureBox49を一番上にする
        Catch ex As Exception
            MessageBox.Show("PictureBox3.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox49_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox49.Paint
        Try
            Dim Mj3 As New Font("Arial", 9.75, FontStyle.Regular)
            Dim Mrgb3 As New SolidBrush(Color.FromName("Blue"))
            e.Graphics.DrawString("P-3", Mj3, Mrgb3, 1, 0)
            Mj3.Dispose()
            Mrgb3.Dispose()
            PictureBox49.BringToFront()             '  PictureBox49を一番上にする
        Catch ex As Exception
            MessageBox.Show("PictureBox49.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The menu is cleared on every press. Only a right press refills it with the three Pic3 items
    ''' and attaches it to PictureBox3, so a left press leaves the strip empty.
    ''' </summary>
    Private Sub PictureBox3_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() _
                {Pic3_Load, Pic3_Pest, Pic3_WakuColor})
                PictureBox3.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox3.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Ending a drag of PictureBox49 stores its position, rebuilds or removes the handles depending
    ''' on P3_CheckBox1, and restarts Timer5 at 500 ms.
    ''' </summary>
    Private Sub PictureBox49_MouseUP(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseUp                 '  Labelから外れた時
        Try
            Pic49X = PictureBox49.Location.X                                                        '  PictureBoxXの位置を保存
            Pic49Y = PictureBox49.Location.Y                                                        '  PictureBoxYの位置を保存
            PictureBox49.Location = New Point(Pic49X, Pic49Y)                                             '  位置を調整
            If P3_CheckBox1.Checked = True Then Call LabelPic_3() Else Call LabelPicX_3() '  Pic3枠線作成 
            PictureBox1.Invalidate()
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox49.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox49_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox49.MouseDown
        ' The grab offset inside PictureBox49 is stored as a Size so it can be subtracted from a
        ' Point.
        If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox49_NewSize = New Size(e.X, e.Y)
    End Sub
    Private Sub PictureBox49_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox49.MouseMove        '  Labelから外れた事と無関係に初期移動する場合
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Cursor position in form client coordinates minus the grab offset keeps the
                ' grabbed point under the cursor. For example, offset (12,7) and cursor (200,150)
                ' put the box at (188,143).
                CType(sender, PictureBox).Location = PointToClient(System.Windows.Forms.Cursor.Position) - PictureBox49_NewSize
                Pic49X = PictureBox49.Location.X                                                 '  PictureBoxXの位置を保存
                Pic49Y = PictureBox49.Location.Y                                                 '  PictureBoxYの位置を保存
                ' PictureBox3 follows the grip, and the handles are removed during the drag
                ' because they would otherwise stay at the old bounds; MouseUp rebuilds them.
                PictureBox3.Location = New Point(Pic49X, Pic49Y)
                Call LabelPicX_3()                                                               ' Label掃除
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox49.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Pic3_Lain1A_Click(sender As Object, e As EventArgs)

    End Sub


#End Region


End Class
