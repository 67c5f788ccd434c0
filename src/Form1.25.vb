' Lets the user show, fade, move and resize overlay images on the form, and sizes a caption box to
' fit its text. Each overlay pairs an image box (PictureBox40 or PictureBox42) with a companion
' box (PictureBox50 or PictureBox52) kept at the same location. A check box toggles each overlay,
' and a spinner sets its fade by redrawing a bitmap file from the startup folder with a scaled
' alpha. For PictureBox42, eight small labels act as resize handles: mouse-down records the grab
' point and stops Timer5, each move passes the step to PictureBox42_SizeEdit_42, and mouse-up
' rebuilds the handles around the new bounds and restarts Timer5. Dragging PictureBox52 carries
' PictureBox42 with it and removes the handles until the button is released, and PictureBox42's
' context menu loads or pastes a new picture into it.
Imports System.Data.OleDb
Imports System.Math
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing
Partial Public Class Form1
    Inherits Form
#Region "Handles Obi1_CheckBox1.MouseClick"
    ''' <summary>
    ''' Shows or hides the first overlay according to the check box state after the click. When
    ''' shown, PictureBox50 is moved onto PictureBox40, LabelPic_40 runs, and the faded image is
    ''' drawn after a 500 ms pause. When hidden, LabelPicX_40 runs instead. Both paths end by
    ''' repainting the box and PictureBox1 and raising PictureBox50 above the others.
    ''' </summary>
    Private Sub Obi1_CheckBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles Obi1_CheckBox1.MouseClick
        Try
            If Obi1_CheckBox1.Checked = True Then '如果抓到Obi1_CheckBox1是true時==>抓到畫面，顯示按鈕。
                Obi1_NumericUpDown1.Visible = True
                PictureBox40.Visible = True
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                PictureBox50.Location = New Point(Pic40X, Pic40Y)
                Call LabelPic_40()
                Thread.Sleep(500)
                Call Pic40T1_Scroll()
            Else
                ' The companion box is realigned on the hide path as well, so PictureBox50 sits on
                ' PictureBox40 whichever way the box is toggled.
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                PictureBox50.Location = New Point(Pic40X, Pic40Y)
                Obi1_CheckBox1.Checked = False
                Obi1_NumericUpDown1.Visible = False
                PictureBox40.Visible = False
                Call LabelPicX_40()
            End If
            PictureBox40.Invalidate() '引發Paint事件。
            PictureBox1.Invalidate()
            PictureBox50.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Obi1_CheckBox1_MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " Private Sub Obi1_NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Obi1_NumericUpDown1.ValueChanged"
    ''' <summary>
    ''' Every spinner change redraws the fade at once, including changes made from code.
    ''' </summary>
    Private Sub Obi1_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Obi1_NumericUpDown1.ValueChanged
        Call Pic40T1_Scroll()
    End Sub
#End Region

#Region " Private Sub Pic40T1_Scroll() "
    ''' <summary>
    ''' Rebuilds PictureBox40's image from 1010pD40.bmp each time, so fades never compound. The file
    ''' is reread at full opacity and drawn with the new alpha into a fresh bitmap sized like the
    ''' box.
    ''' </summary>
    Private Sub Pic40T1_Scroll()
        Try
            ' Convert.ToInt32 rounds the spinner to a whole number first, with ties going to even.
            ' A value of 2.5 becomes 2, giving 0.2 and alpha 0.8, while 3.5 becomes 4, giving
            ' alpha 0.6. PictureBox42's fade keeps the decimals instead.
            Dim int100 As Single = Convert.ToInt32(Obi1_NumericUpDown1.Value)
            int100 = int100 / 10 '正常10%時要除以10
            Dim newbitmap As New Bitmap(PictureBox40.Width, PictureBox40.Height)
            Dim g As Graphics = Graphics.FromImage(newbitmap)
            Dim Appstartup As String = Application.StartupPath
            Dim imagefile As System.Drawing.Image = System.Drawing.Image.FromFile((Appstartup + "\1010pD40.bmp").Replace("\", "/"))
            Dim ImageAttAttributes As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes()
            Dim ClrMatrix As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix()
            ' Alpha is 1 minus a tenth of the spinner: 0 keeps the image opaque, 4 gives 0.6, and
            ' 10 clears it.
            ClrMatrix.Matrix33 = Math.Max(0, 1 - int100) ' 11 (the spinner's top) stays transparent
            ImageAttAttributes.SetColorMatrix(ClrMatrix)
            ' Drawn from a 32-bit copy: Mono's alpha darkens a 24-bit image instead of fading it.
            g.DrawImage(New Bitmap(imagefile), New Rectangle(0, 0, imagefile.Width, imagefile.Height), _
                        0, 0, imagefile.Width, imagefile.Height, GraphicsUnit.Pixel, ImageAttAttributes)
            imagefile.Dispose()
            g.Dispose()

            ' The new bitmap is assigned before the old one is released, so the box never holds a
            ' disposed image. The old one is kept when it is the same object PictureBox41 shows,
            ' since that box still draws it.
            Dim oldImage As Image = PictureBox40.Image
            PictureBox40.Image = newbitmap
            If oldImage IsNot Nothing AndAlso oldImage IsNot PictureBox41.Image Then oldImage.Dispose()
            PictureBox40.Invalidate() '引發Paint事件。
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic40T1_Scroll()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "MouseDown_Pic42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)"
    ''' <summary>
    ''' Starts a handle drag. The grab point is in the handle label's own coordinates, and the label
    ''' is remembered so the move step knows which edge or corner to change. Timer5 stays stopped
    ''' for the length of the drag.
    ''' </summary>
    Private Sub MouseDown_Pic42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Click_PointS_42 = e.Location
        lbl_idouLabel_42 = sender
        Timer5.Enabled = False
    End Sub
#End Region

    ''' <summary>
    ''' While the left button holds a handle, applies the move since the last step and takes that
    ''' point as the new grab point, so each step is applied once.
    ''' </summary>
    Private Sub MouseMove_PictureBox42_Edit_42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' The handles do not move while dragging, so e.Location stays in the same label's
        ' coordinates and the difference is the true cursor step. Example: a grab at (3,3)
        ' followed by a move to (8,1) gives a step of (5,-2).
        mp_IdouK_42 = New Point(e.X - Click_PointS_42.X, e.Y - Click_PointS_42.Y)
        Click_PointS_42 = e.Location
        PictureBox42_SizeEdit_42(lbl_idouLabel_42)
    End Sub
#Region "MouseUp_Pic42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)"
    ''' <summary>
    ''' Ends a handle drag. The handles are rebuilt around the box's new bounds, PictureBox52 is
    ''' moved onto PictureBox42's top-left, and Timer5 restarts with a 500 ms interval.
    ''' </summary>
    Private Sub MouseUp_Pic42(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Click_PointS_42 = e.Location
        lbl_idouLabel_42 = sender
        Call LabelPic_42()
        Pic52X = PictureBox42.Location.X
        Pic52Y = PictureBox42.Location.Y
        PictureBox52.Location = New Point(Pic52X, Pic52Y)
        PictureBox1.Invalidate()
        Timer5.Interval = 500
        Timer5.Enabled = True
    End Sub
#End Region

#Region " LabelPic_42 "
    ''' <summary>
    ''' Rebuilds the eight 8 by 8 handle labels for PictureBox42, first removing any left from an
    ''' earlier call so handles never pile up. Each label's top-left is put on one point from
    ''' LabelXY_Pic42, so the handles sit just below and to the right of the corners and edge
    ''' midpoints.
    ''' </summary>
    Private Sub LabelPic_42()
        Try
            Call LabelPicX_42()
            '-----產生匿名物件的屬性,給予一個陣列儲存座標
            Dim pbLabelXY42() As System.Drawing.Point = LabelXY_Pic42(PictureBox42)
            Dim intWid As Integer = 8, intHei As Integer = 8
            ' Names pair with LabelXY_Pic42's points by index, and PictureBox42_SizeEdit_42 picks
            ' its edge by these names, so the order and spelling here must match both.
            Dim strNaMe() As String = {"LU42", "LD42", "RU42", "RD42", "U42", "D42", "L42", "R42"}
            Dim L As Label
            For i As Integer = 0 To UBound(pbLabelXY42)
                L = New Label
                With L ' 利用With敘述陳述式運用某物件或型別的多個特性與方法,而不必指定該物件的名稱。
                    .Location = pbLabelXY42(i)
                    .Name = strNaMe(i)
                    .Width = intWid
                    .Height = intHei
                    .BackColor = Color.LimeGreen
                    ' Corners take NoMove2D, the top and bottom handles HSplit, and the left and
                    ' right handles VSplit.
                    If i = 0 Then .Cursor = Cursors.NoMove2D
                    If i = 1 Then .Cursor = Cursors.NoMove2D
                    If i = 2 Then .Cursor = Cursors.NoMove2D
                    If i = 3 Then .Cursor = Cursors.NoMove2D
                    If i = 4 Then .Cursor = Cursors.HSplit
                    If i = 5 Then .Cursor = Cursors.HSplit
                    If i = 6 Then .Cursor = Cursors.VSplit
                    If i = 7 Then .Cursor = Cursors.VSplit
                End With
                Me.Controls.Add(L) '將label加入目前的畫面
                L.BringToFront()
                ' Handles are tracked in list_Label_42 so LabelPicX_42 can later remove and
                ' dispose exactly these labels.
                list_Label_42.Add(L) '將label加入list_Label_42
                AddHandler L.MouseDown, AddressOf MouseDown_Pic42
                AddHandler L.MouseMove, AddressOf MouseMove_PictureBox42_Edit_42
                AddHandler L.MouseUp, AddressOf MouseUp_Pic42
            Next
            ' Keeps the bottom-right handle on top where it overlaps the bottom-middle or
            ' right-middle handle on a narrow or short box.
            Me.Controls("RD42").BringToFront()
        Catch ex As Exception
            MessageBox.Show("LabelPic_42()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " LabelPicX_42 "
    ''' <summary>
    ''' Removes every handle from the form and disposes it, then clears the list; with no handles it
    ''' returns at once.
    ''' </summary>
    Private Sub LabelPicX_42()
        Try
            If list_Label_42.Count = 0 Then Exit Sub
            For i As Integer = 0 To list_Label_42.Count - 1
                Me.Controls.Remove(list_Label_42(i))
                list_Label_42(i).Dispose()
            Next
            list_Label_42.Clear()
        Catch ex As Exception
            MessageBox.Show("LabelPicX_42()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "PictureBox42_SizeEdit_42"
    ''' <summary>
    ''' Applies one drag step to PictureBox42. L_size1 is the change in size and L_size2 the change
    ''' in location, so for top and left handles the box grows one way while its origin shifts the
    ''' other, keeping the opposite edge still.
    ''' </summary>
    Private Sub PictureBox42_SizeEdit_42(ByVal L42 As Label)
        Try
            Dim X_D42 As Integer = mp_IdouK_42.X
            Dim Y_D42 As Integer = mp_IdouK_42.Y
            Dim L_size1 As New Point(0, 0)
            Dim P_size1 As New Point(PictureBox42.Size)
            Dim L_size2 As New Point(0, 0)
            Dim P_size2 As New Point
            P_size2 = New Point(PictureBox42.Location.X, PictureBox42.Location.Y)
            ' Stretching keeps the whole image visible as the box is resized.
            PictureBox42.SizeMode = PictureBoxSizeMode.StretchImage '設定顯示方式和實際比例
            Select Case L42.Name
                Case "U42"
                    ' Example for U42: a box 100 by 80 at (10,20) dragged down by 5 becomes 100 by
                    ' 75 at (10,25), so its bottom edge stays at 100.
                    L_size1 = New Point(0, -Y_D42)
                    L_size2 = New Point(0, Y_D42)
                Case "D42"
                    L_size1 = New Point(0, Y_D42)
                    L_size2 = New Point(0, 0)
                Case "L42"
                    L_size1 = New Point(-X_D42, 0)
                    L_size2 = New Point(X_D42, 0)
                Case "R42"
                    L_size1 = New Point(X_D42, 0)
                    L_size2 = New Point(0, 0)
                Case "LU42"
                    L_size1 = New Point(-X_D42, -Y_D42)
                    L_size2 = New Point(X_D42, Y_D42)
                Case "RU42"
                    L_size1 = New Point(X_D42, -Y_D42)
                    L_size2 = New Point(0, Y_D42)
                ' Right and bottom handles only change the size, so the location step stays zero.
                Case "RD42"
                    L_size1 = New Point(X_D42, Y_D42)
                    L_size2 = New Point(0, 0)
                Case "LD42"
                    L_size1 = New Point(-X_D42, Y_D42)
                    L_size2 = New Point(X_D42, 0)
            End Select
            ' A step that would bring the width or height below 1 is dropped as a whole, location
            ' included, so the box never collapses or drifts. Example: a width of 3 and a
            ' right-handle step of -4 gives -1, so nothing changes. A name that matches no case
            ' also leaves both steps at zero.
            If (P_size1.X + L_size1.X) < 1 Or (P_size1.Y + L_size1.Y) < 1 Then
                L_size1 = New Point(0, 0)
                L_size2 = New Point(0, 0)
            End If
            P_size1.Offset(L_size1)
            P_size2.Offset(L_size2)
            PictureBox42.Size = P_size1
            PictureBox42.Location = P_size2
        Catch ex As Exception
            MessageBox.Show("PictureBox42_SizeEdit_42(L42 As Label)" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "LabelXY_Pic42"
    ''' <summary>
    ''' Returns the eight handle points in the order LabelPic_42 names them: top-left, bottom-left,
    ''' top-right and bottom-right, then the top, bottom, left and right midpoints.
    ''' </summary>
    Private Function LabelXY_Pic42(pb42 As PictureBox) As Point()
        Dim pR_X As Integer = pb42.Left
        Dim pR_Y As Integer = pb42.Top
        Dim pR_wid As Integer = pb42.Width
        Dim pR_hei As Integer = pb42.Height
        Dim midd As New Point
        midd = New Point(PictureBox42.Location.X, PictureBox42.Location.Y)
        Dim LD As New Point(pR_X, pR_Y + pR_hei) 'LAVE_DOWN左下
        Dim RD As New Point(pR_X + pR_wid, pR_Y + pR_hei) 'RIGHT_DOWN右下
        Dim RU As New Point(pR_X + pR_wid, pR_Y) 'RIGHT_UP右上
        ' Half the width is a Double and is rounded to an Integer on conversion, with ties going
        ' to even. A box 41 wide at X 10 gives 30.5, which becomes 30.
        Dim U As New Point(pR_X + pR_wid / 2, pR_Y) '上中
        Dim D As New Point(pR_X + pR_wid / 2, pR_Y + pR_hei) '下中
        Dim L As New Point(pR_X, pR_Y + pR_hei / 2) '左中
        Dim R As New Point(pR_X + pR_wid, pR_Y + pR_hei / 2) '右中
        Dim list As Point() = {midd, LD, RU, RD, U, D, L, R}
        Return list
    End Function
#End Region

#Region " PictureBox42_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox42.Paint "
    ''' <summary>
    ''' Labels the overlay with "O-2" at (1,1) in 9.75-point Arial on each repaint, disposing the
    ''' font and brush right after, then lifts PictureBox52 above it.
    ''' </summary>
    Private Sub PictureBox42_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox42.Paint
        Try
            Dim objSytle As FontStyle = FontStyle.Regular
            Dim objFont As New Font("Arial", 9.75, objSytle)
            Dim fontBrush As New SolidBrush(Color.FromName("Black"))
            e.Graphics.DrawString("O-2", objFont, fontBrush, 1, 1)
            objFont.Dispose()
            fontBrush.Dispose()
            PictureBox52.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox42.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "PictureBox52_Paint"
    ''' <summary>
    ''' Draws the same label on the companion box. Bringing it to the front here keeps it above
    ''' PictureBox42 after every repaint.
    ''' </summary>
    Private Sub PictureBox52_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox52.Paint
        Try
            Dim objSytle As FontStyle = FontStyle.Regular
            Dim objFont As New Font("Arial", 9.75, objSytle)
            Dim fontBrush As New SolidBrush(Color.FromName("Black"))
            e.Graphics.DrawString("O-2", objFont, fontBrush, 1, 1)
            objFont.Dispose()
            fontBrush.Dispose()
            PictureBox52.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox52.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " PictureBox42_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox42.MouseDown "
    Private Sub PictureBox42_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox42.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
            End If
            ' The menu is cleared on every press so it holds only this box's items. A right click
            ' fills it with the load and paste items and attaches it to the box.
            ContextMenuStrip1.Items.Clear()
            If e.Button = MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Obi2_Load, Obi2_Pest})
                PictureBox42.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox42.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " PictureBox52_MouseUp(sender As Object, e As MouseEventArgs) "
    ''' <summary>
    ''' Ends a drag of the companion box. With the overlay on, the handles come back around the
    ''' moved box. With it off, Obi2_CheckBox1 is placed THW_ALL pixels to the left of the box,
    ''' level with its top. Timer5 then restarts at 500 ms.
    ''' </summary>
    Private Sub PictureBox52_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseUp
        Try
            Pic52X = PictureBox52.Location.X
            Pic52Y = PictureBox52.Location.Y
            PictureBox52.Location = New Point(Pic52X, Pic52Y)
            If Obi2_CheckBox1.Checked = True Then
                LabelPic_42()
            Else
                Obi2_CheckBox1.Location = New Point(Pic52X - THW_ALL, Pic52Y)
                LabelPicX_42()
            End If
            PictureBox1.Invalidate()
            Timer5.Interval = 500
            Timer5.Enabled = True
        Catch ex As Exception
            MessageBox.Show("PictureBox52.MouseUp" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

    Private Sub PictureBox52_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox52.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Stores the cursor's offset inside the box as a Size, which MouseMove subtracts
                ' from the cursor position.
                PictureBox52_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is cleared the same way, so only Pic52a appears for this box.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic52a})
                PictureBox52.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox52.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#Region " PictureBox52_MouseMove(sender As Object, e As MouseEventArgs) "
    Private Sub PictureBox52_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox52.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Keeps the grab point under the cursor: a grab at (12,7) with the cursor at
                ' client point (300,200) puts the box at (288,193). PictureBox42 then follows, and
                ' the handles are removed because they would mark the old bounds.
                CType(sender, PictureBox).Location = Me.PointToClient(MousePosition) - PictureBox52_NewSize
                Pic52X = PictureBox52.Location.X
                Pic52Y = PictureBox52.Location.Y
                PictureBox42.Location = New Point(Pic52X, Pic52Y)
                Call LabelPicX_42()
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox52.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " Obi2_Load_Click(sender As System.Object, e As System.EventArgs)  "
    ''' <summary>
    ''' Picks a picture for the overlay. The dialog opens in the folder of the last chosen file, or
    ''' in the default folder with the default file when that file no longer exists.
    ''' </summary>
    Private Sub Obi2_Load_Click(sender As System.Object, e As System.EventArgs)
        Try
            Dim result As Boolean = File.Exists(Pic42_Jpg)
            If result Then
                Pic42_AD = Directory.GetParent(Pic42_Jpg).ToString()
            Else
                Pic42_AD = Application.StartupPath + "\1010p_DataColor\"
                Pic42_Jpg = Application.StartupPath + "\1010pD42.bmp"
            End If
            OpenFileDialog1.InitialDirectory = Pic42_AD '設定開啟路徑
            OpenFileDialog1.FileName = Pic42_Jpg
            OpenFileDialog1.Filter = _
            "Picture Files (*.jpg; *.bmp;*png)|*.jpg;*.bmp;*png"
            OpenFileDialog1.Multiselect = False
            ' Call the ShowDialog method to show the dialog box.
            Dim userClickedOK As DialogResult = OpenFileDialog1.ShowDialog()
            ' Test result.
            If userClickedOK = Windows.Forms.DialogResult.OK Then
                Dim Pic42_Jpg_DD = OpenFileDialog1.FileName
                Pic42_Jpg = Pic42_Jpg_DD
                ' The chosen file and its folder are remembered, so the next dialog starts there.
                Pic42_AD = Directory.GetParent(Pic42_Jpg_DD).ToString()
                If PictureBox42.Image IsNot Nothing Then
                    PictureBox42.Image.Dispose()
                    PictureBox42.Image = Nothing
                End If
                ' The old image is disposed first so the loaded file replaces it. LoadAsync reads
                ' the file in the background, and the 500 ms pause comes before the copy.
                PictureBox42.LoadAsync(Pic42_Jpg)
                Thread.Sleep(500)
                ' The chosen file is copied byte for byte to the fixed name 1010pD42.bmp,
                ' overwriting it, whatever its real format. Pic42T2_Scroll reads that name from
                ' Application.StartupPath, so the fade uses the new picture where MyPath_exe names
                ' that folder.
                My.Computer.FileSystem.CopyFile(Pic42_Jpg_DD, MyPath_exe & "\1010pD42.bmp", True)
            End If
        Catch ex As Exception
            MessageBox.Show("Private Sub Obi2_Load_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "  Private Sub Obi2_Pest_Click(sender As System.Object, e As System.EventArgs)  "
    ''' <summary>
    ''' Replaces the overlay with a bitmap from the clipboard. The current image is disposed before
    ''' the clipboard is checked, so with no bitmap there the box is left empty and the saved file
    ''' stays as it was.
    ''' </summary>
    Private Sub Obi2_Pest_Click(sender As System.Object, e As System.EventArgs)
        Try
            If Me.PictureBox42.Image IsNot Nothing Then
                PictureBox42.Image.Dispose()
                PictureBox42.Image = Nothing
            End If
            Dim oldClipData As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()
            Dim pastedImage As Image = CType(oldClipData.GetData(System.Windows.Forms.DataFormats.Bitmap), Image)
            If pastedImage IsNot Nothing Then
                PictureBox42.Image = pastedImage
                ' The clipboard is emptied after the paste, so a second paste finds no bitmap.
                Clipboard.SetDataObject(New System.Windows.Forms.DataObject())
                Thread.Sleep(500)
                ' Unlike a load, the pasted image is re-encoded as BMP before it is saved.
                PictureBox42.Image.Save((MyPath_exe & "\1010pD42.bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
            End If
        Catch ex As Exception
            MessageBox.Show(" Private Sub Obi2_Pest_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " Obi2_CheckBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Obi2_CheckBox1.MouseClick "
    ''' <summary>
    ''' Turns the second overlay on or off after a click. When turned on, the box is first limited
    ''' to 40 to 550 pixels wide and 30 to 350 high, so any earlier size is pulled into range; 600
    ''' by 20, for example, becomes 550 by 30. The companion is then aligned, the handles are built,
    ''' and the fade is drawn after a 500 ms pause. When turned off, the handles are removed and the
    ''' box is hidden.
    ''' </summary>
    Private Sub Obi2_CheckBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Obi2_CheckBox1.MouseClick
        Try
            If Obi2_CheckBox1.Checked = True Then '如果抓到Obi2_CheckBox1是true時==>抓到畫面，顯示按鈕。
                Obi2_NumericUpDown1.Visible = True
                PictureBox42.Visible = True
                If PictureBox42.Width < 40 Then PictureBox42.Width = 40
                If PictureBox42.Height < 30 Then PictureBox42.Height = 30
                If PictureBox42.Width > 550 Then PictureBox42.Width = 550
                If PictureBox42.Height > 350 Then PictureBox42.Height = 350
                Pic42X = PictureBox42.Location.X
                Pic42Y = PictureBox42.Location.Y
                PictureBox52.Location = New Point(Pic42X, Pic42Y)
                Call LabelPic_42()
                Thread.Sleep(500)
                Call Pic42T2_Scroll()
            Else
                Pic42X = PictureBox42.Location.X
                Pic42Y = PictureBox42.Location.Y
                PictureBox52.Location = New Point(Pic42X, Pic42Y)
                Obi2_CheckBox1.Checked = False
                Obi2_NumericUpDown1.Visible = False
                PictureBox42.Visible = False
                Call LabelPicX_42()
            End If
            PictureBox42.Invalidate() '引發Paint事件。
            PictureBox1.Invalidate()
            PictureBox52.BringToFront()
        Catch ex As Exception
            MessageBox.Show(" Private Sub Obi2_ONOFF_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " Obi2_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Obi2_NumericUpDown1.ValueChanged "
    Private Sub Obi2_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Obi2_NumericUpDown1.ValueChanged
        Call Pic42T2_Scroll()
    End Sub
#End Region

#Region " Private Sub Pic42T2_Scroll() "
    ''' <summary>
    ''' Rebuilds PictureBox42's image at the spinner's fade from the saved 1010pD42.bmp rather than
    ''' from the current image, so repeated changes do not stack fades.
    ''' </summary>
    Private Sub Pic42T2_Scroll()
        Try
            Dim int100 As Single = Convert.ToSingle(Obi2_NumericUpDown1.Value)
            int100 = int100 / 10 '正常10%時要除以10
            Dim newbitmap As New Bitmap(PictureBox42.Width, PictureBox42.Height)
            Dim g As Graphics = Graphics.FromImage(newbitmap)
            Dim Appstartup As String = Application.StartupPath
            Dim imagefile As System.Drawing.Image = System.Drawing.Image.FromFile((Appstartup + "\1010pD42.bmp").Replace("\", "/"))
            Dim ImageAttAttributes As System.Drawing.Imaging.ImageAttributes = New System.Drawing.Imaging.ImageAttributes()
            Dim ClrMatrix As System.Drawing.Imaging.ColorMatrix = New System.Drawing.Imaging.ColorMatrix()
            ' Matrix33 scales each pixel's alpha. The spinner counts tenths, so 3 gives 0.3 and
            ' alpha 0.7, and 10 gives alpha 0, which is fully transparent. The decimal part of the
            ' value is kept, so 2.5 gives alpha 0.75. 11 stays at 0 too: Mono's GDI+ would show the
            ' image again for a negative alpha, which Windows clamps to 0.
            ClrMatrix.Matrix33 = Math.Max(0, 1 - int100)
            ImageAttAttributes.SetColorMatrix(ClrMatrix)
            ' Draws at the file's own pixel size into a transparent 32-bit bitmap sized like the
            ' box, so a larger file is cropped at the box edge and a smaller one leaves the rest
            ' see-through.
            ' Drawn from a 32-bit copy: Mono's alpha darkens a 24-bit image instead of fading it.
            g.DrawImage(New Bitmap(imagefile), New Rectangle(0, 0, imagefile.Width, imagefile.Height), _
                        0, 0, imagefile.Width, imagefile.Height, GraphicsUnit.Pixel, ImageAttAttributes)
            imagefile.Dispose()
            g.Dispose()
            Dim oldImage As Image = PictureBox42.Image
            PictureBox42.Image = newbitmap
            ' As in Pic40T1_Scroll, the old image is not disposed while PictureBox43 shows the
            ' same object.
            If oldImage IsNot Nothing AndAlso oldImage IsNot PictureBox43.Image Then oldImage.Dispose()
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic42T2_Scroll()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region " PictureBox4_Paint "
    ''' <summary>
    ''' Draws TextBox1's text on PictureBox4, either with a shadow copy or with an outline, then
    ''' resizes the box to fit the text.
    ''' </summary>
    Private Sub PictureBox4_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox4.Paint
        Try
            ' The box position is recorded each time it paints.
            Pic4X = PictureBox4.Location.X
            Pic4Y = PictureBox4.Location.Y

            Dim objSytle As FontStyle = FontStyle.Regular
            ' Only the exact text "True" turns a style on; any other text, such as "true" or a
            ' blank, turns it off.
            If Conf_TextBox4.Text = "True" Then
                objSytle = objSytle Or FontStyle.Bold
            Else
                objSytle = objSytle And (Not FontStyle.Bold)
            End If
            If Conf_TextBox5.Text = "True" Then
                objSytle = objSytle Or FontStyle.Italic
            Else
                objSytle = objSytle And (Not FontStyle.Italic)
            End If
            If Conf_TextBox6.Text = "True" Then
                objSytle = objSytle Or FontStyle.Underline
            Else
                objSytle = objSytle And (Not FontStyle.Underline)
            End If

            Dim StrFont As String = Conf_TextBox1.Text
            ' Text that is not a number leaves the box unpainted until it is corrected.
            Dim SingleSize As Single
            If Not Single.TryParse(Conf_TextBox2.Text, SingleSize) OrElse SingleSize <= 0 Then Exit Sub
            Dim objFont As New Font(StrFont, SingleSize, objSytle)
            Dim fontBrush As New SolidBrush(Color.FromName(Conf_TextBox3.Text))
            Dim fontBrushOpp As New SolidBrush(Color.FromName(Conf_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            ' Shadow mode draws the text first in the Conf_TextBox8 color at the origin, then
            ' again in the main color at the spinner offset. Only positive offsets widen the box:
            ' an offset of (-3,4) adds 0 to the width and 4 to the height.
            If Not Conf_CheckBox2.Checked Then
                Dim intX01 As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value) '誤差值為零時
                Dim intY01 As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)
                PadX = Max(0, intX01) : PadY = Max(0, intY01)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox1.Text, objFont, fontBrushOpp, 0, 0)
                e.Graphics.DrawString(TextBox1.Text, objFont, fontBrush, intX01, intY01)
            Else
                ' Outline mode places the text at (2,2).
                Dim intXX01 As Integer = 2, intYY01 As Integer = 2
                Dim fontBrushER As New SolidBrush(Color.FromName(Conf_TextBox9.Text))
                Dim intSX01 As Integer = Convert.ToInt32(Conf_NumericUpDown3.Value) '誤差值為零時
                Dim intSY01 As Integer = Convert.ToInt32(Conf_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using aFont As New Font(StrFont, SingleSize, objSytle)
                    ' Both loops use the Conf_NumericUpDown3 value. A width of 2 draws 5 by 5 = 25
                    ' outline copies in a square around (2,2), while a negative value makes both
                    ' loops empty and draws no outline.
                    For XX As Integer = -intSX01 To intSX01
                        For YY As Integer = -intSX01 To intSX01
                            e.Graphics.DrawString(TextBox1.Text, aFont, fontBrushER, intXX01 + XX, intYY01 + YY)
                        Next YY
                    Next XX
                    ' The main text is offset by the Conf_NumericUpDown4 value on both axes, so it
                    ' can only move diagonally.
                    e.Graphics.DrawString(TextBox1.Text, aFont, fontBrush, intXX01 + intSY01, intYY01 + intSY01)
                End Using
                fontBrushER.Dispose()
                ' Padding covers the larger of the outline width and the text offset, plus the 2
                ' px start. Values of 2 and 3, for example, give 5 px each way.
                PadX = intXX01 + Max(0, Max(intSX01, intSY01))
                PadY = intYY01 + Max(0, Max(intSX01, intSY01))
            End If
            ' The text is measured with the drawing style and wraps at 580 px. The box gets 15 px
            ' of extra width and 3 px of extra height, plus the shadow or outline offsets.
            Dim font As New Font(StrFont, SingleSize, objSytle)
            Dim photo As New Bitmap(580, 580)
            Dim strF As New StringFormat()
            Dim fWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(photo)
            g.DrawString(TextBox1.Text, font, Brushes.Black, 0, 0, strF)
            Dim stringSize As SizeF = g.MeasureString(TextBox1.Text, font, fWidth, strF)
            g.Dispose()
            photo.Dispose()
            strF.Dispose()
            font.Dispose()
            objFont.Dispose()
            fontBrush.Dispose()
            fontBrushOpp.Dispose()
            ' Example: a measured size of 120.4 by 18.2 with a shadow offset of (3,2) gives
            ' 120.4+15+3 = 138.4, stored as 138, and 18.2+3+2 = 23.2, stored as 23.
            PictureBox4.Width = stringSize.Width + 15 + PadX '加上頭尾空白部份
            PictureBox4.Height = stringSize.Height + 3 + PadY
            PictureBox4.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox4.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
