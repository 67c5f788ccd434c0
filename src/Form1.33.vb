Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub PictureBox24_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox24.Paint
        'Display a valid Remark and then Code Remarks on Previous Control Group Code to Picture Box 24 and 25. New Code to Picture Box 24 and 25
        If Rem_CheckBox1.Checked Then
            'Draw Up Remark Text that is straight usinging Graphics
            Try
                'Save Picture Box 24 Location
                Pic24X = PictureBox24.Location.X
                ' Box 25 is placed 3 pixels right of box 24's right edge. PictureBox25_Paint does
                ' the reverse, so this gap must stay the same in both handlers or the boxes will
                ' creep apart.
                Pic24Y = PictureBox24.Location.Y
                'Draw Picture Box 25 To the right of Picture Box 24
                PictureBox25.Location = New Point(Pic24X + PictureBox24.Width + 3, Pic24Y)
                'Textbox Sound Font
                Dim FStyle As System.Drawing.FontStyle = FontStyle.Regular
                ' Only the exact text "True" sets a style. Any other text, including empty, clears
                ' it. Button56 writes these boxes as "True" or "False".
                If Rem_TextBox4.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Bold
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Italic
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Underline
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Underline
                End If
                'Textbox Sound Font
                Dim dFName As String = Rem_TextBox1.Text                                '"Font Name"
                ' Empty or non-numeric text leaves the caption undrawn.
                Dim dFSize As Single                                                    '12
                If Not Single.TryParse(Rem_TextBox2.Text, dFSize) OrElse dFSize <= 0 Then Exit Sub
                Dim f As New Font(dFName, dFSize, FStyle)
                'Textbox FColor
                Dim FColor As New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                ' Color.FromName needs a known colour name or the text Color.Name gives. Button55
                ' maps some dialog colours to names for this.
                Dim BColor As New SolidBrush(Color.FromName(Rem_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                'Do not Draw the Outside Text Border for Dipict Note Page
                If Rem_CheckBox2.Checked = False Then
                    'Text Down from the top left corner of the picture box
                    Dim dX As Integer = CInt(Rem_NumericUpDown1.Value)
                    Dim dY As Integer = CInt(Rem_NumericUpDown2.Value)
                    PadX = Math.Max(0, dX) : PadY = Math.Max(0, dY)
                    'Display followed by Remarks
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    ' The background brush is drawn first at 0,0 and the text colour is then drawn
                    ' at the offset, so the text sits on top of its own offset copy. Swapping
                    ' these two lines hides the text behind the background copy.
                    e.Graphics.DrawString(TextBox118.Text, f, BColor, 0, 0)
                    e.Graphics.DrawString(TextBox118.Text, f, FColor, dX, dY)
                Else
                    'Draw Outside Boarder Using FColor
                    Dim dX1 As Integer = 2
                    Dim dY1 As Integer = 2
                    Dim Bo1Color As New SolidBrush(Color.FromName(Rem_TextBox9.Text))
                    Dim dX2 As Integer = CInt(Rem_NumericUpDown3.Value)
                    Dim dY2 As Integer = CInt(Rem_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    'Display Border then followed by Text on Top        'Shift the Text FColor to make the border
                    Using f1 = New Font(dFName, dFSize, FStyle)
                        ' Stamps the text once for every offset in a square around (2,2), giving
                        ' (2*n+1)^2 draws. For example, n = 2 gives 25 draws and an outline 2
                        ' pixels wide. A large value makes each paint much slower.
                        For iX As Integer = -dX2 To dX2                     'Make Border Number of Pixels Wide
                            For iY As Integer = -dX2 To dX2
                                e.Graphics.DrawString(TextBox118.Text, f1, Bo1Color, dX1 + iX, dY1 + iY)
                            Next iY
                        Next iX
                        ' Drawn last so it lands over the outline. Its shift uses
                        ' Rem_NumericUpDown4 on both axes, so 3 puts the text at (5,5).
                        e.Graphics.DrawString(TextBox118.Text, f1, FColor, dX1 + dY2, dY1 + dY2)    'Make a Shadow
                    End Using
                    Bo1Color.Dispose()
                    PadX = dX1 + Math.Max(0, Math.Max(dX2, dY2))
                    PadY = dY1 + Math.Max(0, Math.Max(dX2, dY2))
                End If
                'Arrange and Size Picture Box 24
                Dim drFont As New Font(dFName, dFSize, FStyle)
                ' Measuring uses the drawing font's name, size and style, wrapped at 580
                ' pixels. Text wider than that wraps and grows the height instead of the width.
                Dim bmp As New Bitmap(580, 580)
                Dim sf As New StringFormat
                Dim boxWidth As Integer = 580
                'set up the graphic
                Dim g2 As Graphics = Graphics.FromImage(bmp)
                'and put some text on it
                g2.DrawString(TextBox118.Text, drFont, Brushes.Black, 0, 0, sf)
                'measure the space taken by the text
                Dim sz As SizeF
                sz = g2.MeasureString(TextBox118.Text, drFont, boxWidth, sf)
                'and change the size of the pic box
                PictureBox24.Width = CInt(sz.Width + 3 + PadX)
                PictureBox24.Height = CInt(sz.Height + 3 + PadY)
                ' Keeps this box above the other controls it may now overlap after the resize.
                PictureBox24.BringToFront()
                g2.Dispose()
                bmp.Dispose()
                sf.Dispose()
                drFont.Dispose()
                f.Dispose()
                FColor.Dispose()
                BColor.Dispose()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox24.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox25_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox25.Paint
        'Display a valid Remark and then Code Remarks on Previous Control Group Code to Picture Box 24 and 25. New Code to Picture Box 24 and 25
        If Rem_CheckBox1.Checked Then
            Try
                'Save Picture Box 25 Location
                Pic25X = PictureBox25.Location.X
                ' Mirror of PictureBox24_Paint. Here box 25 is the anchor, and box 24 is moved so
                ' its right edge ends 3 pixels left of box 25.
                Pic25Y = PictureBox25.Location.Y
                'Arrange Picture Box 24 To the left of Picture Box 25
                PictureBox24.Location = New Point(Pic25X - PictureBox24.Width - 3, Pic25Y)
                'Textbox Sound Font
                Dim FStyle As System.Drawing.FontStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Bold
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Bold
                End If
                If Rem_TextBox5.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Italic
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Italic
                End If
                If Rem_TextBox6.Text = "True" Then
                    FStyle = FStyle Or Drawing.FontStyle.Underline
                Else
                    FStyle = FStyle And Not Drawing.FontStyle.Underline
                End If
                'Textbox Sound Font
                Dim dFName As String = Rem_TextBox1.Text                                '"Font Name"
                Dim dFSize As Single              '12
                If Not Single.TryParse(Rem_TextBox2.Text, dFSize) OrElse dFSize <= 0 Then Exit Sub
                Dim f As New Font(dFName, dFSize, FStyle)
                'Textbox FColor
                Dim FColor As New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                Dim BColor As New SolidBrush(Color.FromName(Rem_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                'Do not Draw the Outside Text Border for Dipict Note Page
                If Rem_CheckBox2.Checked = False Then
                    'Text Down from the top left corner of the picture box
                    Dim dX As Integer = CInt(Rem_NumericUpDown1.Value)
                    Dim dY As Integer = CInt(Rem_NumericUpDown2.Value)
                    PadX = Math.Max(0, dX) : PadY = Math.Max(0, dY)
                    'Display followed by Remarks
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(TextBox15.Text, f, BColor, 0, 0)
                    e.Graphics.DrawString(TextBox15.Text, f, FColor, dX, dY)
                Else
                    'Display Boarder using FColor
                    Dim dX1 As Integer = 2
                    Dim dY1 As Integer = 2
                    Dim Bo1Color As New SolidBrush(Color.FromName(Rem_TextBox9.Text))
                    Dim dX2 As Integer = CInt(Rem_NumericUpDown3.Value)
                    Dim dY2 As Integer = CInt(Rem_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                    'Display Border then followed by Text on Top        'Shift the Text FColor to make the border
                    Using f1 = New Font(dFName, dFSize, FStyle)
                        For iX As Integer = -dX2 To dX2                     'Make Border Number of Pixels Wide
                            For iY As Integer = -dX2 To dX2
                                e.Graphics.DrawString(TextBox15.Text, f1, Bo1Color, dX1 + iX, dY1 + iY)
                            Next iY
                        Next iX
                        e.Graphics.DrawString(TextBox15.Text, f1, FColor, dX1 + dY2, dY1 + dY2)    'Make a Shadow
                    End Using
                    Bo1Color.Dispose()
                    PadX = dX1 + Math.Max(0, Math.Max(dX2, dY2))
                    PadY = dY1 + Math.Max(0, Math.Max(dX2, dY2))
                End If
                'Arrange and Size Picture Box 25
                Dim drFont As New Font(dFName, dFSize, FStyle)
                Dim bmp As New Bitmap(580, 580)
                Dim sf As New StringFormat
                Dim boxWidth As Integer = 580
                'set up the graphic
                Dim g2 As Graphics = Graphics.FromImage(bmp)
                'and put some text on it
                g2.DrawString(TextBox15.Text, drFont, Brushes.Black, 0, 0, sf)
                'measure the space taken by the text
                Dim sz As SizeF
                sz = g2.MeasureString(TextBox15.Text, drFont, boxWidth, sf)
                'and change the size of the pic box
                PictureBox25.Width = CInt(sz.Width + 10 + PadX)
                PictureBox25.Height = CInt(sz.Height + 3 + PadY)
                PictureBox25.BringToFront()
                g2.Dispose()
                bmp.Dispose()
                sf.Dispose()
                drFont.Dispose()
                f.Dispose()
                FColor.Dispose()
                BColor.Dispose()
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox25.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub Pic24a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            'Select Tab Form Data                                                       'Flash Form Data Group
            TabControl1.SelectedIndex = 0                                               'Highlight Form Data Group
            ' Sleep blocks the UI thread, so no queued paints run meanwhile. Each Refresh forces a
            ' synchronous redraw so the colour change shows before the next pause. The form stays
            ' unresponsive for about 4 seconds.
            System.Threading.Thread.Sleep(1000)
            Me.Refresh()
            ' Two pink flashes, each followed by a restore. The last step always leaves the group
            ' box at the system control colour.
            GroupBox15.BackColor = Color.LightPink
            GroupBox15.Refresh()                                                        'Force Drawing
            System.Threading.Thread.Sleep(1000)
            GroupBox15.BackColor = System.Drawing.SystemColors.Control
            GroupBox15.Refresh()                                                        'Force Highlight Drawing
            System.Threading.Thread.Sleep(1000)
            GroupBox15.BackColor = Color.LightPink
            GroupBox15.Refresh()                                                        'Force Drawing
            System.Threading.Thread.Sleep(1000)
            GroupBox15.BackColor = System.Drawing.SystemColors.Control
            GroupBox15.Refresh()                                                        'Force UnHighlight Drawing

        Catch ex As Exception
            MessageBox.Show("Private Sub Pic28a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox24.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox24_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic24a})
                PictureBox24.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox24.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox24_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox24.MouseMove
        ' Dragging only follows the left button. The new location is the cursor in form client
        ' coordinates minus the offset size, which matches the box's own coordinates only while
        ' its parent is the form.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox24_NewSize
                'Save Picture Box 24 Location
                Pic24X = PictureBox24.Location.X
                Pic24Y = PictureBox24.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox24.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox25.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox25_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic25a})
                PictureBox25.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox25.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox25_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox25.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox25_NewSize
                'Save Picture Box 25 Location
                Pic25X = PictureBox25.Location.X
                Pic25Y = PictureBox25.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox25.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub Button56_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button56.MouseClick
        'Button Press Code                                  'Use Font Dialogue Editor  25 And 26
        Try
            'Textbox Sound Font
            Dim FStyle As System.Drawing.FontStyle = FontStyle.Regular
            'Textbox Sound Font
            Dim dFN As String = Rem_TextBox1.Text                                '"Font Name"
            ' The current caption settings seed the dialog, so Cancel returns with nothing
            ' changed.
            Dim dFS As Single = Convert.ToSingle(Rem_TextBox2.Text)              '12
            Dim dFC As String = Rem_TextBox3.Text                                'ForeColor
            If Rem_TextBox4.Text = "True" Then FStyle = FStyle Or Drawing.FontStyle.Bold Else FStyle = FStyle And Not Drawing.FontStyle.Bold
            If Rem_TextBox5.Text = "True" Then FStyle = FStyle Or Drawing.FontStyle.Italic Else FStyle = FStyle And Not Drawing.FontStyle.Italic
            If Rem_TextBox6.Text = "True" Then FStyle = FStyle Or Drawing.FontStyle.Underline Else FStyle = FStyle And Not Drawing.FontStyle.Underline
            Dim Fnt As New Font(dFN, dFS, FStyle)
            Dim FD As New FontDialog
            ' ShowColor lets the dialog return a text colour along with the font.
            FD.Font = Fnt                                               'Setup the FontDialog with the current Font
            FD.Color = Color.FromName(dFC)                              'Setup Color
            FD.ShowColor = True                                         'Setup Display will show Colors
            If FD.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                ' Cancel leaves every text box and both pictures untouched.
                FD.Dispose()
                Fnt.Dispose()
                Exit Sub
            End If
            Dim FntSeed As Font = Fnt
            'Return Font Selected
            Fnt = FD.Font                                                               'Set font to the font selected              
            'Set-up Text Font
            Rem_TextBox1.Text = Fnt.Name
            ' Size is written back as text and re-read with Convert.ToSingle, so the format must
            ' stay parseable on this machine.
            Rem_TextBox2.Text = Fnt.Size.ToString
            ' Each flag is written as "True" or "False", the exact form the paint handlers test
            ' for.
            If (Fnt.Style And FontStyle.Bold) = FontStyle.Bold Then      'Bold
                Rem_TextBox4.Text = "True"
                FStyle = FStyle Or FontStyle.Bold
            Else
                Rem_TextBox4.Text = "False"
                FStyle = FStyle And Not FontStyle.Bold
            End If
            If (Fnt.Style And FontStyle.Italic) = FontStyle.Italic Then  'Italic
                Rem_TextBox5.Text = "True"
                FStyle = FStyle Or FontStyle.Italic
            Else
                Rem_TextBox5.Text = "False"
                FStyle = FStyle And Not FontStyle.Italic
            End If
            If (Fnt.Style And FontStyle.Underline) = FontStyle.Underline Then 'Underline
                Rem_TextBox6.Text = "True"
                FStyle = FStyle Or FontStyle.Underline
            Else
                Rem_TextBox6.Text = "False"
                FStyle = FStyle And Not FontStyle.Underline
            End If
            'Textbox Sound Font Add Style
            FStyle = Fnt.Style
            ' The full dialog style is used here, so any style beyond bold, italic and underline
            ' also appears in this text.
            Rem_TextBox7.Text = FStyle.ToString()
            'Setup Font Color and Backcolor For DipictBackColor
            Rem_TextBox3.Text = FD.Color.Name
            Rem_TextBox3.BackColor = FD.Color
            'Redraw Picture Box 24 & 25 Add using Graphic
            PictureBox24.Image = Nothing
            PictureBox25.Image = Nothing
            'Redraw the New Font Color Add Using Graphic
            dFN = Rem_TextBox1.Text                                                                         '"Font Name"
            dFS = Convert.ToSingle(Rem_TextBox2.Text)                                                       '12
            Dim f1 As New Font(dFN, dFS, FStyle)                                                            'Way To Setup Font
            Dim FC As New SolidBrush(Color.FromName(Rem_TextBox3.Text))
            Dim BC As New SolidBrush(Color.FromName(Rem_TextBox8.Text))
            Dim dX1 As Integer = CInt(Rem_NumericUpDown1.Value)                                             'Location place where Text Should Start
            Dim dY1 As Integer = CInt(Rem_NumericUpDown2.Value)
            ' CreateGraphics drawing is not kept. The next Paint of the box replaces it with the
            ' normal caption drawing.
            Dim g1 As Graphics = PictureBox24.CreateGraphics()                                              'Draw the Text 
            g1.DrawString(TextBox118.Text, f1, BC, 0, 0)
            g1.DrawString(TextBox118.Text, f1, FC, dX1, dY1)
            g1.Dispose()
            Dim g2 As Graphics = PictureBox25.CreateGraphics()
            g2.DrawString(TextBox15.Text, f1, BC, 0, 0)
            g2.DrawString(TextBox15.Text, f1, FC, dX1, dY1)
            g2.Dispose()
            f1.Dispose()
            FC.Dispose()
            BC.Dispose()
            If FntSeed IsNot Fnt Then FntSeed.Dispose()
            Fnt.Dispose()
            FD.Dispose()
            'Finish
        Catch ex As Exception
            MessageBox.Show("Handles Button56.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button55_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button55.MouseClick
        'Select Backcolor
        Try
            ' The result is checked so a cancelled dialog keeps the previous background name and
            ' colour.
            Dim result = ColorDialog1.ShowDialog()                                          'Button Press Code
            If result = Windows.Forms.DialogResult.OK Then
                'ColorDialog1
                Rem_TextBox8.BackColor = ColorDialog1.Color                        'Set NooDipict.Backcolor
                ' A dialog colour that is not a known colour has a hex text name. Listed values
                ' are swapped for a colour name, and any other value keeps its hex text.
                Rem_TextBox8.Text = ColorDialog1.Color.Name
                If Rem_TextBox8.Text = "ffff8080" Then Rem_TextBox8.Text = "Orange"
                If Rem_TextBox8.Text = "ff804040" Then Rem_TextBox8.Text = "SaddleBrown"
                If Rem_TextBox8.Text = "ff400000" Then Rem_TextBox8.Text = "Brown"
                If Rem_TextBox8.Text = "ffffff80" Then Rem_TextBox8.Text = "Yellow"
                If Rem_TextBox8.Text = "ffff8040" Then Rem_TextBox8.Text = "Orange"
                If Rem_TextBox8.Text = "ffff8000" Then Rem_TextBox8.Text = "OrangeRed"
                If Rem_TextBox8.Text = "ff804000" Then Rem_TextBox8.Text = "Brown"
                If Rem_TextBox8.Text = "ff80ff80" Then Rem_TextBox8.Text = "Lime"
                If Rem_TextBox8.Text = "ff80ff00" Then Rem_TextBox8.Text = "LightGreen"
                If Rem_TextBox8.Text = "ff004000" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff808040" Then Rem_TextBox8.Text = "Gray"
                If Rem_TextBox8.Text = "ff00ff80" Then Rem_TextBox8.Text = "MediumSpringGreen"
                If Rem_TextBox8.Text = "ff00ff40" Then Rem_TextBox8.Text = "Lime"
                If Rem_TextBox8.Text = "ff008040" Then Rem_TextBox8.Text = "Teal"
                If Rem_TextBox8.Text = "ff004040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff80ffff" Then Rem_TextBox8.Text = "Skyblue"
                If Rem_TextBox8.Text = "ff004080" Then Rem_TextBox8.Text = "Navy"
                If Rem_TextBox8.Text = "ff408080" Then Rem_TextBox8.Text = "DarkOliveGreen"
                If Rem_TextBox8.Text = "ff0080ff" Then Rem_TextBox8.Text = "Blue"
                If Rem_TextBox8.Text = "ff0080c0" Then Rem_TextBox8.Text = "DeepSkyBlue"
                If Rem_TextBox8.Text = "ff8080ff" Then Rem_TextBox8.Text = "RoyalBlue"
                If Rem_TextBox8.Text = "ff000000" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ff000040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ffff80c0" Then Rem_TextBox8.Text = "Pink"
                If Rem_TextBox8.Text = "ff8080c0" Then Rem_TextBox8.Text = "MediumBlue"
                If Rem_TextBox8.Text = "ff800040" Then Rem_TextBox8.Text = "Maroon"
                If Rem_TextBox8.Text = "ff400040" Then Rem_TextBox8.Text = "Black"
                ' Both this line and the one above test the same value; the second changes nothing
                ' once the first has run.
                If Rem_TextBox8.Text = "ff400040" Then Rem_TextBox8.Text = "Black"
                If Rem_TextBox8.Text = "ffff80ff" Then Rem_TextBox8.Text = "Pink"
                If Rem_TextBox8.Text = "ffff0080" Then Rem_TextBox8.Text = "Red"
                If Rem_TextBox8.Text = "ff8000ff" Then Rem_TextBox8.Text = "Purple"
                If Rem_TextBox8.Text = "ff400080" Then Rem_TextBox8.Text = "Purple"
            End If
            'Draw Dipict.BackColor
            PictureBox24.Invalidate()
            PictureBox25.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button55.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
