' Lets the user drag two picture boxes around the form and style a line of text for them: a font
' dialog and two color dialogs fill text boxes that hold the font name, size, style flags and
' color names. PictureBox32_Paint reads those text boxes and draws MyT_TextBox2's text in one of
' two modes, chosen by My_CheckBox2. In the shadow mode a background copy is drawn with the
' foreground copy offset over it; in the outline mode many background copies surround the
' foreground copy. The color buttons, check boxes and numeric boxes store their state in the text
' boxes and then invalidate the picture boxes so that Paint redraws from that state. Every handler
' catches its own exceptions and reports them in a message box that names the handler.
Option Strict Off

Imports System.Threading                     'Thread.Sleep(5000)
Imports System.Drawing.Drawing2D             'PathGradientBrush
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a drag or prepares the context menu. A left press stores where the cursor sits inside
    ''' PictureBox5, and PictureBox5_MouseMove reads that offset while the button stays down.
    ''' </summary>
    Private Sub PictureBox5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.X and e.Y are relative to the picture box, so this is the grab point inside it
                ' and not a size.
                PictureBox5_NewSize = New Size(e.X, e.Y)
            End If
            ' The shared menu is cleared on every press, so a right press always holds only Pic5a
            ' and never piles up duplicate items.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic5a})
                PictureBox5.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox5.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves PictureBox5 while the left button is held, using the grab offset saved in
    ''' PictureBox5_MouseDown.
    ''' </summary>
    Private Sub PictureBox5_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox5.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try

                ' Subtracting the grab offset keeps the same point of the box under the cursor.
                ' With a grab at (10,5) and the cursor at form point (110,105), the box moves to
                ' (100,100).
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox5_NewSize
                ' The new position is kept in Pic5X and Pic5Y for the rest of the form.
                Pic5X = PictureBox5.Location.X
                Pic5Y = PictureBox5.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox5.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Opens a font dialog seeded from the text boxes, writes the chosen font and color back into
    ''' them, and then draws the text on PictureBox5 twice to make a shadow.
    ''' </summary>
    Private Sub My_Button1_MouseClick1(sender As Object, e As MouseEventArgs) Handles My_Button1.MouseClick
        Dim Fnt As Font
        Dim FntStyl As FontStyle
        Dim FntStr, FntClr As String
        Dim FntSz As Single
        Dim dialog As FontDialog
        '-------------------------------------
        Dim Fng As System.Drawing.Graphics
        Dim fnt2 As System.Drawing.Font
        Dim BC As SolidBrush
        Dim BC2 As SolidBrush
        Dim Pic5_NewSizeX, Pic5_NewSizeY As Integer '(1-4)x(1-4)y
        '-------------------------------------
        Try
            FntStyl = FontStyle.Regular
            FntStr = My_TextBox1.Text
            ' Convert.ToSingle throws on text that is not a number, so an empty size box ends in
            ' the Catch message before any dialog opens.
            FntSz = Convert.ToSingle(My_TextBox2.Text)
            FntClr = My_TextBox3.Text

            ' Each style flag is stored as the text "True" or "False". Any other text counts as
            ' off.
            If My_TextBox4.Text = "True" Then 'bold
                FntStyl = FntStyl Or FontStyle.Bold
            Else
                FntStyl = FntStyl And Not (FontStyle.Bold)
            End If
            If My_TextBox5.Text = "True" Then 'italic
                FntStyl = FntStyl Or FontStyle.Italic
            Else
                FntStyl = FntStyl And Not (FontStyle.Italic)
            End If
            If My_TextBox6.Text = "True" Then 'underline
                FntStyl = FntStyl Or FontStyle.Underline
            Else
                FntStyl = FntStyl And Not (FontStyle.Underline)
            End If
            ' The Font constructor throws on a size of zero or less, which also lands in the Catch
            ' block.
            fnt2 = New Font(FntStr, FntSz, FntStyl)
            '---------------------------------------------------------
            dialog = New FontDialog
            dialog.Font = fnt2
            dialog.Color = System.Drawing.Color.FromName(FntClr)
            dialog.ShowColor = True
            ' On Cancel nothing is written back, and the objects created so far are disposed
            ' first.
            If dialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                dialog.Dispose()
                fnt2.Dispose()
                Exit Sub
            End If
            ' From here on the dialog's font is the source of the name, size and flags copied into
            ' the text boxes.
            fnt2 = dialog.Font
            My_TextBox1.Text = fnt2.Name
            My_TextBox2.Text = fnt2.Size.ToString
            If (fnt2.Style And System.Drawing.FontStyle.Bold) = System.Drawing.FontStyle.Bold Then
                My_TextBox4.Text = "True"
                FntStyl = FntStyl Or FontStyle.Bold
            Else
                My_TextBox4.Text = "False"
                FntStyl = FntStyl And Not (FontStyle.Bold)
            End If
            If (fnt2.Style And System.Drawing.FontStyle.Italic) = System.Drawing.FontStyle.Italic Then
                My_TextBox5.Text = "True"
                FntStyl = FntStyl Or FontStyle.Italic
            Else
                My_TextBox5.Text = "False"
                FntStyl = FntStyl And Not (FontStyle.Italic)
            End If
            If (fnt2.Style And System.Drawing.FontStyle.Underline) = System.Drawing.FontStyle.Underline Then
                My_TextBox6.Text = "True"
                FntStyl = FntStyl Or FontStyle.Underline
            Else
                My_TextBox6.Text = "False"
                FntStyl = FntStyl And Not (FontStyle.Underline)
            End If
            ' The dialog's style replaces the bit-by-bit result built just above, so FntStyl ends
            ' up exactly equal to the chosen style.
            FntStyl = fnt2.Style
            My_TextBox7.Text = FntStyl.ToString
            ' The color name goes back into My_TextBox3 so that later Color.FromName calls,
            ' including the one in PictureBox32_Paint, can rebuild the foreground brush.
            My_TextBox3.Text = dialog.Color.Name
            My_TextBox3.BackColor = dialog.Color
            PictureBox5.Image = Nothing
            '---------------------------------------------------------
            FntStr = My_TextBox1.Text
            ' The size is read back from the text box that was just filled, so the drawn font
            ' matches what the box now shows.
            FntSz = Convert.ToSingle(My_TextBox2.Text)
            Fnt = New Font(FntStr, FntSz, FntStyl)
            '-------------------------------------
            BC2 = New SolidBrush(System.Drawing.Color.FromName(My_TextBox3.Text))
            BC = New SolidBrush(System.Drawing.Color.FromName(My_TextBox8.Text))
            ' The two numeric boxes give the pixel offset of the foreground copy from the
            ' background copy.
            Pic5_NewSizeX = Convert.ToInt32(My_NumericUpDown1.Value)
            Pic5_NewSizeY = Convert.ToInt32(My_NumericUpDown2.Value)
            ' Drawing goes straight onto the control's surface through CreateGraphics and is not
            ' stored in PictureBox5.Image.
            Fng = PictureBox5.CreateGraphics
            ' When My_CheckBox3 is checked, the text "de " is put before the text. The background
            ' copy is drawn at (0,0) and the foreground copy at the offset, so with an offset of
            ' (3,2) the shadow shows 3 px to the left and 2 px above.
            If My_CheckBox3.Checked = True Then
                Fng.DrawString("de " & MyT_TextBox1.Text, Fnt, BC, 0, 0)  '1=old
                Fng.DrawString("de " & MyT_TextBox1.Text, Fnt, BC2, Pic5_NewSizeX, Pic5_NewSizeY)  '2=new background
            Else
                Fng.DrawString(MyT_TextBox1.Text, Fnt, BC, 0, 0)  '1=old
                Fng.DrawString(MyT_TextBox1.Text, Fnt, BC2, Pic5_NewSizeX, Pic5_NewSizeY)  '2=new background
            End If
            Fng.Dispose()
            Fnt.Dispose()
            fnt2.Dispose()
            BC.Dispose()
            BC2.Dispose()
            dialog.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles My_Button1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the background or shadow color for My_TextBox8. PictureBox32_Paint reads that text
    ''' back through Color.FromName.
    ''' </summary>
    Private Sub My_Button2_MouseClick1(sender As Object, e As MouseEventArgs) Handles My_Button2.MouseClick
        '***************************************************************************************************
        Dim res As DialogResult
        Try
            ' ColorDialog1 is shared with My_Button3_MouseClick1, so it opens on whichever color
            ' was last picked by either button.
            res = ColorDialog1.ShowDialog 'We open the dialogue window
            If res = System.Windows.Forms.DialogResult.OK Then
                My_TextBox8.BackColor = ColorDialog1.Color
                ' Color.Name gives a known color's name, but a color built from ARGB values has
                ' its hex digits as its name. Color.FromName resolves only known names, so the
                ' checks below swap listed hex names for a named color.
                My_TextBox8.Text = ColorDialog1.Color.Name
                ' Each check is a separate If, but a replacement name never equals a later hex
                ' string, so at most one of them changes the text. Hex values not in the list stay
                ' as they are.
                If My_TextBox8.Text = "ffff8080" Then
                    My_TextBox8.Text = "Orange"
                End If
                If My_TextBox8.Text = "ff804040" Then
                    My_TextBox8.Text = "SaddleBrown"
                End If
                If My_TextBox8.Text = "ff400000" Then
                    My_TextBox8.Text = "Brown"
                End If
                If My_TextBox8.Text = "ffffff80" Then
                    My_TextBox8.Text = "Yellow"
                End If
                If My_TextBox8.Text = "ffff8040" Then
                    My_TextBox8.Text = "Orange"
                End If
                If My_TextBox8.Text = "ffff8000" Then
                    My_TextBox8.Text = "OrangeRed"
                End If
                If My_TextBox8.Text = "ff804000" Then
                    My_TextBox8.Text = "Brown"
                End If
                If My_TextBox8.Text = "ff80ff80" Then
                    My_TextBox8.Text = "Lime"
                End If
                If My_TextBox8.Text = "ff80ff00" Then
                    My_TextBox8.Text = "LightGreen"
                End If
                If My_TextBox8.Text = "ff004000" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ff808040" Then
                    My_TextBox8.Text = "Gray"
                End If
                If My_TextBox8.Text = "ff00ff80" Then
                    My_TextBox8.Text = "MediumSpringGreen"
                End If
                If My_TextBox8.Text = "ff00ff40" Then
                    My_TextBox8.Text = "Lime"
                End If
                If My_TextBox8.Text = "ff008040" Then
                    My_TextBox8.Text = "Teal"
                End If
                If My_TextBox8.Text = "ff004040" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ff80ffff" Then
                    My_TextBox8.Text = "Skyblue"
                End If
                If My_TextBox8.Text = "ff004080" Then
                    My_TextBox8.Text = "Navy"
                End If
                If My_TextBox8.Text = "ff408080" Then
                    My_TextBox8.Text = "DarkOliveGreen"
                End If
                If My_TextBox8.Text = "ff0080ff" Then
                    My_TextBox8.Text = "Blue"
                End If
                If My_TextBox8.Text = "ff0080c0" Then
                    My_TextBox8.Text = "DeepSkyBlue"
                End If
                If My_TextBox8.Text = "ff8080ff" Then
                    My_TextBox8.Text = "RoyalBlue"
                End If
                If My_TextBox8.Text = "ff000000" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ff000040" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ffff80c0" Then
                    My_TextBox8.Text = "Pink"
                End If
                If My_TextBox8.Text = "ff8080c0" Then
                    My_TextBox8.Text = "MediumBlue"
                End If
                If My_TextBox8.Text = "ff800040" Then
                    My_TextBox8.Text = "Maroon"
                End If
                If My_TextBox8.Text = "ff400040" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ff400040" Then
                    My_TextBox8.Text = "Black"
                End If
                If My_TextBox8.Text = "ffff80ff" Then
                    My_TextBox8.Text = "Pink"
                End If
                If My_TextBox8.Text = "ffff0080" Then
                    My_TextBox8.Text = "Red"
                End If
                If My_TextBox8.Text = "ff8000ff" Then
                    My_TextBox8.Text = "Purple"
                End If
                If My_TextBox8.Text = "ff400080" Then
                    My_TextBox8.Text = "Purple"
                End If
                ' Both boxes are repainted so that the new color shows at once.
                PictureBox5.Invalidate()
                PictureBox32.Invalidate()

            End If
        Catch ex As Exception
            MessageBox.Show("Handles My_Button2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Does the same for My_TextBox9, which holds the outline color used only when My_CheckBox2
    ''' selects the outline mode in PictureBox32_Paint.
    ''' </summary>
    Private Sub My_Button3_MouseClick1(sender As Object, e As MouseEventArgs) Handles My_Button3.MouseClick
        '***************************************************************************************************
        Dim res As DialogResult
        Try
            res = ColorDialog1.ShowDialog 'We open the dialogue window
            If res = System.Windows.Forms.DialogResult.OK Then
                My_TextBox9.BackColor = ColorDialog1.Color
                ' The same hex-to-name mapping as in My_Button2_MouseClick1 is applied, so that
                ' Color.FromName can rebuild this color in Paint.
                My_TextBox9.Text = ColorDialog1.Color.Name
                If My_TextBox9.Text = "ffff8080" Then
                    My_TextBox9.Text = "Orange"
                End If
                If My_TextBox9.Text = "ff804040" Then
                    My_TextBox9.Text = "SaddleBrown"
                End If
                If My_TextBox9.Text = "ff400000" Then
                    My_TextBox9.Text = "Brown"
                End If
                If My_TextBox9.Text = "ffffff80" Then
                    My_TextBox9.Text = "Yellow"
                End If
                If My_TextBox9.Text = "ffff8040" Then
                    My_TextBox9.Text = "Orange"
                End If
                If My_TextBox9.Text = "ffff8000" Then
                    My_TextBox9.Text = "OrangeRed"
                End If
                If My_TextBox9.Text = "ff804000" Then
                    My_TextBox9.Text = "Brown"
                End If
                If My_TextBox9.Text = "ff80ff80" Then
                    My_TextBox9.Text = "Lime"
                End If
                If My_TextBox9.Text = "ff80ff00" Then
                    My_TextBox9.Text = "LightGreen"
                End If
                If My_TextBox9.Text = "ff004000" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ff808040" Then
                    My_TextBox9.Text = "Gray"
                End If
                If My_TextBox9.Text = "ff00ff80" Then
                    My_TextBox9.Text = "MediumSpringGreen"
                End If
                If My_TextBox9.Text = "ff00ff40" Then
                    My_TextBox9.Text = "Lime"
                End If
                If My_TextBox9.Text = "ff008040" Then
                    My_TextBox9.Text = "Teal"
                End If
                If My_TextBox9.Text = "ff004040" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ff80ffff" Then
                    My_TextBox9.Text = "Skyblue"
                End If
                If My_TextBox9.Text = "ff004080" Then
                    My_TextBox9.Text = "Navy"
                End If
                If My_TextBox9.Text = "ff408080" Then
                    My_TextBox9.Text = "DarkOliveGreen"
                End If
                If My_TextBox9.Text = "ff0080ff" Then
                    My_TextBox9.Text = "Blue"
                End If
                If My_TextBox9.Text = "ff0080c0" Then
                    My_TextBox9.Text = "DeepSkyBlue"
                End If
                If My_TextBox9.Text = "ff8080ff" Then
                    My_TextBox9.Text = "RoyalBlue"
                End If
                If My_TextBox9.Text = "ff000000" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ff000040" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ffff80c0" Then
                    My_TextBox9.Text = "Pink"
                End If
                If My_TextBox9.Text = "ff8080c0" Then
                    My_TextBox9.Text = "MediumBlue"
                End If
                If My_TextBox9.Text = "ff800040" Then
                    My_TextBox9.Text = "Maroon"
                End If
                If My_TextBox9.Text = "ff400040" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ff400040" Then
                    My_TextBox9.Text = "Black"
                End If
                If My_TextBox9.Text = "ffff80ff" Then
                    My_TextBox9.Text = "Pink"
                End If
                If My_TextBox9.Text = "ffff0080" Then
                    My_TextBox9.Text = "Red"
                End If
                If My_TextBox9.Text = "ff8000ff" Then
                    My_TextBox9.Text = "Purple"
                End If
                If My_TextBox9.Text = "ff400080" Then
                    My_TextBox9.Text = "Purple"
                End If
                PictureBox5.Invalidate()
                PictureBox32.Invalidate()

            End If
        Catch ex As Exception
            MessageBox.Show("Handles My_Button3.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Switches the controls between the two drawing modes. Checked shows the outline spread boxes
    ''' (NumericUpDown3/4) and the outline color button; unchecked shows the shadow offset boxes
    ''' (NumericUpDown1/2) and the shadow color button. My_Button1 stays visible in both modes.
    ''' </summary>
    Private Sub My_CheckBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles My_CheckBox2.MouseClick
        '***************************************************************************************************
        Try
            If My_CheckBox2.Checked = True Then
                My_NumericUpDown3.Visible = True
                My_NumericUpDown4.Visible = True
                My_Button1.Visible = True
                My_Button3.Visible = True
                My_NumericUpDown1.Visible = False
                My_NumericUpDown2.Visible = False
                My_Button2.Visible = False

            Else
                My_NumericUpDown1.Visible = True
                My_NumericUpDown2.Visible = True
                My_Button1.Visible = True
                My_Button2.Visible = True
                My_NumericUpDown3.Visible = False
                My_NumericUpDown4.Visible = False
                My_Button3.Visible = False

            End If
            ' PictureBox32_Paint branches on this check box, so both boxes are repainted in the
            ' new mode.
            PictureBox5.Invalidate()
            PictureBox32.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles My_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows My_CheckBox3's state by color (red when checked, black when not).
    ''' My_Button1_MouseClick1 reads the same state to decide whether to put "de " before the text.
    ''' </summary>
    Private Sub My_CheckBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles My_CheckBox3.MouseClick
        '***************************************************************************************************
        Dim msg As String
        Try
            ' With Option Strict Off, the Boolean becomes the text "True" or "False" here.
            msg = My_CheckBox3.Checked
            If msg = "" Then
                My_CheckBox3.Checked = True
            End If
            If My_CheckBox3.Checked = True Then
                My_CheckBox3.Text = "de "
                My_CheckBox3.ForeColor = Color.Red
            Else
                My_CheckBox3.Checked = False

                My_CheckBox3.Text = "de "
                My_CheckBox3.ForeColor = Color.Black
            End If

            PictureBox5.Invalidate()


        Catch ex As Exception
            MessageBox.Show("Handles My_CheckBox3.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the preview box PictureBox32 on or off. PictureBox32_Paint also reads this check box,
    ''' both to draw the shadow mode and to resize the box.
    ''' </summary>
    Private Sub My_CheckBox4_MouseClick(sender As Object, e As MouseEventArgs) Handles My_CheckBox4.MouseClick
        '***************************************************************************************************
        Dim msg As String
        Try
            msg = My_CheckBox4.Checked
            If msg = "" Then
                My_CheckBox4.Checked = False
            End If
            If My_CheckBox4.Checked = True Then
                ' The box is hidden when off, not just left blank, so it cannot cover other
                ' controls.
                PictureBox32.Visible = True
                My_CheckBox4.Text = "ON"
                My_CheckBox4.ForeColor = Color.Red
            Else
                PictureBox32.Visible = False
                My_CheckBox4.Text = "OFF"
                My_CheckBox4.ForeColor = Color.Black
            End If

            PictureBox32.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles My_CheckBox4.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Each offset or spread change repaints both boxes, so PictureBox32_Paint redraws at once with
    ''' the new value.
    ''' </summary>
    Private Sub My_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles My_NumericUpDown1.ValueChanged
        '***************************************************************************************************
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub

    Private Sub My_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles My_NumericUpDown2.ValueChanged
        '***************************************************************************************************
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub

    Private Sub My_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles My_NumericUpDown3.ValueChanged
        '***************************************************************************************************
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub

    Private Sub My_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles My_NumericUpDown4.ValueChanged
        '***************************************************************************************************
        PictureBox5.Invalidate()
        PictureBox32.Invalidate()
    End Sub


    ''' <summary>
    ''' Repaints PictureBox5 after each key so that its drawing follows the edited text.
    ''' </summary>
    Private Sub MyT_TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles MyT_TextBox1.KeyUp
        '***************************************************************************************************
        PictureBox5.Invalidate()
    End Sub

    ''' <summary>
    ''' Runs from the Pic5a item that PictureBox5's right-click menu shows. It switches to the
    ''' second tab and flashes GroupBox1 pink twice.
    ''' </summary>
    Private Sub Pic5a_Click(sender As Object, e As EventArgs)
        '***************************************************************************************************
        Try
            TabControl1.SelectedIndex = 1
            ' Thread.Sleep blocks the UI thread, so the whole sequence freezes the form for about
            ' four seconds.
            Thread.Sleep(1000)
            ' Because the message loop is blocked, Refresh is needed to paint each step at once.
            ' Invalidate alone would show nothing until the sleeps end.
            Me.Refresh()
            GroupBox1.BackColor = Color.LightPink
            GroupBox1.Refresh()
            Thread.Sleep(1000)
            GroupBox1.BackColor = SystemColors.Control
            GroupBox1.Refresh()
            Thread.Sleep(1000)
            GroupBox1.BackColor = Color.LightPink
            GroupBox1.Refresh()
            Thread.Sleep(1000)
            GroupBox1.BackColor = SystemColors.Control
            GroupBox1.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic5a_Click" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


#Region "PictureBoxes"


    ''' <summary>
    ''' Draws MyT_TextBox2's text on PictureBox32 from the font, color and offset settings, then
    ''' sizes the box to fit the text plus the room the effect needs.
    ''' </summary>
    Private Sub PictureBox32_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox32.Paint
        ''***************************************************************************************************
        Dim G As Graphics

        Try
            'Create a Font object to paint the text in.
            Dim FntStyl As FontStyle
            FntStyl = FontStyle.Regular
            ' The style is rebuilt from the "True"/"False" text boxes that My_Button1_MouseClick1
            ' fills.
            If My_TextBox4.Text = "True" Then 'bold
                FntStyl = FntStyl Or FontStyle.Bold
            Else
                FntStyl = FntStyl And Not (FontStyle.Bold)
            End If
            If My_TextBox5.Text = "True" Then 'italic
                FntStyl = FntStyl Or FontStyle.Italic
            Else
                FntStyl = FntStyl And Not (FontStyle.Italic)
            End If
            If My_TextBox6.Text = "True" Then 'underline
                FntStyl = FntStyl Or FontStyle.Underline
            Else
                FntStyl = FntStyl And Not (FontStyle.Underline)
            End If


            Dim FntStr As String = My_TextBox1.Text
            Dim FntSz As Single
            ' A missing, non-numeric, zero or negative size ends the paint quietly instead of
            ' letting the Font constructor throw on every repaint.
            If Not Single.TryParse(My_TextBox2.Text, FntSz) OrElse FntSz <= 0 Then Exit Sub
            Dim Fnt As New Font(FntStr, FntSz, FntStyl)

            'Create a solid brush.
            Dim ForeGr_Brush As New SolidBrush(System.Drawing.Color.FromName(My_TextBox3.Text))
            ' My_TextBox8 holds the shadow-mode background color. Only a known color name resolves
            ' here.
            Dim backGr_Brush As New SolidBrush(System.Drawing.Color.FromName(My_TextBox8.Text))
            ' PadX and PadY collect the extra room the effect needs beyond the measured text.
            Dim PadX As Integer = 0, PadY As Integer = 0


            ' Shadow mode: the background copy is drawn at (0,0) and the foreground copy at the
            ' NumericUpDown1/2 offset.
            If My_CheckBox2.Checked = False Then
                Dim Pic5_NewSizeX, Pic5_NewSizeY As Integer '(1-4)x(1-4)y
                Pic5_NewSizeX = Convert.ToInt32(My_NumericUpDown1.Value)
                Pic5_NewSizeY = Convert.ToInt32(My_NumericUpDown2.Value)
                ' Only positive offsets widen the box. A negative offset pushes the foreground up
                ' or left past the origin, so it adds no room on the right or bottom.
                PadX = Math.Max(0, Pic5_NewSizeX) : PadY = Math.Max(0, Pic5_NewSizeY)

                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                ' In this mode text is drawn only while My_CheckBox4 is on, which is also when the
                ' box is visible.
                If My_CheckBox4.Checked = True Then
                    e.Graphics.DrawString(MyT_TextBox2.Text, Fnt, backGr_Brush, 0, 0) 'new background
                    e.Graphics.DrawString(MyT_TextBox2.Text, Fnt, ForeGr_Brush, Pic5_NewSizeX, Pic5_NewSizeY) 'new letters over background
                End If
            Else
                ' Outline mode: the background text is drawn many times around a fixed base point
                ' to form a border, and the foreground text is drawn on top.
                Dim DiffuseX_1, DiffuseY_1 As Integer '(1-4)x(1-4)y
                Dim Pic5_NewSizeX, Pic5_NewSizeY As Integer '(1-4)x(1-4)y
                ' The base point (2,2) leaves room for the copies that fall left of or above the
                ' text.
                DiffuseX_1 = 2
                DiffuseY_1 = 2
                Dim backGr_Solidbrush As New SolidBrush(System.Drawing.Color.FromName(My_TextBox9.Text))
                Pic5_NewSizeX = Convert.ToInt32(My_NumericUpDown3.Value)
                Pic5_NewSizeY = Convert.ToInt32(My_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Using f As Font = New Font(FntStr, FntSz, FntStyl)
                    ' The nested loops cover every offset from -n to +n on both axes, where n is
                    ' My_NumericUpDown3. That is (2n+1)² draws; n = 2 gives 25 copies spread from
                    ' (0,0) to (4,4).
                    For i = -Pic5_NewSizeX To Pic5_NewSizeX
                        For j = -Pic5_NewSizeX To Pic5_NewSizeX
                            e.Graphics.DrawString(MyT_TextBox2.Text, f, backGr_Solidbrush, DiffuseX_1 + i, DiffuseY_1 + j)
                        Next
                    Next
                    ' The foreground copy sits at the base point shifted by My_NumericUpDown4 on
                    ' both axes.
                    e.Graphics.DrawString(MyT_TextBox2.Text, f, ForeGr_Brush, DiffuseX_1 + Pic5_NewSizeY, DiffuseY_1 + Pic5_NewSizeY)
                End Using
                backGr_Solidbrush.Dispose()
                ' The padding is the base point plus the larger of the two numeric values. With n
                ' = 2 and a shift of 1 that is 2 + 2 = 4 on each axis.
                PadX = DiffuseX_1 + Math.Max(0, Math.Max(Pic5_NewSizeX, Pic5_NewSizeY))
                PadY = DiffuseY_1 + Math.Max(0, Math.Max(Pic5_NewSizeX, Pic5_NewSizeY))
            End If


            '***************************************************************************************************
            Dim Fnt2 As New Font(FntStr, FntSz, FntStyl)
            'Bitmap with our text
            Dim bmp As New Bitmap(580, 580)

            'Create a graphics using the bitmap
            Dim SF As New StringFormat
            ' The measuring area is 580 px, so Height caps the layout width passed to
            ' MeasureString below.
            Dim Height As Integer
            'Set for rough estimates first 
            Height = 580
            ' The text is measured with the drawing style. The shadow offset or the outline spread
            ' is added to the box size below.
            G = Graphics.FromImage(bmp)
            G.DrawString(MyT_TextBox2.Text, Fnt2, Brushes.Black, 0, 0, SF)
            ' The text is measured with the same font and style that is drawn, so the box fits the
            ' drawn text.
            Dim sz As SizeF = G.MeasureString(MyT_TextBox2.Text, Fnt2, Height, SF)
            ' The box is resized only while the preview is on. A measured 120.4 × 30 text with
            ' PadX = PadY = 4 gives Width CInt(134.4) = 134 and Height 39.
            If My_CheckBox4.Checked = True Then
                PictureBox32.Width = CInt(sz.Width + 10 + PadX)
                PictureBox32.Height = CInt(sz.Height + 5 + PadY)
            End If
            ' Every GDI object created in this paint is disposed here, because Paint runs again on
            ' each Invalidate.
            G.Dispose()
            bmp.Dispose()
            SF.Dispose()
            Fnt2.Dispose()
            Fnt.Dispose()
            ForeGr_Brush.Dispose()
            backGr_Brush.Dispose()

            ' The preview is kept in front of other controls after each paint.
            PictureBox32.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox32.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the grab point inside PictureBox32 for PictureBox32_MouseMove. Unlike PictureBox5, a
    ''' right press adds no menu items; it only clears the shared menu.
    ''' </summary>
    Private Sub PictureBox32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox32_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox32.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drags PictureBox32 with the left button, keeping the grab point under the cursor, and saves
    ''' the position in Pic32X and Pic32Y.
    ''' </summary>
    Private Sub PictureBox32_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox32.MouseMove
        '***************************************************************************************************
        If e.Button = System.Windows.Forms.MouseButtons.Left Then

            Try

                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox32_NewSize
                Pic32X = PictureBox32.Location.X
                Pic32Y = PictureBox32.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox32.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

#End Region 'PictureBoxes 
End Class
