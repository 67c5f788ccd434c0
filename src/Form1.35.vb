' Edits and previews the font, colors and offset used to draw text onto PictureBox26, and shows or
' hides that preview area. The font settings live only as strings in Rig_TextBox1 to Rig_TextBox7.
' Rig_Ant_FontEdit_SR parses them into a Font, lets the user change it in a FontDialog, writes the
' result back as strings and then draws a preview. Button59 and Button69 fill Rig_TextBox8 and
' Rig_TextBox9 with a color name that Color.FromName can read back. Rig_CheckBox1 shows the
' picture boxes and the one TextBoxRigNA box that matches the selected tab of TabControl4. Each
' handler catches any exception and reports it in a message box labelled with its own name.
Imports TKMP
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Round-trips the font settings through a FontDialog. Because the text boxes are the only
    ''' store, the method parses them, shows the dialog, writes the choice back as strings, and then
    ''' builds a fresh Font from those strings to draw the preview on PictureBox26. On Cancel
    ''' nothing is changed and nothing is drawn.
    ''' </summary>
    Private Sub Rig_Ant_FontEdit_SR()
        Try
            Dim textBrush As Drawing.SolidBrush
            Dim ufont As Drawing.Font

            Dim solidbrush1 As Drawing.SolidBrush
            Dim font1 As Drawing.Font
            Dim fontfamily1 As String
            Dim fontsize1 As Single
            Dim fontcolor1 As String
            Dim fontstyle1 As Drawing.FontStyle
            Dim positionx, positiony As Integer
            Dim g As Drawing.Graphics
            Dim tabi As Integer
            'ส่วนของ Font
            fontstyle1 = Drawing.FontStyle.Regular
            fontfamily1 = Rig_TextBox1.Text
            ' Convert.ToSingle uses the current culture, so text that is not a number there throws
            ' into the Catch before any dialog is shown.
            fontsize1 = Convert.ToSingle(Rig_TextBox2.Text)
            fontcolor1 = Rig_TextBox3.Text
            ' Each flag is stored as the literal string "True" or "False", and the compare is
            ' exact, so any other text, including lower-case "true", counts as off.
            If Rig_TextBox4.Text = "True" Then 'B
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Bold
            Else
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Bold
            End If
            If Rig_TextBox5.Text = "True" Then 'I
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Italic
            Else
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Italic
            End If
            If Rig_TextBox6.Text = "True" Then 'U
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Underline
            Else
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Underline
            End If

            ' The Font constructor throws for a size of zero or less, and that error also ends in
            ' the Catch.
            font1 = New Drawing.Font(fontfamily1, fontsize1, fontstyle1)
            Dim fontdialog1 As New Windows.Forms.FontDialog
            fontdialog1.Font = font1
            ' Color.FromName expects a name such as those written by Button59. An unknown name
            ' gives a color whose components are all zero rather than an error.
            fontdialog1.Color = Drawing.Color.FromName(fontcolor1)
            ' ShowColor adds a color picker to the dialog, so the text color is edited in the same
            ' step as the font.
            fontdialog1.ShowColor = True
            ' On Cancel the seed font and the dialog are released, and the text boxes and the
            ' preview stay as they were.
            If fontdialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                font1.Dispose()
                fontdialog1.Dispose()
                Exit Sub
            End If
            ' The seed font is released before font1 is re-pointed at the dialog's font, because
            ' after that no reference to it remains.
            font1.Dispose()
            font1 = fontdialog1.Font
            Rig_TextBox1.Text = font1.Name
            Rig_TextBox2.Text = font1.Size.ToString
            ' Each flag is written back as "True" or "False", the same form the parsing above
            ' expects.
            If (font1.Style And Drawing.FontStyle.Bold) = Drawing.FontStyle.Bold Then
                Rig_TextBox4.Text = "True"
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Bold
            Else
                Rig_TextBox4.Text = "False"
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Bold
            End If
            If (font1.Style And Drawing.FontStyle.Italic) = Drawing.FontStyle.Italic Then
                Rig_TextBox5.Text = "True"
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Italic
            Else
                Rig_TextBox5.Text = "False"
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Italic
            End If
            If (font1.Style And Drawing.FontStyle.Underline) = Drawing.FontStyle.Underline Then
                Rig_TextBox6.Text = "True"
                fontstyle1 = fontstyle1 Or Drawing.FontStyle.Underline
            Else
                Rig_TextBox6.Text = "False"
                fontstyle1 = fontstyle1 And Not Drawing.FontStyle.Underline
            End If
            ' fontstyle1 takes the dialog's full style. A Strikeout chosen in the dialog is
            ' therefore kept for drawing, even though no text box holds it. Enum ToString lists
            ' the set flags, so Bold plus Italic puts "Bold, Italic" into Rig_TextBox7.
            fontstyle1 = font1.Style
            Rig_TextBox7.Text = fontstyle1.ToString
            ' Color.Name gives a known color name such as "Red" when the chosen color is a named
            ' one; otherwise it gives an eight-digit hex ARGB string.
            Rig_TextBox3.Text = fontdialog1.Color.Name
            Rig_TextBox3.BackColor = fontdialog1.Color
            ' Every value needed later is now in the text boxes, so the dialog's font and the
            ' dialog can be released. The preview font is rebuilt below from those text boxes
            ' rather than from font1.
            font1.Dispose()
            fontdialog1.Dispose()
            ' The preview is drawn straight onto the control surface through CreateGraphics, not
            ' into Image, so clearing Image stops an old bitmap from showing under it. The drawing
            ' itself is not stored, and the next repaint of the control replaces it.
            PictureBox26.Image = Nothing
            PictureBox27.Image = Nothing
            fontfamily1 = Rig_TextBox1.Text
            ' The size went out through Size.ToString and comes back through Convert.ToSingle in
            ' the same culture. For example, 9.75 becomes "9.75" and then 9.75 again.
            fontsize1 = Convert.ToSingle(Rig_TextBox2.Text)
            ufont = New Drawing.Font(fontfamily1, fontsize1, fontstyle1)
            ' textBrush uses the text color named in Rig_TextBox3, and solidbrush1 uses the color
            ' named in Rig_TextBox8 by Button59.
            textBrush = New Drawing.SolidBrush(Drawing.Color.FromName(Rig_TextBox3.Text))
            solidbrush1 = New Drawing.SolidBrush(Drawing.Color.FromName(Rig_TextBox8.Text))
            ' Convert.ToInt32 rounds a fractional NumericUpDown value to the nearest integer, with
            ' halves going to the even neighbour, so 2.5 gives 2.
            positionx = Convert.ToInt32(Rig_NumericUpDown1.Value)
            positiony = Convert.ToInt32(Rig_NumericUpDown2.Value)
            g = PictureBox26.CreateGraphics()
            ' Each string is drawn twice: first at the top-left corner in the Rig_TextBox8 color,
            ' then at the NumericUpDown offset in the text color. With offsets 2 and 3, the
            ' text-colored copy sits 2 px right and 3 px down of the first, which stays visible at
            ' its edges.
            g.DrawString(TextBox114.Text, ufont, solidbrush1, 0, 0)
            g.DrawString(TextBox114.Text, ufont, textBrush, positionx, positiony)
            'Antenna

            tabi = TabControl4.SelectedIndex
            ' The TabControl4 index chooses which of TextBoxRig1 to TextBoxRig10 is drawn over the
            ' TextBox114 text, at the same two positions. An index outside 0 to 9 draws only the
            ' TextBox114 text.
            If tabi = 0 Then
                g.DrawString(TextBoxRig1.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig1.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 1 Then
                g.DrawString(TextBoxRig2.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig2.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 2 Then
                g.DrawString(TextBoxRig3.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig3.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 3 Then
                g.DrawString(TextBoxRig4.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig4.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 4 Then
                g.DrawString(TextBoxRig5.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig5.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 5 Then
                g.DrawString(TextBoxRig6.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig6.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 6 Then
                g.DrawString(TextBoxRig7.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig7.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 7 Then
                g.DrawString(TextBoxRig8.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig8.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 8 Then
                g.DrawString(TextBoxRig9.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig9.Text, ufont, textBrush, positionx, positiony)
            End If
            If tabi = 9 Then
                g.DrawString(TextBoxRig10.Text, ufont, solidbrush1, 0, 0)
                g.DrawString(TextBoxRig10.Text, ufont, textBrush, positionx, positiony)
            End If
            ' The Graphics, the font and both brushes are GDI+ objects made here, so they are
            ' released here rather than left to finalization.
            g.Dispose()
            ufont.Dispose()
            textBrush.Dispose()
            solidbrush1.Dispose()

        Catch ex As Exception
            ' The message names the method, so the failing routine can be found from the dialog
            ' alone.
            MessageBox.Show("Private Sub Rig_Ant_FontEdit_SR()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Button59
    ''' </summary>
    Private Sub Button59_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button59.MouseClick
        Try
            Dim dr As DialogResult
            dr = ColorDialog1.ShowDialog()
            If dr = DialogResult.OK Then
                Rig_TextBox8.BackColor = ColorDialog1.Color
                ' For a color that is not a named one, Color.Name is an eight-digit hex ARGB
                ' string, which Color.FromName does not resolve as a name. The tests below replace
                ' listed hex strings with a named color.
                Rig_TextBox8.Text = ColorDialog1.Color.Name
                ' Each If tests the current text, and no replacement name looks like a hex string,
                ' so at most one replacement takes effect and the order of the tests does not
                ' change the result. A hex value that is not listed stays as it is. For a mapped
                ' color, the swatch and the stored name can then differ.
                If Rig_TextBox8.Text = "ffff8080" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ff804040" Then Rig_TextBox8.Text = "SaddleBrown"
                If Rig_TextBox8.Text = "ff400000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ffffff80" Then Rig_TextBox8.Text = "Yellow"
                If Rig_TextBox8.Text = "ffff8040" Then Rig_TextBox8.Text = "Orange"
                If Rig_TextBox8.Text = "ffff8000" Then Rig_TextBox8.Text = "OrangeRed"
                If Rig_TextBox8.Text = "ff804000" Then Rig_TextBox8.Text = "Brown"
                If Rig_TextBox8.Text = "ff80ff80" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff80ff00" Then Rig_TextBox8.Text = "LightGreen"
                If Rig_TextBox8.Text = "ff004000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff808040" Then Rig_TextBox8.Text = "Gray"
                If Rig_TextBox8.Text = "ff00ff80" Then Rig_TextBox8.Text = "MediumSpringGreen"
                If Rig_TextBox8.Text = "ff00ff40" Then Rig_TextBox8.Text = "Lime"
                If Rig_TextBox8.Text = "ff008040" Then Rig_TextBox8.Text = "Teal"
                If Rig_TextBox8.Text = "ff004040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff80ffff" Then Rig_TextBox8.Text = "Skyblue"
                If Rig_TextBox8.Text = "ff004080" Then Rig_TextBox8.Text = "Navy"
                If Rig_TextBox8.Text = "ff408080" Then Rig_TextBox8.Text = "DarkOliveGreen"
                If Rig_TextBox8.Text = "ff0080ff" Then Rig_TextBox8.Text = "Blue"
                If Rig_TextBox8.Text = "ff0080c0" Then Rig_TextBox8.Text = "DeepSkyBlue"
                If Rig_TextBox8.Text = "ff8080ff" Then Rig_TextBox8.Text = "RoyalBlue"
                If Rig_TextBox8.Text = "ff000000" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff000040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80c0" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ff8080c0" Then Rig_TextBox8.Text = "MediumBlue"
                If Rig_TextBox8.Text = "ff800040" Then Rig_TextBox8.Text = "Maroon"
                If Rig_TextBox8.Text = "ff400040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ff400040" Then Rig_TextBox8.Text = "Black"
                If Rig_TextBox8.Text = "ffff80ff" Then Rig_TextBox8.Text = "Pink"
                If Rig_TextBox8.Text = "ffff0080" Then Rig_TextBox8.Text = "Red"
                If Rig_TextBox8.Text = "ff8000ff" Then Rig_TextBox8.Text = "Purple"
                If Rig_TextBox8.Text = "ff400080" Then Rig_TextBox8.Text = "Purple"
            End If
            ' Both picture boxes are invalidated even when the dialog is cancelled. The repaint
            ' replaces any preview drawn earlier through CreateGraphics.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Button59.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Button69
    ''' </summary>
    Private Sub Button69_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button69.MouseClick
        Try
            Dim dr As DialogResult
            dr = ColorDialog1.ShowDialog()
            If dr = DialogResult.OK Then
                Rig_TextBox9.BackColor = ColorDialog1.Color
                Rig_TextBox9.Text = ColorDialog1.Color.Name
                If Rig_TextBox9.Text = "ffff8080" Then Rig_TextBox9.Text = "Orange"
                If Rig_TextBox9.Text = "ff804040" Then Rig_TextBox9.Text = "SaddleBrown"
                If Rig_TextBox9.Text = "ff400000" Then Rig_TextBox9.Text = "Brown"
                If Rig_TextBox9.Text = "ffffff80" Then Rig_TextBox9.Text = "Yellow"
                If Rig_TextBox9.Text = "ffff8040" Then Rig_TextBox9.Text = "Orange"
                If Rig_TextBox9.Text = "ffff8000" Then Rig_TextBox9.Text = "OrangeRed"
                If Rig_TextBox9.Text = "ff804000" Then Rig_TextBox9.Text = "Brown"
                If Rig_TextBox9.Text = "ff80ff80" Then Rig_TextBox9.Text = "Lime"
                If Rig_TextBox9.Text = "ff80ff00" Then Rig_TextBox9.Text = "LightGreen"
                If Rig_TextBox9.Text = "ff004000" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff808040" Then Rig_TextBox9.Text = "Gray"
                If Rig_TextBox9.Text = "ff00ff80" Then Rig_TextBox9.Text = "MediumSpringGreen"
                If Rig_TextBox9.Text = "ff00ff40" Then Rig_TextBox9.Text = "Lime"
                If Rig_TextBox9.Text = "ff008040" Then Rig_TextBox9.Text = "Teal"
                If Rig_TextBox9.Text = "ff004040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff80ffff" Then Rig_TextBox9.Text = "Skyblue"
                If Rig_TextBox9.Text = "ff004080" Then Rig_TextBox9.Text = "Navy"
                If Rig_TextBox9.Text = "ff408080" Then Rig_TextBox9.Text = "DarkOliveGreen"
                If Rig_TextBox9.Text = "ff0080ff" Then Rig_TextBox9.Text = "Blue"
                If Rig_TextBox9.Text = "ff0080c0" Then Rig_TextBox9.Text = "DeepSkyBlue"
                If Rig_TextBox9.Text = "ff8080ff" Then Rig_TextBox9.Text = "RoyalBlue"
                If Rig_TextBox9.Text = "ff000000" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff000040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ffff80c0" Then Rig_TextBox9.Text = "Pink"
                If Rig_TextBox9.Text = "ff8080c0" Then Rig_TextBox9.Text = "MediumBlue"
                If Rig_TextBox9.Text = "ff800040" Then Rig_TextBox9.Text = "Maroon"
                If Rig_TextBox9.Text = "ff400040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ff400040" Then Rig_TextBox9.Text = "Black"
                If Rig_TextBox9.Text = "ffff80ff" Then Rig_TextBox9.Text = "Pink"
                If Rig_TextBox9.Text = "ffff0080" Then Rig_TextBox9.Text = "Red"
                If Rig_TextBox9.Text = "ff8000ff" Then Rig_TextBox9.Text = "Purple"
                If Rig_TextBox9.Text = "ff400080" Then Rig_TextBox9.Text = "Purple"
            End If
            ' As in Button59, the repaint happens whether or not a color was chosen.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Button69.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rig_CheckBox1
    ''' </summary>
    Private Sub Rig_CheckBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Rig_CheckBox1.MouseClick
        Try
            Dim Text1 As String = CStr(Rig_CheckBox1.Checked)
            If Text1 = "" Then
                Rig_CheckBox1.Checked = True
            End If
            ' When checked, exactly one of TextBoxRig1A to TextBoxRig10A is made visible: the one
            ' numbered one more than the selected tab index. For example, index 3 shows
            ' TextBoxRig4A and hides the other nine.
            If Rig_CheckBox1.Checked = True Then
                CheckBox2.Checked = True
                PictureBox26.Visible = True
                PictureBox27.Visible = True
                Dim i As Integer
                ' SelectedIndex is -1 when no tab is selected. That value, and any index above 9,
                ' matches no branch, so the TextBoxRigNA visibility stays as it was.
                i = TabControl4.SelectedIndex
                If i = 0 Then
                    TextBoxRig1A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 1 Then
                    TextBoxRig2A.Visible = True
                    TextBoxRig1A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 2 Then
                    TextBoxRig3A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 3 Then
                    TextBoxRig4A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 4 Then
                    TextBoxRig5A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 5 Then
                    TextBoxRig6A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 6 Then
                    TextBoxRig7A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 7 Then
                    TextBoxRig8A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 8 Then
                    TextBoxRig9A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig1A.Visible = False
                    TextBoxRig10A.Visible = False
                End If
                If i = 9 Then
                    TextBoxRig10A.Visible = True
                    TextBoxRig2A.Visible = False
                    TextBoxRig3A.Visible = False
                    TextBoxRig4A.Visible = False
                    TextBoxRig5A.Visible = False
                    TextBoxRig6A.Visible = False
                    TextBoxRig7A.Visible = False
                    TextBoxRig8A.Visible = False
                    TextBoxRig9A.Visible = False
                    TextBoxRig1A.Visible = False
                End If
            Else
                ' Unchecking hides only the picture boxes, and the TextBoxRigNA boxes keep their
                ' last visibility.
                CheckBox2.Checked = False
                PictureBox26.Visible = False
                PictureBox27.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
