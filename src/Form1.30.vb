' Picks colors, redraws preview boxes and renders PictureBox12 as a styled text preview. The two
' color buttons store the picked color in ALL_TextBox8 or ALL_TextBox9 twice: once as BackColor
' and once as a color name in Text. PictureBox12_Paint later rebuilds brushes from that Text with
' Color.FromName. The button, spinner and text-box handlers only invalidate picture boxes, so the
' drawing happens afterwards in Paint handlers that read the current control values.
' PictureBox12_Paint draws TextBox102.Text with a shadow or an outline, then sizes the box to the
' measured text plus the effect's offset and may move PictureBox13 beside it.
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the back color that PictureBox12_Paint uses for the shadow pass, stored as text in
    ''' ALL_TextBox8.
    ''' </summary>
    Private Sub Button26_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button26.MouseClick
        Try

            Dim color As System.Drawing.Color
            Dim result As DialogResult

            ' ShowDialog blocks until the dialog closes. Only OK applies the choice, so Cancel
            ' leaves both the text and the back color of ALL_TextBox8 as they were.
            result = ColorDialog1.ShowDialog()

            If result = DialogResult.OK Then
                ALL_TextBox8.BackColor = ColorDialog1.Color
                ' For a color built from ARGB values, as the dialog returns, Name is that value as
                ' lowercase hex text, and the lines below compare against it.
                ALL_TextBox8.Text = ColorDialog1.Color.Name
                ' Each test sees the text as left by the lines before it. Every replacement is a
                ' color name rather than hex text, so at most one line changes the text and any
                ' other hex value stays as it is.
                If ALL_TextBox8.Text = "ffff8080" Then ALL_TextBox8.Text = "Orange"
                If ALL_TextBox8.Text = "ff804040" Then ALL_TextBox8.Text = "SaddleBrown"
                If ALL_TextBox8.Text = "ff400000" Then ALL_TextBox8.Text = "Brown"
                If ALL_TextBox8.Text = "ffffff80" Then ALL_TextBox8.Text = "Yellow"
                If ALL_TextBox8.Text = "ffff8040" Then ALL_TextBox8.Text = "Orange"
                If ALL_TextBox8.Text = "ffff8000" Then ALL_TextBox8.Text = "OrangeRed"
                If ALL_TextBox8.Text = "ff804000" Then ALL_TextBox8.Text = "Brown"
                If ALL_TextBox8.Text = "ff80ff80" Then ALL_TextBox8.Text = "Lime"
                If ALL_TextBox8.Text = "ff80ff00" Then ALL_TextBox8.Text = "LightGreen"
                If ALL_TextBox8.Text = "ff004000" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff808040" Then ALL_TextBox8.Text = "Gray"
                If ALL_TextBox8.Text = "ff00ff80" Then ALL_TextBox8.Text = "MediumSpringGreen"
                If ALL_TextBox8.Text = "ff00ff40" Then ALL_TextBox8.Text = "Lime"
                If ALL_TextBox8.Text = "ff008040" Then ALL_TextBox8.Text = "Teal"
                If ALL_TextBox8.Text = "ff004040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff80ffff" Then ALL_TextBox8.Text = "Skyblue"
                If ALL_TextBox8.Text = "ff004080" Then ALL_TextBox8.Text = "Navy"
                If ALL_TextBox8.Text = "ff408080" Then ALL_TextBox8.Text = "DarkOliveGreen"
                If ALL_TextBox8.Text = "ff0080ff" Then ALL_TextBox8.Text = "Blue"
                If ALL_TextBox8.Text = "ff0080c0" Then ALL_TextBox8.Text = "DeepSkyBlue"
                If ALL_TextBox8.Text = "ff8080ff" Then ALL_TextBox8.Text = "RoyalBlue"
                If ALL_TextBox8.Text = "ff000000" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff000040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ffff80c0" Then ALL_TextBox8.Text = "Pink"
                If ALL_TextBox8.Text = "ff8080c0" Then ALL_TextBox8.Text = "MediumBlue"
                If ALL_TextBox8.Text = "ff800040" Then ALL_TextBox8.Text = "Maroon"
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ff400040" Then ALL_TextBox8.Text = "Black"
                If ALL_TextBox8.Text = "ffff80ff" Then ALL_TextBox8.Text = "Pink"
                If ALL_TextBox8.Text = "ffff0080" Then ALL_TextBox8.Text = "Red"
                If ALL_TextBox8.Text = "ff8000ff" Then ALL_TextBox8.Text = "Purple"
                If ALL_TextBox8.Text = "ff400080" Then ALL_TextBox8.Text = "Purple"
                ' Invalidate only marks each box for repainting. The Paint handlers then run later
                ' on the UI thread and read the new text of ALL_TextBox8.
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
            End If



        Catch ex As System.Exception
            ' Any exception in the dialog or the updates is shown with the handler's name instead
            ' of ending the program, and the remaining updates are skipped.
            MessageBox.Show("Handles Button26.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Button26 handler but writes ALL_TextBox9, which PictureBox12_Paint reads as the
    ''' outline color when ALL_CheckBox2 is checked.
    ''' </summary>
    Private Sub Button65_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button65.MouseClick
        Try
            Dim color As System.Drawing.Color
            Dim result As DialogResult

            result = ColorDialog1.ShowDialog()

            If result = DialogResult.OK Then
                ALL_TextBox9.BackColor = ColorDialog1.Color
                ALL_TextBox9.Text = ColorDialog1.Color.Name
                ' Same name mapping as for ALL_TextBox8, so both color boxes turn the same hex
                ' values into the same names.
                If ALL_TextBox9.Text = "ffff8080" Then ALL_TextBox9.Text = "Orange"
                If ALL_TextBox9.Text = "ff804040" Then ALL_TextBox9.Text = "SaddleBrown"
                If ALL_TextBox9.Text = "ff400000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ffffff80" Then ALL_TextBox9.Text = "Yellow"
                If ALL_TextBox9.Text = "ffff8040" Then ALL_TextBox9.Text = "Orange"
                If ALL_TextBox9.Text = "ffff8000" Then ALL_TextBox9.Text = "OrangeRed"
                If ALL_TextBox9.Text = "ff804000" Then ALL_TextBox9.Text = "Brown"
                If ALL_TextBox9.Text = "ff80ff80" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff80ff00" Then ALL_TextBox9.Text = "LightGreen"
                If ALL_TextBox9.Text = "ff004000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff808040" Then ALL_TextBox9.Text = "Gray"
                If ALL_TextBox9.Text = "ff00ff80" Then ALL_TextBox9.Text = "MediumSpringGreen"
                If ALL_TextBox9.Text = "ff00ff40" Then ALL_TextBox9.Text = "Lime"
                If ALL_TextBox9.Text = "ff008040" Then ALL_TextBox9.Text = "Teal"
                If ALL_TextBox9.Text = "ff004040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff80ffff" Then ALL_TextBox9.Text = "Skyblue"
                If ALL_TextBox9.Text = "ff004080" Then ALL_TextBox9.Text = "Navy"
                If ALL_TextBox9.Text = "ff408080" Then ALL_TextBox9.Text = "DarkOliveGreen"
                If ALL_TextBox9.Text = "ff0080ff" Then ALL_TextBox9.Text = "Blue"
                If ALL_TextBox9.Text = "ff0080c0" Then ALL_TextBox9.Text = "DeepSkyBlue"
                If ALL_TextBox9.Text = "ff8080ff" Then ALL_TextBox9.Text = "RoyalBlue"
                If ALL_TextBox9.Text = "ff000000" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff000040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80c0" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ff8080c0" Then ALL_TextBox9.Text = "MediumBlue"
                If ALL_TextBox9.Text = "ff800040" Then ALL_TextBox9.Text = "Maroon"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ff400040" Then ALL_TextBox9.Text = "Black"
                If ALL_TextBox9.Text = "ffff80ff" Then ALL_TextBox9.Text = "Pink"
                If ALL_TextBox9.Text = "ffff0080" Then ALL_TextBox9.Text = "Red"
                If ALL_TextBox9.Text = "ff8000ff" Then ALL_TextBox9.Text = "Purple"
                If ALL_TextBox9.Text = "ff400080" Then ALL_TextBox9.Text = "Purple"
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
            End If
        Catch ex As System.Exception
            MessageBox.Show("Handles Button65.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown1 is the horizontal shadow offset tx in PictureBox12_Paint. All four
    ''' spinners invalidate the same list of boxes, so each repaints with every current spinner
    ''' value.
    ''' </summary>
    Private Sub ALL_NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ALL_NumericUpDown1.ValueChanged
        Try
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
        Catch ex As System.Exception
            MessageBox.Show("Handles ALL_NumericUpDown1.ValueChanged" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown2 is the vertical shadow offset ty read by PictureBox12_Paint.
    ''' </summary>
    Private Sub ALL_NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ALL_NumericUpDown2.ValueChanged
        Try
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
        Catch ex As System.Exception
            MessageBox.Show("Handles ALL_NumericUpDown2.ValueChanged" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown3 is ox in PictureBox12_Paint, the half-width of the square of outline
    ''' copies.
    ''' </summary>
    Private Sub ALL_NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ALL_NumericUpDown3.ValueChanged
        Try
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
        Catch ex As System.Exception
            MessageBox.Show("Handles ALL_NumericUpDown3.ValueChanged" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ALL_NumericUpDown4 is oy in PictureBox12_Paint, the offset of the foreground text in outline
    ''' mode.
    ''' </summary>
    Private Sub ALL_NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles ALL_NumericUpDown4.ValueChanged
        Try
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
        Catch ex As System.Exception
            MessageBox.Show("Handles ALL_NumericUpDown4.ValueChanged" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp fires after every key release, including arrow and modifier keys, so PictureBox1
    ''' repaints from the box's current text after each keystroke.
    ''' </summary>
    Private Sub TextBox6_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Selecting all on click means the next typed text replaces the whole value instead of being
    ''' inserted at the caret.
    ''' </summary>
    Private Sub TextBox6_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox6.MouseClick
        TextBox6.SelectAll()
    End Sub

    ''' <summary>
    ''' Same pairing as TextBox6: a repaint of PictureBox1 on key release and select-all on click.
    ''' </summary>
    Private Sub TextBox7_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox7_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox7.MouseClick
        TextBox7.SelectAll()
    End Sub

    Private Sub TextBox8_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox8_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox8.MouseClick
        TextBox8.SelectAll()
    End Sub

    Private Sub TextBox4_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBox4_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.MouseClick
        TextBox4.SelectAll()
    End Sub

    Private Sub TextBox11_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyUp
        PictureBox1.Invalidate()
    End Sub


    Private Sub TextBox11_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox11.MouseClick
        TextBox11.SelectAll()
    End Sub

    ''' <summary>
    ''' Draws TextBox102.Text in the font given by ALL_TextBox1 to ALL_TextBox6, with either a
    ''' shadow (ALL_CheckBox2 unchecked) or an outline (checked). It then measures the text and
    ''' resizes PictureBox12 so the text and the effect's offset fit, with 3 extra pixels each way.
    ''' Unless CheckBox17 is checked, it also records the box's position and moves PictureBox13
    ''' beside it. Errors are shown in a message box.
    ''' </summary>
    Private Sub PictureBox12_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox12.Paint

        Try
            Dim MyBitmap As Bitmap
            Dim MyG As Graphics
            Dim MyFont As Font
            Dim MinWidth As Integer
            ' Pic12X and Pic12Y keep the last position seen here. When CheckBox17 is checked they
            ' are not updated and PictureBox13 is not moved.
            If CheckBox17.Checked = False Then
                Pic12X = PictureBox12.Location.X
                Pic12Y = PictureBox12.Location.Y
                If CheckBox8.Checked = True Then PictureBox13.Location = New Point(Pic12X, Pic12Y + 30)
                ' The placement to the right runs second, so with both boxes checked PictureBox13
                ' ends 3 pixels right of PictureBox12's right edge, not 30 pixels below it.
                If CheckBox9.Checked = True Then PictureBox13.Location = New Point(Pic12X + PictureBox12.Width + 3, Pic12Y)
            End If
            ' Starts from Regular, which has no bits set. Each flag is then OR-ed in when its text
            ' box reads exactly "True" and masked out otherwise. For example, "True" in
            ' ALL_TextBox4 and ALL_TextBox6 gives Bold Or Underline.
            Dim fntStyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                fntStyle = fntStyle Or FontStyle.Bold
            Else
                fntStyle = fntStyle And (Not FontStyle.Bold)
            End If
            If ALL_TextBox5.Text = "True" Then
                fntStyle = fntStyle Or FontStyle.Italic
            Else
                fntStyle = fntStyle And (Not FontStyle.Italic)
            End If
            If ALL_TextBox6.Text = "True" Then
                fntStyle = fntStyle Or FontStyle.Underline
            Else
                fntStyle = fntStyle And (Not FontStyle.Underline)
            End If
            Dim fntName As String = ALL_TextBox1.Text
            ' TryParse reads with the current culture. Empty or non-numeric text, or a size of
            ' zero or less, ends this paint without a message box.
            Dim fntSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, fntSize) OrElse fntSize <= 0 Then Exit Sub
            ' N12_Font draws the shadow passes, and a separate Font with the same arguments draws
            ' the outline passes.
            Dim N12_Font As Font = New Font(fntName, fntSize, fntStyle)
            ' Color.FromName resolves predefined color names such as those the color buttons
            ' write, which is why the text boxes hold names.
            Dim ForeColorBrush As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim BackcolorBrush As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If ALL_CheckBox2.Checked = False Then
                Dim tx, ty As Integer
                tx = Convert.ToInt32(ALL_NumericUpDown1.Value)
                ty = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' Negative offsets add no size. For example, tx = 3 and ty = -2 give PadX = 3 and
                ' PadY = 0.
                PadX = Math.Max(0, tx) : PadY = Math.Max(0, ty)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' The back-color copy is drawn first at the origin, so the foreground copy at (tx,
                ' ty) paints over it where they overlap.
                e.Graphics.DrawString(TextBox102.Text, N12_Font, BackcolorBrush, 0, 0)
                e.Graphics.DrawString(TextBox102.Text, N12_Font, ForeColorBrush, tx, ty)
            Else
                ' Outline mode starts 2 pixels in from the box's corner, and this start is added
                ' back into the padding below.
                Dim xi As Integer = 2
                Dim yi As Integer = 2
                Dim MycolorBrush As SolidBrush = New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim ox, oy As Integer
                ox = Convert.ToInt32(ALL_NumericUpDown3.Value)
                oy = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using fnt As New Font(fntName, fntSize, fntStyle)
                    ' Both loops run from -ox to ox, so the outline copies fill a square of
                    ' (2*ox+1)^2 positions. For example, ox = 2 gives 25 copies. A negative ox
                    ' makes both ranges empty and draws no outline.
                    For xx As Integer = -ox To ox
                        For yy As Integer = -ox To ox
                            e.Graphics.DrawString(TextBox102.Text, fnt, MycolorBrush, xi + xx, yi + yy)
                        Next yy
                    Next xx
                    ' The foreground text is drawn last, over the outline copies, and both of its
                    ' coordinates are shifted by oy.
                    e.Graphics.DrawString(TextBox102.Text, fnt, ForeColorBrush, xi + oy, yi + oy)
                End Using
                MycolorBrush.Dispose()
                ' For example, ox = 2 and oy = 1 give PadX = PadY = 2 + 2 = 4. Negative values
                ' fall back to the 2-pixel start.
                PadX = xi + Math.Max(0, Math.Max(ox, oy))
                PadY = yi + Math.Max(0, Math.Max(ox, oy))
            End If
            ' The fonts and brushes are released only on this normal path.
            N12_Font.Dispose()
            ForeColorBrush.Dispose()
            BackcolorBrush.Dispose()
            ' Measuring uses the same style flags as the drawing font, and PadX/PadY add the
            ' shadow or outline offsets to the size.
            MyFont = New Font(fntName, fntSize, fntStyle)
            ' The 580 by 580 bitmap exists only to give a Graphics for measuring. It and its
            ' Graphics are disposed before the box is resized.
            MyBitmap = New Bitmap(580, 580)
            Dim stringFormat As New StringFormat
            ' Passed as the layout width, so text wider than 580 pixels wraps, and the measured
            ' height grows with the number of lines.
            MinWidth = 580
            MyG = Graphics.FromImage(MyBitmap)
            MyG.DrawString(TextBox102.Text, MyFont, Brushes.Black, 0, 0, stringFormat)
            Dim tSize As SizeF = MyG.MeasureString(TextBox102.Text, MyFont, MinWidth, stringFormat)
            MyG.Dispose()
            MyBitmap.Dispose()
            MyFont.Dispose()
            stringFormat.Dispose()
            ' CInt rounds to the nearest integer, with halves going to the even number. For
            ' example, a width of 100.4 with PadX = 4 gives CInt(107.4) = 107.
            PictureBox12.Width = CInt(tSize.Width + 3 + PadX)
            PictureBox12.Height = CInt(tSize.Height + 3 + PadY)
            ' Raises PictureBox12 above any sibling controls it overlaps after the resize.
            PictureBox12.BringToFront()
        Catch ex As System.Exception
            MessageBox.Show("Handles PictureBox12.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
