' Draws user-entered caption text into picture boxes using font, colour and effect settings kept
' as text and numbers in the ALL_ controls, and lets the user change and move those captions. The
' Paint handlers of PictureBox10 and PictureBox11 draw TextBox100 and TextBox5 with either a drop
' shadow or an outline, then resize their box to fit the measured text. While CheckBox17 is
' unticked, each of these handlers also moves the other box so the pair stays side by side. Mouse
' handlers let either box be dragged and record its position in Pic10X/Pic10Y or Pic11X/Pic11Y.
' Button27's font dialog writes its choice back into the text boxes every Paint reads, and
' ALL_CheckBox2 switches between shadow and outline controls and invalidates the boxes so they
' redraw.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the label and colour of Ur_CheckBox3 from its Checked state: "To UrCALL" in red when
    ''' ticked, "To" in black otherwise. It then invalidates PictureBox6 so that box repaints with
    ''' the new state.
    ''' </summary>
    Private Sub Ur_CheckBox3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ur_CheckBox3.MouseClick
        Try
            Dim v As String
            v = Ur_CheckBox3.Checked
            If v = "" Then
                Ur_CheckBox3.Checked = True
            End If
            If Ur_CheckBox3.Checked = True Then
                Ur_CheckBox3.Text = "To UrCALL"
                Ur_CheckBox3.ForeColor = System.Drawing.Color.Red
            Else
                Ur_CheckBox3.Text = "To"
                Ur_CheckBox3.ForeColor = System.Drawing.Color.Black
            End If
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Ur_CheckBox3.MouseClick" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This handler and the three below only invalidate PictureBox6, so each change of an
    ''' Ur_NumericUpDown value is picked up on its next repaint.
    ''' </summary>
    Private Sub Ur_NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ur_NumericUpDown1.ValueChanged
        PictureBox6.Invalidate()
    End Sub
    Private Sub Ur_NumericUpDown2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ur_NumericUpDown2.ValueChanged
        PictureBox6.Invalidate()
    End Sub
    Private Sub Ur_NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ur_NumericUpDown3.ValueChanged
        PictureBox6.Invalidate()
    End Sub
    Private Sub Ur_NumericUpDown4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ur_NumericUpDown4.ValueChanged
        PictureBox6.Invalidate()
    End Sub
    ''' <summary>
    ''' On each key release this holds the UI thread for half a second, sets Timer2 to 2000 ms and
    ''' enables it. It then mirrors TextBox5 into TextBox20 and invalidates PictureBox1 so that box
    ''' redraws.
    ''' </summary>
    Private Sub TextBox5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyUp
        Threading.Thread.Sleep(500)
        Timer2.Interval = 2000
        Timer2.Enabled = True
        TextBox20.Text = TextBox5.Text
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox5.MouseClick
        ' Selecting everything on click means the next keystroke replaces the whole caption.
        TextBox5.SelectAll()
    End Sub
    ''' <summary>
    ''' Paints TextBox100 with the shared style settings, then sizes the box to the text plus the
    ''' space the shadow or outline needs. PictureBox11_Paint below is the same routine for
    ''' TextBox5, mirrored for placement.
    ''' </summary>
    Private Sub PictureBox10_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox10.Paint
        Try
            ' While CheckBox17 is unticked, PictureBox10 is the anchor and PictureBox11 follows
            ' it. For example, PictureBox10 at (40,20) with width 126 puts PictureBox11 at
            ' (169,20), a 3 pixel gap on the same top edge.
            If CheckBox17.Checked = False Then
                Pic10X = PictureBox10.Location.X
                Pic10Y = PictureBox10.Location.Y
                PictureBox11.Location = New Point(Pic10X + PictureBox10.Width + 3, Pic10Y)
            End If
            ' A flag is set only when its text box holds exactly "True"; any other text, including
            ' "true" or "", clears it. Style_ starts as Regular, so the clearing branches leave it
            ' unchanged.
            Dim Style_ As FontStyle
            Style_ = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Style_ = Style_ Or FontStyle.Bold
            Else
                Style_ = Style_ And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Style_ = Style_ Or FontStyle.Italic
            Else
                Style_ = Style_ And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Style_ = Style_ Or FontStyle.Underline
            Else
                Style_ = Style_ And Not FontStyle.Underline
            End If
            Dim Name_ As String
            Name_ = ALL_TextBox1.Text
            Dim Size_ As Single
            ' Non-numeric, empty, zero or negative text ends this pass, and nothing more is
            ' drawn until it is corrected.
            If Not Single.TryParse(ALL_TextBox2.Text, Size_) OrElse Size_ <= 0 Then Exit Sub
            Dim NewFONT As Font
            NewFONT = New Font(Name_, Size_, Style_)
            Dim ForeColor_ As SolidBrush
            ' Color.FromName turns an unknown name into a colour with an ARGB value of 0, so a
            ' mistyped name draws that layer transparent rather than raising an error.
            ForeColor_ = New SolidBrush(Drawing.Color.FromName(ALL_TextBox3.Text))
            Dim BackColor_ As SolidBrush
            BackColor_ = New SolidBrush(Drawing.Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            ' Shadow mode: the back colour is drawn at the origin and the fore colour is offset by
            ' ALL_NumericUpDown1/2 on top of it.
            If ALL_CheckBox2.Checked = False Then
                Dim X_ As Integer
                Dim Y_ As Integer
                X_ = CType(ALL_NumericUpDown1.Value, Integer)
                Y_ = CType(ALL_NumericUpDown2.Value, Integer)
                ' Only positive offsets enlarge the box. A negative offset moves the fore text
                ' left or up, and the padding stays at 0.
                PadX = Math.Max(0, X_) : PadY = Math.Max(0, Y_)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' The back layer is drawn first so the fore layer covers it wherever they overlap.
                e.Graphics.DrawString(TextBox100.Text, NewFONT, BackColor_, 0, 0)
                e.Graphics.DrawString(TextBox100.Text, NewFONT, ForeColor_, X_, Y_)
            Else
                ' Outline mode: both layers start 2 pixels in from the corner.
                Dim Offset1 As Integer = 2
                Dim Offset2 As Integer = 2
                Dim BackColorII As SolidBrush
                BackColorII = New SolidBrush(Drawing.Color.FromName(ALL_TextBox9.Text))
                Dim X_ As Integer
                Dim Y_ As Integer
                X_ = CType(ALL_NumericUpDown3.Value, Integer)
                Y_ = CType(ALL_NumericUpDown4.Value, Integer)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using t As New Font(Name_, Size_, Style_)
                    ' Both loops run over -X_..X_, so the halo is a square of (2*X_+1)^2 stamps in
                    ' the ALL_TextBox9 colour. X_ = 2 gives 25 draws at offsets 0 to 4 on each
                    ' axis, and a negative X_ runs no iterations, leaving no halo.
                    For x As Integer = (-X_) To X_
                        For y As Integer = (-X_) To X_
                            e.Graphics.DrawString(TextBox100.Text, t, BackColorII, Offset1 + x, Offset2 + y)
                        Next
                    Next
                    ' Y_ is added on both axes, so ALL_NumericUpDown4 shifts the fore text
                    ' diagonally. Y_ = 1 draws it at (3,3).
                    e.Graphics.DrawString(TextBox100.Text, t, ForeColor_, Offset1 + Y_, Offset2 + Y_)
                End Using
                BackColorII.Dispose()
                ' The same padding is used for both sides, from the larger of the two offsets. X_
                ' = 2 and Y_ = 1 give PadX = PadY = 4.
                PadX = Offset1 + Math.Max(0, Math.Max(X_, Y_))
                PadY = Offset2 + Math.Max(0, Math.Max(X_, Y_))
            End If

            ' The fit size is measured with the same face, size and style. The shadow or outline
            ' offsets are added to the box size below.
            Dim objFont As New Font(Name_, Size_, Style_)

            ' The 580 by 580 bitmap only supplies a Graphics for measuring. The text drawn into it
            ' is thrown away with the bitmap.
            Dim bmp As New Bitmap(580, 580)
            Dim sfmt As New StringFormat
            Dim PictureBox10_IMG_Width As Integer = 580 '把超過此範圍寬度的文字自動換行至下一行
            Dim myGraphics As Graphics
            myGraphics = Graphics.FromImage(bmp)
            myGraphics.DrawString(TextBox100.Text, objFont, Brushes.Black, 0, 0, sfmt)
            ' Passing the 580 width wraps long lines, so the measured height grows with the number
            ' of lines.
            Dim myDrawSize As SizeF = myGraphics.MeasureString(TextBox100.Text, objFont, PictureBox10_IMG_Width, sfmt)
            ' Every GDI object created in this pass is released here. The size check above exits
            ' before any of them exist.
            myGraphics.Dispose()
            bmp.Dispose()
            sfmt.Dispose()
            objFont.Dispose()
            NewFONT.Dispose()
            ForeColor_.Dispose()
            BackColor_.Dispose()
            ' The Single sum is rounded to whole pixels. A measured 120.4 by 30 with PadX 3 and
            ' PadY 4 becomes 126 by 37.
            PictureBox10.Width = myDrawSize.Width + 3 + PadX
            PictureBox10.Height = myDrawSize.Height + 3 + PadY
            ' Raising the box after each paint keeps it above any controls it overlaps.
            PictureBox10.BringToFront()

        Catch ex As Exception
            ' The message names the handler so failures in this Paint can be told apart from those
            ' of the other boxes.
            MessageBox.Show("Handles PictureBox10.Paint" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same drawing and sizing as PictureBox10_Paint, but for TextBox5.
    ''' </summary>
    Private Sub PictureBox11_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox11.Paint
        Try
            ' Here PictureBox11 is the anchor. PictureBox10 is placed 3 pixels to its left, so
            ' PictureBox11 at (169,20) with PictureBox10 126 wide puts PictureBox10 at (40,20).
            If CheckBox17.Checked = False Then
                Pic11X = PictureBox11.Location.X
                Pic11Y = PictureBox11.Location.Y
                PictureBox10.Location = New Point(Pic11X - PictureBox10.Width - 3, Pic11Y)
            End If
            Dim Style_ As FontStyle
            Style_ = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                Style_ = Style_ Or FontStyle.Bold
            Else
                Style_ = Style_ And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Style_ = Style_ Or FontStyle.Italic
            Else
                Style_ = Style_ And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Style_ = Style_ Or FontStyle.Underline
            Else
                Style_ = Style_ And Not FontStyle.Underline
            End If
            Dim Name_ As String
            Name_ = ALL_TextBox1.Text
            Dim Size_ As Single
            ' Invalid or non-positive size text ends the pass before any font or brush is created.
            If Not Single.TryParse(ALL_TextBox2.Text, Size_) OrElse Size_ <= 0 Then Exit Sub
            Dim NewFONT As Font
            NewFONT = New Font(Name_, Size_, Style_)
            Dim ForeColor_ As SolidBrush
            ForeColor_ = New SolidBrush(Drawing.Color.FromName(ALL_TextBox3.Text))
            Dim BackColor_ As SolidBrush
            BackColor_ = New SolidBrush(Drawing.Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If ALL_CheckBox2.Checked = False Then
                Dim X_ As Integer
                Dim Y_ As Integer
                X_ = CType(ALL_NumericUpDown1.Value, Integer)
                Y_ = CType(ALL_NumericUpDown2.Value, Integer)
                PadX = Math.Max(0, X_) : PadY = Math.Max(0, Y_)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox5.Text, NewFONT, BackColor_, 0, 0)
                e.Graphics.DrawString(TextBox5.Text, NewFONT, ForeColor_, X_, Y_)
            Else
                Dim Offset1 As Integer = 2
                Dim Offset2 As Integer = 2
                Dim BackColorII As SolidBrush
                BackColorII = New SolidBrush(Drawing.Color.FromName(ALL_TextBox9.Text))
                Dim X_ As Integer
                Dim Y_ As Integer
                X_ = CType(ALL_NumericUpDown3.Value, Integer)
                Y_ = CType(ALL_NumericUpDown4.Value, Integer)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' As in PictureBox10_Paint, the halo covers -X_..X_ on both axes, and Y_ moves the
                ' fore text diagonally.
                Using t As New Font(Name_, Size_, Style_)
                    For x As Integer = (-X_) To X_
                        For y As Integer = (-X_) To X_
                            e.Graphics.DrawString(TextBox5.Text, t, BackColorII, Offset1 + x, Offset2 + y)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox5.Text, t, ForeColor_, Offset1 + Y_, Offset2 + Y_)
                End Using
                BackColorII.Dispose()
                ' The padding matches PictureBox10_Paint, so both boxes grow by the same amount
                ' for the same settings.
                PadX = Offset1 + Math.Max(0, Math.Max(X_, Y_))
                PadY = Offset2 + Math.Max(0, Math.Max(X_, Y_))
            End If

            Dim objFont As New Font(Name_, Size_, Style_)

            Dim bmp As New Bitmap(580, 580)

            Dim sfmt As New StringFormat
            Dim PictureBox11_IMG_Width As Integer = 580 '把超過此範圍寬度的文字自動換行至下一行
            Dim myGraphics As Graphics
            myGraphics = Graphics.FromImage(bmp)
            myGraphics.DrawString(TextBox5.Text, objFont, Brushes.Black, 0, 0, sfmt)
            Dim myDrawSize As SizeF = myGraphics.MeasureString(TextBox5.Text, objFont, PictureBox11_IMG_Width, sfmt)
            myGraphics.Dispose()
            bmp.Dispose()
            sfmt.Dispose()
            objFont.Dispose()
            NewFONT.Dispose()
            ForeColor_.Dispose()
            BackColor_.Dispose()
            ' Setting the size here also sets the width PictureBox10_Paint subtracts when it
            ' places PictureBox10 to the left.
            PictureBox11.Width = myDrawSize.Width + 3 + PadX
            PictureBox11.Height = myDrawSize.Height + 3 + PadY
            PictureBox11.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox11.Paint" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches to the first tab and flashes GroupBox21 pink twice, with a one second pause before
    ''' each step, about four seconds in all.
    ''' </summary>
    Private Sub Pic10a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            TabControl1.SelectedIndex = 0
            Threading.Thread.Sleep(1000)
            ' The sleeps block the message loop, so each Refresh forces the change to paint at
            ' once instead of all at the end.
            Me.Refresh()
            GroupBox21.BackColor = Color.LightPink
            GroupBox21.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox21.BackColor = SystemColors.Control
            GroupBox21.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox21.BackColor = Color.LightPink
            GroupBox21.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox21.BackColor = SystemColors.Control
            GroupBox21.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic10a_Click" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left press stores where inside the box it was grabbed, for use by MouseMove. A right press
    ''' builds the context menu.
    ''' </summary>
    Private Sub PictureBox10_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox10.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox10_NewSize = New Size(e.X, e.Y)
            End If
            ' Clearing before adding keeps Pic10a from being listed twice. Any press other than a
            ' right one leaves the shared menu empty.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic10a})
                PictureBox10.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox10.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox10_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        PictureBox10.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                ' Subtracting the grab offset keeps the grabbed point under the cursor. A grab at
                ' (10,5) with the cursor at client (200,100) puts the box at (190,95).
                CType(sender, PictureBox).Location = Me.PointToClient(MousePosition) - PictureBox10_NewSize
                ' The stored position is refreshed on every move while the left button is held.
                Pic10X = PictureBox10.Location.X
                Pic10Y = PictureBox10.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox10.MouseMove" & vbCrLf & "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Like PictureBox10_MouseDown, but no menu items are added, so ContextMenuStrip1 is left empty
    ''' after any press on this box.
    ''' </summary>
    Private Sub PictureBox11_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox11.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox11_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox11.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
        PictureBox11.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                ' Same drag rule as PictureBox10: location is the cursor in form client
                ' coordinates minus the grab offset.
                CType(sender, PictureBox).Location = Me.PointToClient(MousePosition) - PictureBox11_NewSize
                Pic11X = PictureBox11.Location.X
                Pic11Y = PictureBox11.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox11.MouseMove" & vbCrLf & "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Ticked shows the outline controls (ALL_NumericUpDown3/4 and Button65). Unticked shows the
    ''' shadow controls (ALL_NumericUpDown1/2 and Button26). These match the two branches the Paint
    ''' handlers choose on the same box.
    ''' </summary>
    Private Sub ALL_CheckBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ALL_CheckBox2.MouseClick
        Try
            If ALL_CheckBox2.Checked = True Then
                ALL_NumericUpDown3.Visible = True
                ALL_NumericUpDown4.Visible = True
                ALL_NumericUpDown1.Visible = False
                ALL_NumericUpDown2.Visible = False
                Button65.Visible = True
                Button26.Visible = False
            Else
                ALL_NumericUpDown1.Visible = True
                ALL_NumericUpDown2.Visible = True
                ALL_NumericUpDown3.Visible = False
                ALL_NumericUpDown4.Visible = False
                Button26.Visible = True
                Button65.Visible = False
            End If
            ' Each box repaints in the newly chosen mode.
            PictureBox10.Invalidate()
            PictureBox11.Invalidate()
            PictureBox12.Invalidate()
            PictureBox13.Invalidate()
            PictureBox14.Invalidate()
            PictureBox15.Invalidate()
            PictureBox16.Invalidate()
            PictureBox17.Invalidate()
            PictureBox20.Invalidate()
            PictureBox21.Invalidate()
            PictureBox22.Invalidate()
            PictureBox23.Invalidate()
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
            PictureBox30.Invalidate()
            PictureBox31.Invalidate()
            PictureBox32.Invalidate()
            PictureBox34.Invalidate()
            PictureBox35.Invalidate()
            PictureBox37.Invalidate()
            PictureBox38.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles ALL_CheckBox2.MouseClick" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a font dialog seeded from the shared settings and writes the user's choice back into
    ''' them. It then clears the boxes' images and draws every caption onto PictureBox10.
    ''' </summary>
    Private Sub Button27_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button27.MouseClick
        Try
            Dim Style_ As FontStyle
            Style_ = FontStyle.Regular
            Dim Name_ As String
            Name_ = ALL_TextBox1.Text
            Dim Size_ As Single
            ' Non-numeric size text throws here, before the dialog opens, so the catch below
            ' reports it and nothing changes.
            Size_ = Convert.ToSingle(ALL_TextBox2.Text)
            Dim Color_ As String
            Color_ = ALL_TextBox3.Text
            If ALL_TextBox4.Text = "True" Then
                Style_ = Style_ Or FontStyle.Bold
            Else
                Style_ = Style_ And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                Style_ = Style_ Or FontStyle.Italic
            Else
                Style_ = Style_ And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                Style_ = Style_ Or FontStyle.Underline
            Else
                Style_ = Style_ And Not FontStyle.Underline
            End If

            Dim NewFONT As Font
            NewFONT = New Font(Name_, Size_, Style_)
            Dim fd As New FontDialog
            fd.Font = NewFONT
            fd.Color = Drawing.Color.FromName(Color_)
            fd.ShowColor = True
            ' Cancelling returns with all settings as they were.
            If fd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            NewFONT = fd.Font
            ALL_TextBox1.Text = NewFONT.Name
            ' Size.ToString and Single.TryParse in the Paint handlers both use the current
            ' culture, so the stored size parses back.
            ALL_TextBox2.Text = NewFONT.Size.ToString
            ' The three flags are saved as "True" or "False", the exact text the Paint handlers
            ' test for.
            If (NewFONT.Style And FontStyle.Bold) = FontStyle.Bold Then
                ALL_TextBox4.Text = "True"
                Style_ = Style_ Or FontStyle.Bold
            Else
                ALL_TextBox4.Text = "False"
                Style_ = Style_ And Not FontStyle.Bold
            End If
            If (NewFONT.Style And FontStyle.Italic) = FontStyle.Italic Then
                ALL_TextBox5.Text = "True"
                Style_ = Style_ Or FontStyle.Italic
            Else
                ALL_TextBox5.Text = "False"
                Style_ = Style_ And Not FontStyle.Italic
            End If
            If (NewFONT.Style And FontStyle.Underline) = FontStyle.Underline Then
                ALL_TextBox6.Text = "True"
                Style_ = Style_ Or FontStyle.Underline
            Else
                ALL_TextBox6.Text = "False"
                Style_ = Style_ And Not FontStyle.Underline
            End If
            ' Style_ is replaced by the dialog's full style, which also keeps Strikeout.
            ' ALL_TextBox7 receives its enum text, for example "Bold, Italic".
            Style_ = NewFONT.Style
            ALL_TextBox7.Text = Style_.ToString
            ' For a named colour, Name returns text such as "Red", which Color.FromName reads back
            ' in the Paint handlers.
            ALL_TextBox3.Text = fd.Color.Name
            ALL_TextBox3.BackColor = fd.Color
            ' Clearing Image leaves only what each Paint handler draws.
            PictureBox10.Image = Nothing
            PictureBox11.Image = Nothing
            PictureBox12.Image = Nothing
            PictureBox13.Image = Nothing
            PictureBox14.Image = Nothing
            PictureBox15.Image = Nothing
            PictureBox16.Image = Nothing
            PictureBox17.Image = Nothing
            PictureBox20.Image = Nothing
            PictureBox21.Image = Nothing
            PictureBox22.Image = Nothing
            PictureBox23.Image = Nothing
            PictureBox30.Image = Nothing
            PictureBox31.Image = Nothing
            PictureBox32.Image = Nothing
            PictureBox34.Image = Nothing
            PictureBox35.Image = Nothing
            PictureBox37.Image = Nothing
            PictureBox38.Image = Nothing
            Dim Name_XX As String
            Name_XX = ALL_TextBox1.Text
            Dim Size_XX As Single
            Size_XX = Convert.ToSingle(ALL_TextBox2.Text)
            Dim NewFONT_XX As Font
            NewFONT_XX = New Font(Name_XX, Size_XX, Style_)
            Dim ForeColor_XX As SolidBrush
            ForeColor_XX = New SolidBrush(Drawing.Color.FromName(ALL_TextBox3.Text))
            Dim BackColor_XX As SolidBrush
            BackColor_XX = New SolidBrush(Drawing.Color.FromName(ALL_TextBox8.Text))
            Dim X_XX As Integer
            Dim Y_XX As Integer
            ' This always uses the shadow offsets from ALL_NumericUpDown1/2 and back colour at the
            ' origin, whatever ALL_CheckBox2 is set to.
            X_XX = CType(ALL_NumericUpDown1.Value, Integer)
            Y_XX = CType(ALL_NumericUpDown2.Value, Integer)
            Dim g_XX As Graphics
            ' Text drawn through CreateGraphics is not kept by the control. The next PictureBox10
            ' Paint draws over it, and every caption below is stacked at the same origin.
            g_XX = PictureBox10.CreateGraphics
            g_XX.DrawString(TextBox100.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox100.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)


            g_XX.DrawString(TextBox102.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox102.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox104.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox104.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox106.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox106.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox110.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox110.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)

            g_XX.DrawString(TextBox112.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox112.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox114.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox114.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox116.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox116.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(MyT_TextBox2.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(MyT_TextBox2.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox122.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox122.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox33.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox33.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox5.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox5.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox6.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox6.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox7.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox7.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox8.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox8.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox10.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox10.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox4.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox4.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox11.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox11.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox123.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox123.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox27.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox27.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            g_XX.DrawString(TextBox26.Text, NewFONT_XX, BackColor_XX, 0, 0)
            g_XX.DrawString(TextBox26.Text, NewFONT_XX, ForeColor_XX, X_XX, Y_XX)
            ' The graphics, font and brushes made for this pass are released here.
            g_XX.Dispose()
            NewFONT_XX.Dispose()
            ForeColor_XX.Dispose()
            BackColor_XX.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles Button27.MouseClick" & vbCrLf & "Error:" + ex.Message)
        End Try
    End Sub
End Class
