' Renders a styled text preview on PictureBox29 and a draggable red "Q" marker on PictureBox53.
' The font family, size, style flags (stored as "True"/"False" strings) and color names are kept
' in the Qth_ text boxes. The font button and the two color buttons write into those boxes, and
' the Paint handler reads them back on every repaint to rebuild the font and brushes. The preview
' text comes from whichever of TextBox54 to TextBox57 matches the selected TabControl5 page. The
' marker's position is held in Pic53X/Pic53Y: the mouse handlers update it, and the marker's Paint
' handler clamps it to PictureBox1.
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.VisualBasic.FileIO
Imports System.Threading
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Media
Imports Pth_Classes

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only while Qth_CheckBox1 is checked. Each paint rebuilds the font and brushes from the
    ''' text boxes and draws the text in one of two modes. It then resizes PictureBox29 to the
    ''' measured text plus the reach of the offset or outline, so the box follows the text as
    ''' settings change. Any exception shows a message box naming this handler instead of escaping
    ''' the paint.
    ''' </summary>
    Private Sub PictureBox29_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox29.Paint
        If Qth_CheckBox1.Checked = True Then
            Try

                ' Each flag is on only when its text box holds exactly "True", the form the font
                ' button writes; any other text, including an empty box, leaves the flag off.
                Dim style As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then
                    style = style Or FontStyle.Bold
                Else
                    style = style And Not FontStyle.Bold
                End If

                If Qth_TextBox5.Text = "True" Then
                    style = style Or FontStyle.Italic
                Else
                    style = style And Not FontStyle.Italic
                End If

                If Qth_TextBox6.Text = "True" Then
                    style = style Or FontStyle.Underline
                Else
                    style = style And Not FontStyle.Underline
                End If

                Dim familyname As String = Qth_TextBox1.Text
                ' A non-numeric size, or one of zero or less, ends this paint without a message
                ' box.
                Dim fontsize As Single
                If Not Single.TryParse(Qth_TextBox2.Text, fontsize) OrElse fontsize <= 0 Then Exit Sub

                Dim aFont As New Font(familyname, fontsize, style)

                ' Color.FromName resolves color names, which is why both color buttons turn hex
                ' names into named colors before storing them. TextBox3 holds the text color and
                ' TextBox8 the color drawn underneath.
                Dim ForeColorBrush As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox3.Text))

                Dim BackColorBrush As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox8.Text))
                ' PadX and PadY hold how far the drawing reaches right and down beyond the text
                ' itself; they are added to the measured size at the end.
                Dim PadX As Integer = 0, PadY As Integer = 0

                ' Copies the text of the box that matches the selected TabControl5 page into
                ' Qth_TextBox10, which all drawing below uses. Any other index, including -1 when
                ' no page is selected, leaves Qth_TextBox10 with its previous text.
                Dim tbcseln As Integer = TabControl5.SelectedIndex
                If tbcseln = 0 Then
                    Qth_TextBox10.Text = TextBox54.Text
                End If
                If tbcseln = 1 Then
                    Qth_TextBox10.Text = TextBox55.Text
                End If
                If tbcseln = 2 Then
                    Qth_TextBox10.Text = TextBox56.Text
                End If
                If tbcseln = 3 Then
                    Qth_TextBox10.Text = TextBox57.Text
                End If

                ' Unchecked Qth_CheckBox2 selects offset mode: the text is drawn in the background
                ' color at the origin, then in the text color shifted by the two up-down values,
                ' forming a drop shadow. A negative offset still moves the top copy but adds no
                ' padding; for x = 3 and y = -1 the pad is 3 by 0.
                If Qth_CheckBox2.Checked = False Then

                    Dim x As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim y As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    PadX = Math.Max(0, x) : PadY = Math.Max(0, y)

                    ' The hint must be set before drawing, since it affects only later DrawString
                    ' calls on this Graphics.
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    e.Graphics.DrawString(Qth_TextBox10.Text, aFont, BackColorBrush, 0, 0)

                    e.Graphics.DrawString(Qth_TextBox10.Text, aFont, ForeColorBrush, x, y)


                Else

                    ' Checked selects outline mode, anchored at (2, 2). The shadow color is
                    ' stamped at every whole-pixel offset in a square of half-width fx. For
                    ' example, fx = 2 gives 5 × 5 = 25 copies spanning (0, 0) to (4, 4), and fx =
                    ' 0 gives a single copy at (2, 2).
                    Dim x As Integer = 2
                    Dim y As Integer = 2

                    Dim ShadforeColorBrush As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    Dim fx As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim fy As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)

                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Using aFont2 = New Font(familyname, fontsize, style)

                        ' Both loops use fx. A negative fx makes each range run downward with the
                        ' default step of 1, so no shadow copies are drawn. Qth_NumericUpDown4
                        ' only moves the foreground copy along the diagonal.
                        For xl As Integer = -fx To fx
                            For yl As Integer = -fx To fx

                                e.Graphics.DrawString(Qth_TextBox10.Text, aFont2, ShadforeColorBrush, x + xl, y + yl)

                            Next
                        Next

                        e.Graphics.DrawString(Qth_TextBox10.Text, aFont2, ForeColorBrush, x + fy, y + fy)

                    End Using
                    ShadforeColorBrush.Dispose()
                    ' The pad is the anchor plus the larger of the two reaches, floored at zero.
                    ' For fx = 2 and fy = 1, PadX = PadY = 2 + 2 = 4.
                    PadX = x + Math.Max(0, Math.Max(fx, fy))
                    PadY = y + Math.Max(0, Math.Max(fx, fy))

                End If

                ' Measuring needs a Graphics, so a throwaway 580 × 580 bitmap supplies one.
                ' MeasureString does not clip its result to the bitmap's size.
                Dim aFont2b As New Font(familyname, fontsize, style)

                Dim bmp As New Bitmap(580, 580)

                Dim sf As New StringFormat

                Dim height As Integer = 580

                Dim g As Graphics = Graphics.FromImage(bmp)

                g.DrawString(Qth_TextBox10.Text, aFont2b, Brushes.Black, 0, 0, sf)

                ' The Integer argument is the maximum layout width, so text wider than 580 px
                ' wraps and the measured height grows. The measurement uses the chosen style, and
                ' the shadow or outline reach is added to the box below.
                Dim SzF As SizeF = g.MeasureString(Qth_TextBox10.Text, aFont2b, height, sf)

                ' The Single sums are converted implicitly to Integer for Width and Height. For
                ' example, a measured width of 120.4 with PadX 4 gives 130.4, stored as 130.
                PictureBox29.Width = SzF.Width + 6 + PadX
                PictureBox29.Height = SzF.Height + 3 + PadY
                ' Keeps the resized preview above any controls that overlap it.
                PictureBox29.BringToFront()

                ' Every GDI object this handler creates is released here, because the handler runs
                ' on each repaint.
                g.Dispose()
                bmp.Dispose()
                sf.Dispose()
                aFont2b.Dispose()
                aFont.Dispose()
                ForeColorBrush.Dispose()
                BackColorBrush.Dispose()

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox29.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Keeps the marker inside PictureBox1 and draws a red "Q" on it. Pic53X and Pic53Y are
    ''' reloaded from the current location, clamped to 5 px short of PictureBox1's width and height,
    ''' and written back. For example, with PictureBox1 400 wide, X = 420 becomes 395. A negative
    ''' coordinate is reset to THW_QSL rather than to 0.
    ''' </summary>
    Private Sub PictureBox53_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox53.Paint
        Try
            Pic53X = PictureBox53.Location.X
            Pic53Y = PictureBox53.Location.Y

            If Pic53X > PictureBox1.Width - 5 Then
                Pic53X = PictureBox1.Width - 5
            End If
            If Pic53Y > PictureBox1.Height - 5 Then
                Pic53Y = PictureBox1.Height - 5
            End If
            If Pic53X < 0 Then
                Pic53X = THW_QSL
            End If
            If Pic53Y < 0 Then
                Pic53Y = THW_QSL
            End If

            PictureBox53.Location = New Point(Pic53X, Pic53Y)

            Dim style As FontStyle = FontStyle.Regular

            Dim aFont As New Font("Arial", 9.75, style)
            Dim aBrush As SolidBrush = New SolidBrush(Color.FromName("Red"))

            e.Graphics.DrawString("Q", aFont, aBrush, 0, 1)
            aFont.Dispose()
            aBrush.Dispose()

            PictureBox53.BringToFront()
            ' Invalidating PictureBox1 makes it repaint beneath the marker at its new position.
            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox53.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switches TabControl1 to its second page, then blinks GroupBox45 pink twice. Thread.Sleep
    ''' blocks the UI thread for about four seconds in all, so no paint messages are handled
    ''' meanwhile. The explicit Refresh calls are what push each color change onto the screen at
    ''' once.
    ''' </summary>
    Private Sub Pic53a_Click(sender As Object, e As EventArgs)
        TabControl1.SelectedIndex = 1    ' Home tab
        Thread.Sleep(1000)
        Refresh()

        GroupBox45.BackColor = Color.LightPink
        GroupBox45.Refresh()
        Thread.Sleep(1000)
        GroupBox45.BackColor = SystemColors.Control
        GroupBox45.Refresh()
        Thread.Sleep(1000)
        GroupBox45.BackColor = Color.LightPink
        GroupBox45.Refresh()
        Thread.Sleep(1000)
        GroupBox45.BackColor = SystemColors.Control
        GroupBox45.Refresh()

    End Sub

    ''' <summary>
    ''' A left press records where inside the marker the cursor took hold of it, as a Size so the
    ''' move handler can subtract it from a Point. The menu is emptied on every press and refilled
    ''' only for a right press, so it never holds more than the one Pic53a entry.
    ''' </summary>
    Private Sub PictureBox53_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox53.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox53_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic53a})
                ' Attaching the strip to PictureBox53 lets the standard right-click behavior show
                ' it.
                PictureBox53.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox53.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, the marker follows the cursor. Cursor.Position is in screen
    ''' coordinates, and PointToClient converts it to the form's client area. Subtracting the grab
    ''' offset keeps the grabbed point under the cursor: grabbed at (4, 6) with the cursor at client
    ''' (100, 50), the marker moves to (96, 44). Clamping is left to the Paint handler.
    ''' </summary>
    Private Sub PictureBox53_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox53.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try

                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox53_NewSize

                Pic53X = PictureBox53.Location.X
                Pic53Y = PictureBox53.Location.Y

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox53.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Stores the final position in Pic53X and Pic53Y on release, so the next paint of the marker
    ''' clamps from there.
    ''' </summary>
    Private Sub PictureBox53_MouseUp(sender As Object, e As System.EventArgs) Handles PictureBox53.MouseUp

        Pic53X = PictureBox53.Location.X
        Pic53Y = PictureBox53.Location.Y

        PictureBox53.Location = New Point(Pic53X, Pic53Y)

    End Sub


    ''' <summary>
    ''' Opens a FontDialog preloaded from the current Qth_ settings. On OK it writes the chosen
    ''' family, size, style flags and color back into the text boxes that the PictureBox29 Paint
    ''' handler reads. A size that Convert.ToSingle cannot parse throws before the dialog opens and
    ''' is reported by the Catch.
    ''' </summary>
    Private Sub Button58_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button58.MouseClick

        Try

            Dim style As FontStyle = FontStyle.Regular

            Dim familyname As String = Qth_TextBox1.Text
            Dim fontsize As Single = Convert.ToSingle(Qth_TextBox2.Text)
            Dim forecolorname As String = Qth_TextBox3.Text

            If Qth_TextBox4.Text = "True" Then
                style = style Or FontStyle.Bold
            Else
                style = style And Not FontStyle.Bold
            End If

            If Qth_TextBox5.Text = "True" Then
                style = style Or FontStyle.Italic
            Else
                style = style And Not FontStyle.Italic
            End If

            If Qth_TextBox6.Text = "True" Then
                style = style Or FontStyle.Underline
            Else
                style = style And Not FontStyle.Underline
            End If

            Dim aFont As New Font(familyname, fontsize, style)

            Dim fontDialog As New FontDialog()
            fontDialog.Font = aFont

            fontDialog.Color = Color.FromName(forecolorname)

            fontDialog.ShowColor = True

            ' Cancel leaves every text box unchanged; only the two objects created so far need
            ' releasing.
            If fontDialog.ShowDialog = DialogResult.Cancel Then
                aFont.Dispose()
                fontDialog.Dispose()
                Exit Sub
            End If

            aFont.Dispose()
            ' aFont now refers to the dialog's font, which is disposed with the other objects at
            ' the end.
            aFont = fontDialog.Font

            Qth_TextBox1.Text = aFont.Name
            ' The size is written out here and read back below, both through the current culture,
            ' so the decimal separator matches in both directions.
            Qth_TextBox2.Text = aFont.Size.ToString()

            ' Each flag is stored as the text "True" or "False", the exact form the Paint handler
            ' tests for.
            If (aFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                Qth_TextBox4.Text = "True"
                style = style Or FontStyle.Bold
            Else
                Qth_TextBox4.Text = "False"
                style = style And Not FontStyle.Bold
            End If


            If (aFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                Qth_TextBox5.Text = "True"
                style = style Or FontStyle.Italic
            Else
                Qth_TextBox5.Text = "False"
                style = style And Not FontStyle.Italic
            End If


            If (aFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                Qth_TextBox6.Text = "True"
                style = style Or FontStyle.Underline
            Else
                Qth_TextBox6.Text = "False"
                style = style And Not FontStyle.Underline
            End If

            ' style is replaced by the dialog's full style, which can also carry Strikeout, so the
            ' font built below can include more than the three flag boxes record. TextBox7 shows
            ' the enum text, for example "Bold, Italic".
            style = aFont.Style
            Qth_TextBox7.Text = style.ToString()

            ' For a color without a known name, Color.Name is an eight-digit hex string rather
            ' than a color name. The back color of TextBox3 always shows the exact chosen color,
            ' whatever its name.
            Qth_TextBox3.Text = fontDialog.Color.Name

            Qth_TextBox3.BackColor = fontDialog.Color

            PictureBox28.Image = Nothing
            PictureBox29.Image = Nothing
            PictureBox33.Image = Nothing
            PictureBox36.Image = Nothing

            familyname = Qth_TextBox1.Text
            fontsize = Convert.ToSingle(Qth_TextBox2.Text)

            Dim aFont3 As New Font(familyname, fontsize, style)

            Dim ForeColorBrush As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox3.Text))

            Dim BackColorBrush As SolidBrush = New SolidBrush(Color.FromName(Qth_TextBox8.Text))

            Dim x As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
            Dim y As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)

            ' CreateGraphics draws straight onto PictureBox28's surface and nothing is kept, so
            ' the next repaint of that box erases this drawing.
            Dim gf As Graphics = PictureBox28.CreateGraphics

            ' The three fixed texts and the page-selected text are all drawn at the same origin
            ' with the same offset pair, so they overlap in one place.
            gf.DrawString(TextBox116.Text, aFont3, BackColorBrush, 0, 0)
            gf.DrawString(TextBox116.Text, aFont3, ForeColorBrush, x, y)

            gf.DrawString(TextBox12.Text, aFont3, BackColorBrush, 0, 0)
            gf.DrawString(TextBox12.Text, aFont3, ForeColorBrush, x, y)

            gf.DrawString(TextBox13.Text, aFont3, BackColorBrush, 0, 0)
            gf.DrawString(TextBox13.Text, aFont3, ForeColorBrush, x, y)

            ' Uses the same page-to-text mapping as the Paint handler; an index outside 0 to 3
            ' draws only the three fixed texts.
            Dim licount As Integer = TabControl5.SelectedIndex
            If licount = 0 Then
                gf.DrawString(TextBox54.Text, aFont3, BackColorBrush, 0, 0)
                gf.DrawString(TextBox54.Text, aFont3, ForeColorBrush, x, y)
            End If
            If licount = 1 Then
                gf.DrawString(TextBox55.Text, aFont3, BackColorBrush, 0, 0)
                gf.DrawString(TextBox55.Text, aFont3, ForeColorBrush, x, y)
            End If
            If licount = 2 Then
                gf.DrawString(TextBox56.Text, aFont3, BackColorBrush, 0, 0)
                gf.DrawString(TextBox56.Text, aFont3, ForeColorBrush, x, y)
            End If
            If licount = 3 Then
                gf.DrawString(TextBox57.Text, aFont3, BackColorBrush, 0, 0)
                gf.DrawString(TextBox57.Text, aFont3, ForeColorBrush, x, y)
            End If

            gf.Dispose()
            aFont3.Dispose()
            ForeColorBrush.Dispose()
            BackColorBrush.Dispose()
            aFont.Dispose()
            fontDialog.Dispose()


        Catch ex As Exception
            MessageBox.Show("Handles Button58.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Lets the user pick the background color. The choice is shown as TextBox8's back color and
    ''' stored by name in its text, where the Paint handler reads it for BackColorBrush.
    ''' </summary>
    Private Sub Button60_MouseClick(sender As Object, e As MouseEventArgs) Handles Button60.MouseClick
        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            ' if OK was pressed.
            If result = DialogResult.OK Then
                Qth_TextBox8.BackColor = ColorDialog1.Color
                ' For a color without a known name, Color.Name is an eight-digit hex string. The
                ' checks below replace some of these strings with named colors that Color.FromName
                ' can resolve; any other string is kept as it is. Each check tests the current
                ' text, and no replacement is itself a hex string, so at most one replacement
                ' applies.
                Qth_TextBox8.Text = ColorDialog1.Color.Name
                If Qth_TextBox8.Text = "ffff8080" Then
                    Qth_TextBox8.Text = "Orange"
                End If
                If Qth_TextBox8.Text = "ff804040" Then
                    Qth_TextBox8.Text = "SaddleBrown"
                End If
                If Qth_TextBox8.Text = "ff400000" Then
                    Qth_TextBox8.Text = "Brown"
                End If
                If Qth_TextBox8.Text = "ffffff80" Then
                    Qth_TextBox8.Text = "Yellow"
                End If
                If Qth_TextBox8.Text = "ffff8040" Then
                    Qth_TextBox8.Text = "Orange"
                End If
                If Qth_TextBox8.Text = "ffff8000" Then
                    Qth_TextBox8.Text = "OrangeRed"
                End If
                If Qth_TextBox8.Text = "ff804000" Then
                    Qth_TextBox8.Text = "Brown"
                End If
                If Qth_TextBox8.Text = "ff80ff80" Then
                    Qth_TextBox8.Text = "Lime"
                End If
                If Qth_TextBox8.Text = "ff80ff00" Then
                    Qth_TextBox8.Text = "LightGreen"
                End If
                If Qth_TextBox8.Text = "ff004000" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ff808040" Then
                    Qth_TextBox8.Text = "Gray"
                End If
                If Qth_TextBox8.Text = "ff00ff80" Then
                    Qth_TextBox8.Text = "MediumSpringGreen"
                End If
                If Qth_TextBox8.Text = "ff00ff40" Then
                    Qth_TextBox8.Text = "Lime"
                End If
                If Qth_TextBox8.Text = "ff008040" Then
                    Qth_TextBox8.Text = "Teal"
                End If
                If Qth_TextBox8.Text = "ff004040" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ff80ffff" Then
                    Qth_TextBox8.Text = "Skyblue"
                End If
                If Qth_TextBox8.Text = "ff004080" Then
                    Qth_TextBox8.Text = "Navy"
                End If
                If Qth_TextBox8.Text = "ff408080" Then
                    Qth_TextBox8.Text = "DarkOliveGreen"
                End If
                If Qth_TextBox8.Text = "ff0080ff" Then
                    Qth_TextBox8.Text = "Blue"
                End If
                If Qth_TextBox8.Text = "ff0080c0" Then
                    Qth_TextBox8.Text = "DeepSkyBlue"
                End If
                If Qth_TextBox8.Text = "ff8080ff" Then
                    Qth_TextBox8.Text = "RoyalBlue"
                End If
                If Qth_TextBox8.Text = "ff000000" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ff000040" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ffff80c0" Then
                    Qth_TextBox8.Text = "Pink"
                End If
                If Qth_TextBox8.Text = "ff8080c0" Then
                    Qth_TextBox8.Text = "MediumBlue"
                End If
                If Qth_TextBox8.Text = "ff800040" Then
                    Qth_TextBox8.Text = "Maroon"
                End If
                If Qth_TextBox8.Text = "ff400040" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ff400040" Then
                    Qth_TextBox8.Text = "Black"
                End If
                If Qth_TextBox8.Text = "ffff80ff" Then
                    Qth_TextBox8.Text = "Pink"
                End If
                If Qth_TextBox8.Text = "ffff0080" Then
                    Qth_TextBox8.Text = "Red"
                End If
                If Qth_TextBox8.Text = "ff8000ff" Then
                    Qth_TextBox8.Text = "Purple"
                End If
                If Qth_TextBox8.Text = "ff400080" Then
                    Qth_TextBox8.Text = "Purple"
                End If
            End If
            ' Invalidating the four previews makes their Paint handlers rebuild the brushes from
            ' the stored name. This step runs after Cancel as well.
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox33.Invalidate()
            PictureBox36.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button60.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the background color button, with the same hex-to-name table, but
    ''' stores the outline color in Qth_TextBox9. The Paint handler uses that color only when
    ''' Qth_CheckBox2 is checked.
    ''' </summary>
    Private Sub Button70_MouseClick(sender As Object, e As MouseEventArgs) Handles Button70.MouseClick
        Try
            Dim result As DialogResult = ColorDialog1.ShowDialog()
            ' if OK was pressed.
            If result = DialogResult.OK Then
                Qth_TextBox9.BackColor = ColorDialog1.Color
                ' Stores the same hex or known name that Color.Name returns, before the
                ' translations below replace it.
                Qth_TextBox9.Text = ColorDialog1.Color.Name
                If Qth_TextBox9.Text = "ffff8080" Then
                    Qth_TextBox9.Text = "Orange"
                End If
                If Qth_TextBox9.Text = "ff804040" Then
                    Qth_TextBox9.Text = "SaddleBrown"
                End If
                If Qth_TextBox9.Text = "ff400000" Then
                    Qth_TextBox9.Text = "Brown"
                End If
                If Qth_TextBox9.Text = "ffffff80" Then
                    Qth_TextBox9.Text = "Yellow"
                End If
                If Qth_TextBox9.Text = "ffff8040" Then
                    Qth_TextBox9.Text = "Orange"
                End If
                If Qth_TextBox9.Text = "ffff8000" Then
                    Qth_TextBox9.Text = "OrangeRed"
                End If
                If Qth_TextBox9.Text = "ff804000" Then
                    Qth_TextBox9.Text = "Brown"
                End If
                If Qth_TextBox9.Text = "ff80ff80" Then
                    Qth_TextBox9.Text = "Lime"
                End If
                If Qth_TextBox9.Text = "ff80ff00" Then
                    Qth_TextBox9.Text = "LightGreen"
                End If
                If Qth_TextBox9.Text = "ff004000" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ff808040" Then
                    Qth_TextBox9.Text = "Gray"
                End If
                If Qth_TextBox9.Text = "ff00ff80" Then
                    Qth_TextBox9.Text = "MediumSpringGreen"
                End If
                If Qth_TextBox9.Text = "ff00ff40" Then
                    Qth_TextBox9.Text = "Lime"
                End If
                If Qth_TextBox9.Text = "ff008040" Then
                    Qth_TextBox9.Text = "Teal"
                End If
                If Qth_TextBox9.Text = "ff004040" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ff80ffff" Then
                    Qth_TextBox9.Text = "Skyblue"
                End If
                If Qth_TextBox9.Text = "ff004080" Then
                    Qth_TextBox9.Text = "Navy"
                End If
                If Qth_TextBox9.Text = "ff408080" Then
                    Qth_TextBox9.Text = "DarkOliveGreen"
                End If
                If Qth_TextBox9.Text = "ff0080ff" Then
                    Qth_TextBox9.Text = "Blue"
                End If
                If Qth_TextBox9.Text = "ff0080c0" Then
                    Qth_TextBox9.Text = "DeepSkyBlue"
                End If
                If Qth_TextBox9.Text = "ff8080ff" Then
                    Qth_TextBox9.Text = "RoyalBlue"
                End If
                If Qth_TextBox9.Text = "ff000000" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ff000040" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ffff80c0" Then
                    Qth_TextBox9.Text = "Pink"
                End If
                If Qth_TextBox9.Text = "ff8080c0" Then
                    Qth_TextBox9.Text = "MediumBlue"
                End If
                If Qth_TextBox9.Text = "ff800040" Then
                    Qth_TextBox9.Text = "Maroon"
                End If
                If Qth_TextBox9.Text = "ff400040" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ff400040" Then
                    Qth_TextBox9.Text = "Black"
                End If
                If Qth_TextBox9.Text = "ffff80ff" Then
                    Qth_TextBox9.Text = "Pink"
                End If
                If Qth_TextBox9.Text = "ffff0080" Then
                    Qth_TextBox9.Text = "Red"
                End If
                If Qth_TextBox9.Text = "ff8000ff" Then
                    Qth_TextBox9.Text = "Purple"
                End If
                If Qth_TextBox9.Text = "ff400080" Then
                    Qth_TextBox9.Text = "Purple"
                End If
            End If
            ' PictureBox29 shows a new outline color only in outline mode; in offset mode its
            ' repaint looks the same.
            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox33.Invalidate()
            PictureBox36.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button70.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

End Class
