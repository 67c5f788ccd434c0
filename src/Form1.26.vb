' Handles the text-effect configuration panel and two text previews. PictureBox4 can be dragged
' with the left button. MouseDown records where inside the box it was grabbed, and MouseMove
' subtracts that offset from the cursor and stores the result in Pic4X/Pic4Y. Button8 opens a
' FontDialog seeded from the Conf_ text boxes, writes the chosen font back into them, and draws
' the text of TextBox1 twice onto PictureBox4, first with the Conf_TextBox8 brush and then with
' the Conf_TextBox3 brush. Button16 and Button52 pick brush colours by name, and Conf_CheckBox2
' switches which controls are shown for the shadow and outline modes. PictureBox5_Paint renders
' MyT_TextBox1 from the matching My_ settings and then sizes the box to fit.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A left press stores the cursor position relative to the box, and MouseMove uses it as the
    ''' grab offset so the box does not jump to put its top-left corner under the cursor.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox4_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is cleared on every press, so repeated right presses never add Pic4a more
            ' than once.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic4a})
                PictureBox4.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox4.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' PointToClient turns the screen cursor position into form coordinates, and
                ' subtracting the grab offset gives the new top-left corner. For example, grabbed
                ' at (10, 5) with the cursor at form point (200, 120), the box moves to (190,
                ' 115).
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox4_NewSize
                ' The position is recorded again after every drag step, so Pic4X and Pic4Y always
                ' match the box after a move.
                Pic4X = PictureBox4.Location.X
                Pic4Y = PictureBox4.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox4.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

#Region " Conf_Button5 - BRUSH1 AND BRUSH2 "

    Private Sub Conf_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Conf_CheckBox1.MouseClick
        Try
            Dim m1 As String = Conf_CheckBox1.Checked
            Dim m2 As Boolean
            If m1 = "" Then
                Conf_CheckBox1.Checked = True
            End If

            ' The state after the click decides the outcome: checked shows PictureBox4 and labels
            ' the box ON in red, and unchecked hides it and shows OFF in black.
            m2 = Conf_CheckBox1.Checked
            If m2 = True Then
                PictureBox4.Visible = True
                Conf_CheckBox1.Text = "ON"
                Conf_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox4.Visible = False
                Conf_CheckBox1.Text = "OFF"
                Conf_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Conf_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user edit the preview font through a FontDialog and then draws a two-colour shadow
    ''' preview straight onto PictureBox4.
    ''' </summary>
    Private Sub Button8_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseClick
        Try
            Dim fontt As Font
            Dim Style As FontStyle = FontStyle.Regular
            Dim fname As String = Conf_TextBox1.Text
            ' Non-numeric text in Conf_TextBox2 makes Convert.ToSingle throw. The Catch then shows
            ' the message, and the dialog never opens.
            Dim fsize As Single = Convert.ToSingle(Conf_TextBox2.Text)
            Dim fcolor As String = Conf_TextBox3.Text

            ' Each style flag is set only when its text box holds exactly "True". Any other text
            ' clears the flag.
            If Conf_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If

            If Conf_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If

            If Conf_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            fontt = New Font(fname, fsize, Style)
            Dim f As New FontDialog
            f.Font = fontt
            f.Color = Color.FromName(fcolor)
            f.ShowColor = True
            ' Cancel releases the seed font and the dialog and returns early, leaving the text
            ' boxes and the preview as they were.
            If f.ShowDialog = Windows.Forms.DialogResult.Cancel Then fontt.Dispose() : f.Dispose() : Exit Sub

            ' The seed font is released before it is replaced by the dialog's font, which is the
            ' one disposed at the end.
            fontt.Dispose()
            fontt = f.Font

            Conf_TextBox1.Text = fontt.Name
            Conf_TextBox2.Text = fontt.Size.ToString

            ' These checks write the chosen font's flags back as "True"/"False" text, so the next
            ' time the dialog opens it starts from them.
            If (fontt.Style And FontStyle.Bold) = FontStyle.Bold Then
                Conf_TextBox4.Text = "True"
                Style = Style Or FontStyle.Bold
            Else
                Conf_TextBox4.Text = "False"
                Style = Style And Not FontStyle.Bold
            End If

            If (fontt.Style And FontStyle.Italic) = FontStyle.Italic Then
                Conf_TextBox5.Text = "True"
                Style = Style Or FontStyle.Italic
            Else
                Conf_TextBox5.Text = "False"
                Style = Style And Not FontStyle.Italic
            End If

            If (fontt.Style And FontStyle.Underline) = FontStyle.Underline Then
                Conf_TextBox6.Text = "True"
                Style = Style Or FontStyle.Underline
            Else
                Conf_TextBox6.Text = "False"
                Style = Style And Not FontStyle.Underline
            End If

            ' Style is then overwritten with the dialog font's full style. Any flag the three text
            ' boxes do not track, such as Strikeout, therefore still reaches the drawing below.
            Style = fontt.Style
            ' FontStyle.ToString lists the set flags by name, for example "Bold, Italic", or
            ' "Regular" when none are set.
            Conf_TextBox7.Text = Style.ToString()
            ' Color.Name gives a known colour's name, or hex digits for a custom colour. That text
            ' is read back through Color.FromName below.
            Conf_TextBox3.Text = f.Color.Name
            Conf_TextBox3.BackColor = f.Color

            ' Removing any image leaves only the control background under the text drawn next.
            PictureBox4.Image = Nothing

            '************ main program *******
            fname = Conf_TextBox1.Text
            ' Name and size are read back from the text boxes just filled, so the drawing uses the
            ' same values the user now sees.
            fsize = Convert.ToSingle(Conf_TextBox2.Text)
            Dim font1 As Font
            Dim Brush1, Brush2 As System.Drawing.SolidBrush
            font1 = New Font(fname, fsize, Style)
            Brush1 = New System.Drawing.SolidBrush(System.Drawing.Color.FromName(Conf_TextBox3.Text))
            ' Brush1 takes its colour from Conf_TextBox3 and Brush2 from Conf_TextBox8, both
            ' resolved by name.
            Brush2 = New System.Drawing.SolidBrush(System.Drawing.Color.FromName(Conf_TextBox8.Text))
            Dim NewX As Integer = Convert.ToInt32(Conf_NumericUpDown1.Value)
            Dim NewY As Integer = Convert.ToInt32(Conf_NumericUpDown2.Value)

            ' CreateGraphics draws directly on the control's surface. Any later repaint of
            ' PictureBox4, such as one caused by the Invalidate calls in the handlers below,
            ' redraws the control without this text.
            Dim G As Graphics = PictureBox4.CreateGraphics()

            ' The Brush2 copy is drawn first at the origin, and the Brush1 copy is drawn over it
            ' at (NewX, NewY). With an offset of (3, 3), the Brush2 text shows as a shadow above
            ' and to the left.
            G.DrawString(TextBox1.Text, font1, Brush2, 0, 0)
            G.DrawString(TextBox1.Text, font1, Brush1, NewX, NewY)
            G.Dispose()
            font1.Dispose()
            Brush1.Dispose()
            Brush2.Dispose()
            fontt.Dispose()
            f.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles Button8.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Picks the colour stored in Conf_TextBox8, which Button8 uses for Brush2.
    ''' </summary>
    Private Sub Button16_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button16.MouseClick
        Try
            Dim Dialog1 As DialogResult = ColorDialog1.ShowDialog

            If Dialog1 = DialogResult.OK Then
                Conf_TextBox8.BackColor = ColorDialog1.Color
                ' A colour picked from the dialog's custom palette has no known name, so
                ' Color.Name returns hex digits. The checks below replace some of those hex
                ' strings with a colour name that Color.FromName can read back.
                Conf_TextBox8.Text = ColorDialog1.Color.Name
                ' The checks run in order on the current text. Once one matches, the name it
                ' writes matches none of the later hex strings, so at most one replacement takes
                ' effect.
                If Conf_TextBox8.Text = "ffff8080" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ff804040" Then Conf_TextBox8.Text = "SaddleBrown"
                If Conf_TextBox8.Text = "ff400000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ffffff80" Then Conf_TextBox8.Text = "Yellow"
                If Conf_TextBox8.Text = "ffff8040" Then Conf_TextBox8.Text = "Orange"
                If Conf_TextBox8.Text = "ffff8000" Then Conf_TextBox8.Text = "OrangeRed"
                If Conf_TextBox8.Text = "ff804000" Then Conf_TextBox8.Text = "Brown"
                If Conf_TextBox8.Text = "ff80ff80" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff80ff00" Then Conf_TextBox8.Text = "LightGreen"
                If Conf_TextBox8.Text = "ff004000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff808040" Then Conf_TextBox8.Text = "Gray"
                If Conf_TextBox8.Text = "ff00ff80" Then Conf_TextBox8.Text = "MediumSpringGreen"
                If Conf_TextBox8.Text = "ff00ff40" Then Conf_TextBox8.Text = "Lime"
                If Conf_TextBox8.Text = "ff008040" Then Conf_TextBox8.Text = "Teal"
                If Conf_TextBox8.Text = "ff004040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff80ffff" Then Conf_TextBox8.Text = "Skyblue"
                If Conf_TextBox8.Text = "ff004080" Then Conf_TextBox8.Text = "Navy"
                If Conf_TextBox8.Text = "ff408080" Then Conf_TextBox8.Text = "DarkOliveGreen"
                If Conf_TextBox8.Text = "ff0080ff" Then Conf_TextBox8.Text = "Blue"
                If Conf_TextBox8.Text = "ff0080c0" Then Conf_TextBox8.Text = "DeepSkyBlue"
                If Conf_TextBox8.Text = "ff8080ff" Then Conf_TextBox8.Text = "RoyalBlue"
                If Conf_TextBox8.Text = "ff000000" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff000040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80c0" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ff8080c0" Then Conf_TextBox8.Text = "MediumBlue"
                If Conf_TextBox8.Text = "ff800040" Then Conf_TextBox8.Text = "Maroon"
                If Conf_TextBox8.Text = "ff400040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ff400040" Then Conf_TextBox8.Text = "Black"
                If Conf_TextBox8.Text = "ffff80ff" Then Conf_TextBox8.Text = "Pink"
                If Conf_TextBox8.Text = "ffff0080" Then Conf_TextBox8.Text = "Red"
                If Conf_TextBox8.Text = "ff8000ff" Then Conf_TextBox8.Text = "Purple"
                If Conf_TextBox8.Text = "ff400080" Then Conf_TextBox8.Text = "Purple"

            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button16.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as Button16, but stores the colour in Conf_TextBox9.
    ''' </summary>
    Private Sub Button52_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button52.MouseClick
        Try
            Dim Dialog2 As DialogResult = ColorDialog1.ShowDialog

            If Dialog2 = DialogResult.OK Then
                Conf_TextBox9.BackColor = ColorDialog1.Color
                Conf_TextBox9.Text = ColorDialog1.Color.Name
                If Conf_TextBox9.Text = "ffff8080" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ff804040" Then Conf_TextBox9.Text = "SaddleBrown"
                If Conf_TextBox9.Text = "ff400000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ffffff80" Then Conf_TextBox9.Text = "Yellow"
                If Conf_TextBox9.Text = "ffff8040" Then Conf_TextBox9.Text = "Orange"
                If Conf_TextBox9.Text = "ffff8000" Then Conf_TextBox9.Text = "OrangeRed"
                If Conf_TextBox9.Text = "ff804000" Then Conf_TextBox9.Text = "Brown"
                If Conf_TextBox9.Text = "ff80ff80" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff80ff00" Then Conf_TextBox9.Text = "LightGreen"
                If Conf_TextBox9.Text = "ff004000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff808040" Then Conf_TextBox9.Text = "Gray"
                If Conf_TextBox9.Text = "ff00ff80" Then Conf_TextBox9.Text = "MediumSpringGreen"
                If Conf_TextBox9.Text = "ff00ff40" Then Conf_TextBox9.Text = "Lime"
                If Conf_TextBox9.Text = "ff008040" Then Conf_TextBox9.Text = "Teal"
                If Conf_TextBox9.Text = "ff004040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff80ffff" Then Conf_TextBox9.Text = "Skyblue"
                If Conf_TextBox9.Text = "ff004080" Then Conf_TextBox9.Text = "Navy"
                If Conf_TextBox9.Text = "ff408080" Then Conf_TextBox9.Text = "DarkOliveGreen"
                If Conf_TextBox9.Text = "ff0080ff" Then Conf_TextBox9.Text = "Blue"
                If Conf_TextBox9.Text = "ff0080c0" Then Conf_TextBox9.Text = "DeepSkyBlue"
                If Conf_TextBox9.Text = "ff8080ff" Then Conf_TextBox9.Text = "RoyalBlue"
                If Conf_TextBox9.Text = "ff000000" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff000040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80c0" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ff8080c0" Then Conf_TextBox9.Text = "MediumBlue"
                If Conf_TextBox9.Text = "ff800040" Then Conf_TextBox9.Text = "Maroon"
                If Conf_TextBox9.Text = "ff400040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ff400040" Then Conf_TextBox9.Text = "Black"
                If Conf_TextBox9.Text = "ffff80ff" Then Conf_TextBox9.Text = "Pink"
                If Conf_TextBox9.Text = "ffff0080" Then Conf_TextBox9.Text = "Red"
                If Conf_TextBox9.Text = "ff8000ff" Then Conf_TextBox9.Text = "Purple"
                If Conf_TextBox9.Text = "ff400080" Then Conf_TextBox9.Text = "Purple"
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button52.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each offset spinner only schedules a repaint of PictureBox4, so nothing is drawn directly
    ''' here.
    ''' </summary>
    Private Sub Conf_NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conf_NumericUpDown1.ValueChanged
        PictureBox4.Invalidate()
    End Sub

    Private Sub Conf_NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conf_NumericUpDown2.ValueChanged
        PictureBox4.Invalidate()
    End Sub

    Private Sub Conf_NumericUpDown3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conf_NumericUpDown3.ValueChanged
        PictureBox4.Invalidate()
    End Sub

    Private Sub Conf_NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Conf_NumericUpDown4.ValueChanged
        PictureBox4.Invalidate()
    End Sub

    ''' <summary>
    ''' Checked selects the mode that uses spinners 3 and 4 and Button52. Unchecked returns to
    ''' spinners 1 and 2 and Button16. The two sets are always swapped together, so exactly one pair
    ''' of spinners and one colour button is visible.
    ''' </summary>
    Private Sub Cpnf_CheckBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Conf_CheckBox2.MouseClick
        Try
            If Conf_CheckBox2.Checked = True Then
                Conf_NumericUpDown3.Visible = True
                Conf_NumericUpDown4.Visible = True
                Conf_NumericUpDown1.Visible = False
                Conf_NumericUpDown2.Visible = False
                Button52.Visible = True
                Button16.Visible = False
            Else
                Conf_NumericUpDown1.Visible = True
                Conf_NumericUpDown2.Visible = True
                Conf_NumericUpDown3.Visible = False
                Conf_NumericUpDown4.Visible = False
                Button16.Visible = True
                Button52.Visible = False
            End If
            PictureBox4.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Conf_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

