' Implements Form1's handlers for the remarks overlay, the rig and antenna caption boxes, and the
' draggable "R" marker. Clicks on Button71, Rem_CheckBox1 and Rem_CheckBox2 change remark colour,
' visibility and which numeric controls show. Value and text changes only invalidate PictureBox24,
' PictureBox25 or PictureBox1 so they repaint. The PictureBox26 and PictureBox27 paint handlers
' draw a styled caption from the Rig_ controls, then resize their own box to fit it.
' PictureBox51's mouse handlers and Paint share the form fields Pic51X, Pic51Y and
' PictureBox51_NewSize to drag the marker and keep it inside PictureBox1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form1 Variable declarations & Constants"
#End Region

#Region "Rem_TextBox9 Change Color"
    Private Sub Button71_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button71.MouseClick
        Try
            ' A cancelled dialog leaves Rem_TextBox9 unchanged, but both preview boxes are still
            ' invalidated after the If block.
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            If result = DialogResult.OK Then
                Rem_TextBox9.BackColor = ColorDialog1.Color
                ' Color.Name gives either a known colour name or the colour's ARGB value as
                ' lowercase hex digits. The If lines below replace some of those hex strings with
                ' a known colour name. Any value not listed stays as hex text.
                Rem_TextBox9.Text = ColorDialog1.Color.Name
                If Rem_TextBox9.Text = "ffff8080" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ff804040" Then Rem_TextBox9.Text = "SaddleBrown"
                If Rem_TextBox9.Text = "ff400000" Then Rem_TextBox9.Text = "Brown"
                If Rem_TextBox9.Text = "ffffff80" Then Rem_TextBox9.Text = "Yellow"
                If Rem_TextBox9.Text = "ffff8040" Then Rem_TextBox9.Text = "Orange"
                If Rem_TextBox9.Text = "ffff8000" Then Rem_TextBox9.Text = "OrangeRed"
                If Rem_TextBox9.Text = "ff804000" Then Rem_TextBox9.Text = "Brown"
                If Rem_TextBox9.Text = "ff80ff80" Then Rem_TextBox9.Text = "Lime"
                If Rem_TextBox9.Text = "ff80ff00" Then Rem_TextBox9.Text = "LightGreen"
                If Rem_TextBox9.Text = "ff004000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff808040" Then Rem_TextBox9.Text = "Gray"
                If Rem_TextBox9.Text = "ff00ff80" Then Rem_TextBox9.Text = "MediumSpringGreen"
                If Rem_TextBox9.Text = "ff00ff40" Then Rem_TextBox9.Text = "Lime"
                If Rem_TextBox9.Text = "ff008040" Then Rem_TextBox9.Text = "Teal"
                If Rem_TextBox9.Text = "ff004040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff80ffff" Then Rem_TextBox9.Text = "Skyblue"
                If Rem_TextBox9.Text = "ff004080" Then Rem_TextBox9.Text = "Navy"
                If Rem_TextBox9.Text = "ff408080" Then Rem_TextBox9.Text = "DarkOliveGreen"
                If Rem_TextBox9.Text = "ff0080ff" Then Rem_TextBox9.Text = "Blue"
                If Rem_TextBox9.Text = "ff0080c0" Then Rem_TextBox9.Text = "DeepSkyBlue"
                If Rem_TextBox9.Text = "ff8080ff" Then Rem_TextBox9.Text = "RoyalBlue"
                If Rem_TextBox9.Text = "ff000000" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff000040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ffff80c0" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ff8080c0" Then Rem_TextBox9.Text = "MediumBlue"
                If Rem_TextBox9.Text = "ff800040" Then Rem_TextBox9.Text = "Maroon"
                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ff400040" Then Rem_TextBox9.Text = "Black"
                If Rem_TextBox9.Text = "ffff80ff" Then Rem_TextBox9.Text = "Pink"
                If Rem_TextBox9.Text = "ffff0080" Then Rem_TextBox9.Text = "Red"
                If Rem_TextBox9.Text = "ff8000ff" Then Rem_TextBox9.Text = "Purple"
                If Rem_TextBox9.Text = "ff400080" Then Rem_TextBox9.Text = "Purple"
            End If
            ' The invalidations sit outside the If, so the previews repaint whether or not a
            ' colour was chosen.
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button71.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Rem_CheckBox1"

    Private Sub Rem_CheckBox1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Rem_CheckBox1.MouseClick
        Try
            Dim remStatus As String
            remStatus = Rem_CheckBox1.Checked
            If remStatus = "" Then Rem_CheckBox1.Checked = True
            ' Empty remark fields get default text before the overlay is shown, so turning it on
            ' never shows blank remarks.
            If TextBox118.Text = "" Then TextBox118.Text = "Remarks"
            If TextBox15.Text = "" Then TextBox15.Text = "Arigatou   TNX  FB  QSO"
            ' The Checked state, which WinForms has already toggled by the time MouseClick fires,
            ' sets the caption ("ON" in red or "OFF" in black). It also shows or hides
            ' PictureBox24 and PictureBox25 together.
            If Rem_CheckBox1.Checked = True Then
                Rem_CheckBox1.Text = "ON"
                Rem_CheckBox1.ForeColor = Color.Red
                PictureBox24.Visible = True
                PictureBox25.Visible = True
            Else
                Rem_CheckBox1.Checked = False
                Rem_CheckBox1.Text = "OFF"
                Rem_CheckBox1.ForeColor = Color.Black
                PictureBox24.Visible = False
                PictureBox25.Visible = False
            End If
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Rem_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "Rem_CheckBox2 CheckChanged"
    Private Sub Rem_CheckBox2_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Rem_CheckBox2.MouseClick
        Try
            ' The two modes are mutually exclusive. Checked shows NumericUpDown3/4 and Button71,
            ' unchecked shows NumericUpDown1/2 and Button55, and each branch hides the other set.
            If Rem_CheckBox2.Checked = True Then
                Rem_NumericUpDown3.Visible = True
                Rem_NumericUpDown4.Visible = True
                Rem_NumericUpDown1.Visible = False
                Rem_NumericUpDown2.Visible = False
                Button71.Visible = True
                Button55.Visible = False
            Else
                Rem_NumericUpDown1.Visible = True
                Rem_NumericUpDown2.Visible = True
                Rem_NumericUpDown3.Visible = False
                Rem_NumericUpDown4.Visible = False
                Button55.Visible = True
                Button71.Visible = False
            End If
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Rem_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "General Event Handler"
    ''' <summary>
    ''' Each NumericUpDown change invalidates both preview boxes, so they repaint on every step of
    ''' the spinner.
    ''' </summary>
    Private Sub Rem_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown1.ValueChanged
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown2.ValueChanged
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub


    Private Sub Rem_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown3.ValueChanged
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    Private Sub Rem_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles Rem_NumericUpDown4.ValueChanged
        PictureBox24.Invalidate()
        PictureBox25.Invalidate()
    End Sub

    ''' <summary>
    ''' PictureBox1 is invalidated on each key release, so the card repaints as the remark is typed.
    ''' </summary>
    Private Sub TextBox118_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox118.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox15_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox15.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox15_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox15.MouseClick
        ' Selecting everything on click lets the next keystroke replace the whole default remark.
        Me.TextBox15.SelectAll()
    End Sub
#End Region

#Region "PictureBox26.Paint"
    Private Sub PictureBox26_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox26.Paint
        ' When Rig_CheckBox1 is unchecked the handler draws nothing and leaves the box size alone.
        If Rig_CheckBox1.Checked = True Then      'User selected to see the Model/Rig/Antenna Text
            Try
                'Reset Initial Locations to current Locations
                Pic51X = PictureBox51.Location.X
                Pic51Y = PictureBox51.Location.Y
                'Create a Font Style based on the three Rig_TextBoxes (Bold, Underline and Italics)
                Dim FS As FontStyle = FontStyle.Regular
                ' Style flags are held as the literal text "True". Any other text, including
                ' empty, clears that flag.
                If Rig_TextBox4.Text = "True" Then
                    FS = FS Or FontStyle.Bold
                Else : FS = FS And Not FontStyle.Bold
                End If

                If Rig_TextBox5.Text = "True" Then
                    FS = FS Or FontStyle.Italic
                Else : FS = FS And Not FontStyle.Italic
                End If

                If Rig_TextBox6.Text = "True" Then
                    FS = FS Or FontStyle.Underline
                Else : FS = FS And Not FontStyle.Underline
                End If

                'Create a font
                Dim Rig_FontName As String = Rig_TextBox1.Text
                ' Empty or non-numeric size text paints nothing until a number is entered
                Dim Rig_FontSize As Single
                ' Leaving early skips all drawing and resizing, so the box keeps its last size
                ' until the size text parses to a positive number.
                If Not Single.TryParse(Rig_TextBox2.Text, Rig_FontSize) OrElse Rig_FontSize <= 0 Then Exit Sub
                Dim Rig_Ant_Font As Font = New Font(Rig_FontName, Rig_FontSize, FS)
                Dim drawBrush As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim drawbrush_shadow As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0

                'To draw the Model/Rig/Antenna Text
                If Rig_CheckBox2.Checked = False Then            'No Shadow 
                    Dim X As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim Y As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    PadX = Math.Max(0, X) : PadY = Math.Max(0, Y)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' Without outline mode the shadow-coloured copy is drawn at the origin and the
                    ' main text at (X, Y). The offset between them forms the drop shadow. For
                    ' example, X=3 and Y=2 put the text 3 right and 2 down from its shadow, giving
                    ' PadX=3 and PadY=2. Negative values give a pad of 0.
                    e.Graphics.DrawString(TextBox114.Text, Rig_Ant_Font, drawbrush_shadow, 0, 0)           'Draw Shadow

                    e.Graphics.DrawString(TextBox114.Text, Rig_Ant_Font, drawBrush, X, Y)           'Draw the Text
                Else            'Shadow
                    ' Outline mode ignores Rig_NumericUpDown1/2 and starts from a fixed (2, 2)
                    ' origin.
                    Dim X As Integer = 2                                            '2 Pixels from the image left    
                    Dim Y As Integer = 2                                            '2 Pixels from the image top 
                    Dim drawbrush_shadowtext As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox9.Text))
                    Dim Xs As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)        'Shadow size x
                    Dim Ys As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)        'Shadow size y

                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Rig_Ant_Font_Shadow As Font = New Font(Rig_FontName, Rig_FontSize, FS)
                        ' Drawing the text once at every offset in a square around (X, Y) builds a
                        ' solid outline. Xs=2 gives 5×5=25 draws at offsets -2 to +2. Xs=0 gives a
                        ' single draw. A negative Xs makes the range run backwards, so the loop
                        ' does not execute.
                        For i As Integer = -Xs To Xs
                            For j As Integer = -Xs To Xs
                                e.Graphics.DrawString(TextBox114.Text, Rig_Ant_Font_Shadow, drawbrush_shadowtext, X + i, Y + j)           'Draw Shadow
                            Next
                        Next
                        ' The main text is offset by Ys on both axes, on top of the outline.
                        e.Graphics.DrawString(TextBox114.Text, Rig_Ant_Font_Shadow, drawBrush, X + Ys, Y + Ys)           'Draw the Text
                    End Using
                    drawbrush_shadowtext.Dispose()
                    ' The pad covers the origin plus the larger of the two sizes. Xs=2 and Ys=1
                    ' give PadX = PadY = 2+2 = 4.
                    PadX = X + Math.Max(0, Math.Max(Xs, Ys)) : PadY = Y + Math.Max(0, Math.Max(Xs, Ys))
                End If
                'Make the bitmap image
                Dim fnt As New Font(Rig_FontName, Rig_FontSize, FS)
                ' The 580×580 bitmap exists only to supply a Graphics for measuring. The text
                ' drawn on it is never shown.
                Dim bmp As New Bitmap(580, 580)
                Dim fmt As New StringFormat
                Dim width As Integer = 580
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.DrawString(TextBox114.Text, fnt, Brushes.Black, 0, 0, fmt)
                ' Measured with the styled font and a 580 pixel wrap width, so longer captions wrap
                ' before the box is sized
                Dim size As SizeF = g.MeasureString(TextBox114.Text, fnt, width, fmt)
                ' The Single sum is implicitly converted to Integer. A width of 120.4 with PadX 4
                ' gives 127.4, so the box becomes 127 pixels wide, with 3 pixels of slack beyond
                ' the measured text.
                PictureBox26.Width = size.Width + 3 + PadX
                PictureBox26.Height = size.Height + 3 + PadY
                ' Bringing the box to the front keeps the caption above other controls on the card
                ' after it is resized.
                PictureBox26.BringToFront()
                ' Fonts, brushes, the measuring Graphics and the bitmap are disposed explicitly
                ' because each paint creates new GDI+ objects. They are not disposed if an
                ' exception jumps to the Catch.
                g.Dispose() : bmp.Dispose() : fnt.Dispose() : fmt.Dispose()
                Rig_Ant_Font.Dispose() : drawBrush.Dispose() : drawbrush_shadow.Dispose()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox26.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
#End Region

#Region "PictureBox27 Paint"
    Private Sub PictureBox27_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox27.Paint
        If Rig_CheckBox1.Checked = True Then      'User selected to see the Model/Rig/Antenna Text
            Try
                'Create a Font Style based on the three Rig_TextBoxes (Bold, Underline and Italics)
                Dim FS As FontStyle = FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    FS = FS Or FontStyle.Bold
                Else : FS = FS And Not FontStyle.Bold
                End If

                If Rig_TextBox5.Text = "True" Then
                    FS = FS Or FontStyle.Italic
                Else : FS = FS And Not FontStyle.Italic
                End If

                If Rig_TextBox6.Text = "True" Then
                    FS = FS Or FontStyle.Underline
                Else : FS = FS And Not FontStyle.Underline
                End If

                'Create a font
                Dim Rig_FontName As String = Rig_TextBox1.Text
                Dim Rig_FontSize As Single
                ' A missing or non-positive size stops the handler before TextBox9 is refreshed
                ' from the rig tabs.
                If Not Single.TryParse(Rig_TextBox2.Text, Rig_FontSize) OrElse Rig_FontSize <= 0 Then Exit Sub
                Dim Rig_Ant_Font As Font = New Font(Rig_FontName, Rig_FontSize, FS)
                Dim drawBrush As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim drawbrush_shadow As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0

                ' The caption comes from the TextBoxRig control matching the selected tab of
                ' TabControl4, copied into TextBox9 on every paint. Tab indexes outside 0 to 9
                ' leave TextBox9 as it was.
                Select Case TabControl4.SelectedIndex()
                    Case 0 : TextBox9.Text = TextBoxRig1.Text
                    Case 1 : TextBox9.Text = TextBoxRig2.Text
                    Case 2 : TextBox9.Text = TextBoxRig3.Text
                    Case 3 : TextBox9.Text = TextBoxRig4.Text
                    Case 4 : TextBox9.Text = TextBoxRig5.Text
                    Case 5 : TextBox9.Text = TextBoxRig6.Text
                    Case 6 : TextBox9.Text = TextBoxRig7.Text
                    Case 7 : TextBox9.Text = TextBoxRig8.Text
                    Case 8 : TextBox9.Text = TextBoxRig9.Text
                    Case 9 : TextBox9.Text = TextBoxRig10.Text
                End Select

                'To draw the Model/Rig/Antenna Text
                If Rig_CheckBox2.Checked = False Then            'No Shadow 
                    Dim X As Integer = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    Dim Y As Integer = Convert.ToInt32(Rig_NumericUpDown2.Value)
                    PadX = Math.Max(0, X) : PadY = Math.Max(0, Y)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The drawing steps match PictureBox26's handler, except that they use
                    ' TextBox9's text.
                    e.Graphics.DrawString(TextBox9.Text, Rig_Ant_Font, drawbrush_shadow, 0, 0)           'Draw Shadow

                    e.Graphics.DrawString(TextBox9.Text, Rig_Ant_Font, drawBrush, X, Y)           'Draw the Text
                Else            'Shadow
                    Dim X As Integer = 2                                            '2 Pixels from the image left    
                    Dim Y As Integer = 2                                            '2 Pixels from the image top 
                    Dim drawbrush_shadowtext As SolidBrush = New SolidBrush(Color.FromName(Rig_TextBox9.Text))
                    Dim Xs As Integer = Convert.ToInt32(Rig_NumericUpDown3.Value)        'Shadow size x
                    Dim Ys As Integer = Convert.ToInt32(Rig_NumericUpDown4.Value)        'Shadow size y

                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    Using Rig_Ant_Font_Shadow As Font = New Font(Rig_FontName, Rig_FontSize, FS)
                        For i As Integer = -Xs To Xs
                            For j As Integer = -Xs To Xs
                                e.Graphics.DrawString(TextBox9.Text, Rig_Ant_Font_Shadow, drawbrush_shadowtext, X + i, Y + j)           'Draw Shadow
                            Next
                        Next
                        e.Graphics.DrawString(TextBox9.Text, Rig_Ant_Font_Shadow, drawBrush, X + Ys, Y + Ys)           'Draw the Text
                    End Using
                    drawbrush_shadowtext.Dispose()
                    PadX = X + Math.Max(0, Math.Max(Xs, Ys)) : PadY = Y + Math.Max(0, Math.Max(Xs, Ys))
                End If
                'Make the bitmap image
                Dim fnt As New Font(Rig_FontName, Rig_FontSize, FS)
                Dim bmp As New Bitmap(580, 580)
                Dim fmt As New StringFormat
                Dim width As Integer = 580
                Dim g As Graphics = Graphics.FromImage(bmp)
                g.DrawString(TextBox9.Text, fnt, Brushes.Black, 0, 0, fmt)
                Dim size As SizeF = g.MeasureString(TextBox9.Text, fnt, width, fmt)
                ' Width slack is 6 pixels here against 3 for PictureBox26, while height slack is 3
                ' in both.
                PictureBox27.Width = size.Width + 6 + PadX
                PictureBox27.Height = size.Height + 3 + PadY
                PictureBox27.BringToFront()
                g.Dispose() : bmp.Dispose() : fnt.Dispose() : fmt.Dispose()
                Rig_Ant_Font.Dispose() : drawBrush.Dispose() : drawbrush_shadow.Dispose()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox27.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
#End Region

#Region "PictureBox51.Paint"

    Private Sub PictureBox51_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox51.Paint
        Try
            'Draw the R by the QSL Card
            Pic51X = PictureBox51.Location.X
            Pic51Y = PictureBox51.Location.Y
            ' Clamping keeps the marker at least 5 pixels inside PictureBox1's right and bottom
            ' edges. With PictureBox1 600 wide, an X of 610 becomes 595.
            If Pic51X > (PictureBox1.Width - 5) Then Pic51X = (PictureBox1.Width - 5)
            If Pic51Y > (PictureBox1.Height - 5) Then Pic51Y = (PictureBox1.Height - 5)

            ' A negative coordinate is replaced by THW_QSL, not by zero.
            If Pic51X < 0 Then Pic51X = THW_QSL
            If Pic51Y < 0 Then Pic51Y = THW_QSL
            ' The clamped position is written back, so a marker dragged out of range snaps back on
            ' its next paint.
            PictureBox51.Location = New Point(Pic51X, Pic51Y)
            Dim FS As FontStyle = FontStyle.Regular
            Dim Rsign_Font As Font = New Font("Arial", 9.75, FS)
            Dim drawBrush As SolidBrush = New SolidBrush(Color.FromName("Red"))
            ' The red "R" is drawn 1 pixel down from the box's top-left corner in 9.75 pt Arial.
            e.Graphics.DrawString("R", Rsign_Font, drawBrush, 0, 1)
            Rsign_Font.Dispose() : drawBrush.Dispose()
            PictureBox51.BringToFront()
            ' Invalidating PictureBox1 makes the card repaint to match the marker's new position.
            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox51.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
#End Region

#Region "Pic51a_Click"

    Private Sub Pic51a_Click(sender As Object, e As System.EventArgs)
        Try
            ' The handler switches to tab 1, then flashes GroupBox46 pink twice. Each change is
            ' followed by a one-second Sleep, so the form is unresponsive for about four seconds.
            TabControl1.SelectedIndex = 1
            Threading.Thread.Sleep(1000)
            ' Refresh forces an immediate repaint. The Sleep calls block the UI thread, so a plain
            ' Invalidate would not be painted until the handler returns.
            Me.Refresh()
            GroupBox46.BackColor = Color.LightPink
            GroupBox46.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox46.BackColor = SystemColors.Control
            GroupBox46.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox46.BackColor = Color.LightPink
            GroupBox46.Refresh()
            Threading.Thread.Sleep(1000)
            GroupBox46.BackColor = SystemColors.Control
            GroupBox46.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic51a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "PictureBox51 Mouse"
    Private Sub PictureBox51_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox51.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The cursor's position inside the marker at a left press is stored as a Size.
                ' MouseMove subtracts it so the grabbed point stays under the cursor.
                PictureBox51_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is cleared on every press. A right press rebuilds it with only the Pic51a
            ' item and attaches it to PictureBox51.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic51a})
                PictureBox51.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox51.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox51_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox51.MouseMove
        ' Moves without the left button held are ignored, so hovering never drags the marker.
        If e.Button <> Windows.Forms.MouseButtons.Left Then Return
        Try
            ' The cursor is converted to form client coordinates and shifted by the grab offset.
            ' If the press was at (4, 6) and the cursor is at (200, 150), the marker moves to
            ' (196, 144).
            CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox51_NewSize
            Pic51X = PictureBox51.Location.X
            Pic51Y = PictureBox51.Location.Y
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox51.MouseMove" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox51_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox51.MouseUp
        ' Releasing records the final drag position in Pic51X and Pic51Y, which PictureBox51's
        ' Paint then clamps.
        Pic51X = PictureBox51.Location.X
        Pic51Y = PictureBox51.Location.Y
        PictureBox51.Location = New Point(Pic51X, Pic51Y)
    End Sub

#End Region

    Private Sub Button57_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button57.MouseClick
        Rig_Ant_FontEdit_SR()
    End Sub

End Class