#End Region

#Region " Event Watch,  TextBox1.KeyUp and  TextBox1.MouseClick "

    ''' <summary>
    ''' Each key release invalidates PictureBox1, so it repaints as the text is typed.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        PictureBox1.Invalidate()
    End Sub

    ''' <summary>
    ''' Selecting everything on click lets the next keystroke replace the whole text.
    ''' </summary>
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        TextBox1.SelectAll()
    End Sub

#End Region

    ''' <summary>
    ''' Switches to the first tab and then flashes GroupBox7 pink twice, one second per step.
    ''' </summary>
    Private Sub Pic4a_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            TabControl1.SelectedIndex = 0
            ' Sleep blocks the UI thread, so each Refresh is needed to paint the change at once.
            ' Without the Refresh calls, only the final colour would appear, after about four
            ' seconds.
            System.Threading.Thread.Sleep(1000)
            Refresh()

            GroupBox7.BackColor = Color.LightPink
            GroupBox7.Refresh()

            System.Threading.Thread.Sleep(1000)

            GroupBox7.BackColor = SystemColors.Control
            GroupBox7.Refresh()

            System.Threading.Thread.Sleep(1000)
            GroupBox7.BackColor = Color.LightPink
            GroupBox7.Refresh()

            System.Threading.Thread.Sleep(1000)
            GroupBox7.BackColor = SystemColors.Control
            GroupBox7.Refresh()

        Catch ex As Exception
            MessageBox.Show("Private Sub Pic4a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints the preview in shadow or outline mode, then resizes the box to fit the text. A
    ''' non-numeric or non-positive size in My_TextBox2 leaves it unpainted.
    ''' </summary>
    Private Sub PictureBox5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox5.Paint
        ' The box's position is recorded on every paint.
        Try
            Pic5X = PictureBox5.Location.X
            Pic5Y = PictureBox5.Location.Y

            Dim irozmiar As Integer
            Dim bitmapowy As Bitmap
            Dim obrazek As Graphics
            Dim columna As StringFormat

            Dim fname As String
            Dim fontsize As Single
            Dim Style As FontStyle = FontStyle.Regular

            Dim font1 As Font
            Dim Brush1, Brush2 As System.Drawing.SolidBrush
            Dim PadX As Integer = 0, PadY As Integer = 0

            If My_TextBox4.Text = "True" Then
                Style = Style Or FontStyle.Bold
            Else
                Style = Style And Not FontStyle.Bold
            End If

            If My_TextBox5.Text = "True" Then
                Style = Style Or FontStyle.Italic
            Else
                Style = Style And Not FontStyle.Italic
            End If

            If My_TextBox6.Text = "True" Then
                Style = Style Or FontStyle.Underline
            Else
                Style = Style And Not FontStyle.Underline
            End If

            fname = My_TextBox1.Text
            If Not Single.TryParse(My_TextBox2.Text, fontsize) OrElse fontsize <= 0 Then Exit Sub
            font1 = New Font(fname, fontsize, Style)
            Brush1 = New System.Drawing.SolidBrush(System.Drawing.Color.FromName(My_TextBox3.Text))
            Brush2 = New System.Drawing.SolidBrush(System.Drawing.Color.FromName(My_TextBox8.Text))


            ' Unchecked selects shadow mode: a Brush2 copy at the origin with a Brush1 copy drawn
            ' over it at the spinner offset.
            If My_CheckBox2.Checked = False Then
                ' one brush - in this case Brush1 is drawing but   
                ' you can change brush1 or brush2 to other brush - this is not cloning

                ' X, Y for Brush1
                Dim NewX As Integer = Convert.ToInt32(My_NumericUpDown1.Value)
                Dim NewY As Integer = Convert.ToInt32(My_NumericUpDown2.Value)
                ' Only positive offsets enlarge the box. A negative offset places the Brush1 copy
                ' above or left of the origin, where it is clipped, and adds no padding.
                PadX = Math.Max(0, NewX) : PadY = Math.Max(0, NewY)

                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                If My_CheckBox3.Checked = True Then
                    ' When My_CheckBox3 is checked, "de " is put before the text. The sizing step
                    ' below allows for this by adding 80 instead of 10 to the width.
                    e.Graphics.DrawString("de " & MyT_TextBox1.Text, font1, Brush2, 0, 0)
                    e.Graphics.DrawString("de " & MyT_TextBox1.Text, font1, Brush1, NewX, NewY)

                Else
                    e.Graphics.DrawString(MyT_TextBox1.Text, font1, Brush2, 0, 0)
                    e.Graphics.DrawString(MyT_TextBox1.Text, font1, Brush1, NewX, NewY)

                End If

            Else
                ' X, Y for Brush1
                Dim NewX As Integer = 2
                ' Outline mode anchors the drawing at (2, 2) so the outline has room on its top
                ' and left sides.
                Dim NewY As Integer = 2

                ' X, Y for Brush2
                Dim Brush2_txt As SolidBrush
                Brush2_txt = New System.Drawing.SolidBrush(System.Drawing.Color.FromName(My_TextBox9.Text))
                Dim NewX_2 As Integer = Convert.ToInt32(My_NumericUpDown3.Value)
                Dim NewY_2 As Integer = Convert.ToInt32(My_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using font1_a As New Font(fname, fontsize, Style)

                    Dim I As Integer
                    Dim J As Integer
                    ' Both loops run from -NewX_2 to NewX_2, so the outline brush is stamped on a
                    ' square of (2*NewX_2+1)^2 positions. With NewX_2 = 2, that is 25 draws around
                    ' (2, 2), giving a border two pixels thick. A negative NewX_2 makes the loops
                    ' run zero times, so no outline is drawn.
                    For I = -NewX_2 To NewX_2
                        For J = -NewX_2 To NewX_2

                            If My_CheckBox3.Checked = False Then
                                e.Graphics.DrawString(MyT_TextBox1.Text, font1_a, Brush2_txt, NewX + I, NewY + J)
                            Else
                                e.Graphics.DrawString("de " & MyT_TextBox1.Text, font1_a, Brush2_txt, NewX + I, NewY + J)

                            End If
                        Next
                    Next

                    If My_CheckBox3.Checked = False Then
                        ' The fill text is drawn last, on top of the outline, shifted by NewY_2 on
                        ' both axes from (2, 2). NewY_2 therefore moves the fill relative to the
                        ' outline.
                        e.Graphics.DrawString(MyT_TextBox1.Text, font1_a, Brush1, NewX + NewY_2, NewY + NewY_2)
                    Else
                        e.Graphics.DrawString("de " & MyT_TextBox1.Text, font1_a, Brush1, NewX + NewY_2, NewY + NewY_2)
                    End If

                End Using
                Brush2_txt.Dispose()
                ' The padding is the fixed 2 plus the larger spinner value, with that value
                ' floored at zero. For example, NewX_2 = 3 and NewY_2 = 1 give PadX = PadY = 5.
                PadX = NewX + Math.Max(0, Math.Max(NewX_2, NewY_2))
                PadY = NewY + Math.Max(0, Math.Max(NewX_2, NewY_2))
            End If


            Dim font As New Font(fname, fontsize, Style)
            ' The scratch bitmap only supplies a Graphics for measuring. Its 580-pixel width is
            ' also passed as the layout width, so longer text wraps and the measured height grows.
            bitmapowy = New Bitmap(580, 580)
            columna = New StringFormat()
            irozmiar = 580
            obrazek = Graphics.FromImage(bitmapowy)

            ' Drawing onto the scratch bitmap has no visible effect, because the bitmap is
            ' disposed before the handler ends.
            obrazek.DrawString(MyT_TextBox1.Text, font, Brushes.Black, 0, 0, columna)
            ' Measurement uses the drawing style, without the "de " prefix. The offsets are added
            ' to the box size below.
            Dim sizeF1 As SizeF = obrazek.MeasureString(MyT_TextBox1.Text, font, irozmiar, columna)

            If My_CheckBox3.Checked = True Then
                ' The measured size plus the fixed margin and padding gives the new box size. For
                ' example, a width of 120.4 with PadX = 5 and the prefix unchecked gives
                ' CInt(120.4 + 10 + 5) = 135.
                PictureBox5.Width = CInt(sizeF1.Width + 80 + PadX) ' You can play with this number to have a better fit

                PictureBox5.Height = CInt(sizeF1.Height + 3 + PadY)
            Else
                PictureBox5.Width = CInt(sizeF1.Width + 10 + PadX) ' You can play with this number to have a better fit

                PictureBox5.Height = CInt(sizeF1.Height + 3 + PadY)
            End If
            ' BringToFront keeps the preview above any sibling controls it now overlaps after
            ' resizing.
            PictureBox5.BringToFront()
            obrazek.Dispose()
            bitmapowy.Dispose()
            columna.Dispose()
            font.Dispose()
            font1.Dispose()
            Brush1.Dispose()
            Brush2.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox5.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
