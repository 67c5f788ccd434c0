' Draws text typed by the user on PictureBox38 as a movable overlay, either with a drop shadow or
' with an outline, and keeps the settings controls in step with it. Font family, size, colour
' names and the Bold, Italic and Underline flags are held as text in the F1_TextBox controls. The
' font and colour dialog handlers write them, and the PictureBox38 Paint handler reads them back
' on every repaint, so those text boxes are the shared state. Most setting changes end by
' invalidating PictureBox38, which redraws the text and resizes the box to fit it. Left-dragging
' moves the box, and a right press attaches a context menu holding Pic38a.
Imports System.Threading
Imports System.Math
Imports System.Drawing
Imports System.Convert

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Redraws the overlay from the settings controls on each repaint, then resizes PictureBox38 to
    ''' the measured text plus the room the shadow or outline needs.
    ''' </summary>
    Private Sub PictureBox38_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox38.Paint
        ' With F1_CheckBox1 unchecked nothing is drawn, and the box keeps its current size.
        If F1_CheckBox1.Checked = True Then
            Try
                Dim MYfontstyle As FontStyle = FontStyle.Regular
                ' A flag is set only when the text is exactly "True", which is what Button30
                ' writes. Any other text, including "true", clears that bit.
                If F1_TextBox4.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Bold Else MYfontstyle = MYfontstyle And Not FontStyle.Bold
                If F1_TextBox5.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Italic Else MYfontstyle = MYfontstyle And Not FontStyle.Italic
                If F1_TextBox6.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Underline Else MYfontstyle = MYfontstyle And Not FontStyle.Underline
                Dim cfont_FontFamily As String = F1_TextBox1.Text
                ' Parsed with the current culture. Text that is not a positive number ends this
                ' paint.
                Dim cfont_Size As Single
                If Not Single.TryParse(F1_TextBox2.Text, cfont_Size) OrElse cfont_Size <= 0 Then Exit Sub
                Dim ofont As Font
                ofont = New Font(cfont_FontFamily, cfont_Size, MYfontstyle)
                ' Colours are looked up by name with Color.FromName, so these text boxes need
                ' names it knows. This is why Button29 and Button67 swap some hex names for named
                ' colours.
                Dim obrush As New SolidBrush(Color.FromName(F1_TextBox3.Text))
                Dim osbrush As New SolidBrush(Color.FromName(F1_TextBox8.Text))
                Dim PadX As Integer = 0, PadY As Integer = 0
                ' Shadow mode. For example, H=3 and V=2 put the shadow at (0,0) and the text at
                ' (3,2), giving PadX=3 and PadY=2. Negative offsets still shift the text, but they
                ' add no padding.
                If F1_CheckBox2.Checked = False Then
                    Dim H As Integer = Convert.ToInt32(F1_NumericUpDown1.Value)
                    Dim V As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)
                    PadX = Max(0, H) : PadY = Max(0, V)
                    e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    ' The shadow is drawn first so the coloured text lands on top of it.
                    e.Graphics.DrawString(Free_TextBox1.Text, ofont, osbrush, 0, 0)
                    e.Graphics.DrawString(Free_TextBox1.Text, ofont, obrush, H, V)
                Else
                    ' A fixed margin of 2 pixels, so outline copies at negative offsets still fall
                    ' inside the box.
                    Dim SX As Integer = 2
                    Dim SY As Integer = 2
                    Dim osbrush_b As New SolidBrush(Color.FromName(F1_TextBox9.Text))

                    Dim H As Integer = Convert.ToInt32(F1_NumericUpDown3.Value)
                    Dim V As Integer = Convert.ToInt32(F1_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    Using ofont_b As New Font(cfont_FontFamily, cfont_Size, MYfontstyle)
                        ' Outline mode stamps the text in a square of (2H+1)² copies. H=1 gives 9
                        ' copies at x and y from 1 to 3 around the origin (2,2). A negative H
                        ' makes both loops run zero times.
                        For i As Integer = 0 - H To H
                            For ii As Integer = 0 - H To H
                                e.Graphics.DrawString(Free_TextBox1.Text, ofont_b, osbrush_b, SX + i, SY + ii)
                            Next
                        Next
                        ' The fill is placed at SX+V on both axes, so NumericUpDown4 moves it
                        ' diagonally. For example, V=1 draws it at (3,3).
                        e.Graphics.DrawString(Free_TextBox1.Text, ofont_b, obrush, SX + V, SY + V)
                    End Using
                    osbrush_b.Dispose()
                    ' The padding is the margin plus the larger of H and V. For example, H=1 and
                    ' V=3 give 5 on each axis.
                    PadX = SX + Max(0, Max(H, V)) : PadY = SY + Max(0, Max(H, V))

                End If
                ofont.Dispose()
                obrush.Dispose()
                osbrush.Dispose()


                ' The size is measured with the drawing style, and the shadow or outline reach is
                ' added below. The 580 layout width wraps longer text, so the box grows in height.
                Dim ofont_m As New Font(cfont_FontFamily, cfont_Size, MYfontstyle)
                ' The bitmap exists only to supply a Graphics object to measure with, and it is
                ' thrown away right after.
                Dim oBitmap As New Bitmap(580, 580)
                Dim ostrFormat As New StringFormat
                Dim rWidth As Int32 = 580
                Dim oGraphic As Graphics = Graphics.FromImage(oBitmap)

                ' Measures the whole string at a particular font and size.
                oGraphic.DrawString(Free_TextBox1.Text, ofont_m, Brushes.Black, 0, 0, ostrFormat)
                ' Limiting the layout width to 580 makes MeasureString report wrapped lines, so
                ' long text gives a taller size instead of a wider one.
                Dim oSizeF As SizeF = oGraphic.MeasureString(Free_TextBox1.Text, ofont_m, rWidth, ostrFormat)
                oGraphic.Dispose()
                oBitmap.Dispose()
                ostrFormat.Dispose()
                ofont_m.Dispose()
                ' CType rounds the Single to the nearest Integer. A measured 120.4 wide with PadX
                ' 3 gives 120.4+3+3 = 126.4, which becomes 126.
                PictureBox38.Width = CType(oSizeF.Width + 3 + PadX, Integer)
                PictureBox38.Height = CType(oSizeF.Height + 3 + PadY, Integer)

                ' Called on every repaint, so the overlay stays above other controls on the form.
                PictureBox38.BringToFront()
            Catch ex As Exception
                ' Any failure while building fonts or brushes, or while drawing, is shown in a
                ' message box on each failing repaint.
                MessageBox.Show("Handles PictureBox38.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A left press records the grab point, and a right press sets up the context menu.
    ''' </summary>
    Private Sub PictureBox38_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox38.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Stores the cursor offset inside the box. MouseMove subtracts it so the point
                ' that was grabbed stays under the cursor.
                PictureBox38_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is emptied on every press, so only a right press leaves an item in it.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic38a})
                PictureBox38.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox38.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox38_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox38.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The cursor is converted to form client coordinates, then the grab offset is
                ' taken away. A grab at (10,5) with the cursor at (200,150) puts the box at
                ' (190,145).
                CType(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox38_NewSize    '原先所在位置
                ' Pic38X and Pic38Y are updated on every move step, so they always match the box's
                ' latest position.
                Pic38X = PictureBox38.Location.X    '記住X軸
                Pic38Y = PictureBox38.Location.Y    '記住Y軸
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox38.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Switches to the first tab, then flashes GroupBox30 pink twice. This blocks the UI thread for
    ''' about four seconds.
    ''' </summary>
    Private Sub Pic38a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TabControl1.SelectedIndex = 0
        ' Thread.Sleep stops the message loop, so the explicit Refresh calls are what make each
        ' colour change visible before the next sleep.
        Thread.Sleep(1000)
        Me.Refresh()
        GroupBox30.BackColor = Color.LightPink
        GroupBox30.Refresh()
        Thread.Sleep(1000)
        GroupBox30.BackColor = SystemColors.Control
        GroupBox30.Refresh()
        Thread.Sleep(1000)
        GroupBox30.BackColor = Color.LightPink
        GroupBox30.Refresh()
        Thread.Sleep(1000)
        GroupBox30.BackColor = SystemColors.Control
        GroupBox30.Refresh()
    End Sub
    ''' <summary>
    ''' Opens a font dialog seeded from the current settings, writes the choice back into the
    ''' setting text boxes, and draws a preview straight onto PictureBox38.
    ''' </summary>
    Private Sub Button30_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button30.MouseClick
        Try
            Dim drawFont As Drawing.Font
            Dim MYfontstyle As FontStyle = Drawing.FontStyle.Regular
            Dim cfont_FontFamily As String = F1_TextBox1.Text
            ' Convert.ToSingle throws on text that is not a number. Unlike the Paint handler, this
            ' ends up in the Catch below.
            Dim cfont_Size As Single = Convert.ToSingle(F1_TextBox2.Text)
            Dim cfont_color As String = F1_TextBox3.Text

            If F1_TextBox4.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Bold Else MYfontstyle = MYfontstyle And Not FontStyle.Bold
            If F1_TextBox5.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Italic Else MYfontstyle = MYfontstyle And Not FontStyle.Italic
            If F1_TextBox6.Text = "True" Then MYfontstyle = MYfontstyle Or FontStyle.Underline Else MYfontstyle = MYfontstyle And Not FontStyle.Underline
            drawFont = New Drawing.Font(cfont_FontFamily, cfont_Size, MYfontstyle)

            Dim oFontDialog As FontDialog = New FontDialog()    '開啟字型設定視窗
            oFontDialog.Font = drawFont
            oFontDialog.Color = Color.FromName(cfont_color)
            oFontDialog.ShowColor = True    '顯示字型顏色

            ' Cancel disposes the dialog and changes no settings.
            If oFontDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then oFontDialog.Dispose() : Exit Sub    '選擇Cancel不作用
            drawFont = oFontDialog.Font
            F1_TextBox1.Text = drawFont.Name
            ' The size is written with the current culture and read back by the Paint handler with
            ' the current culture, so it round-trips.
            F1_TextBox2.Text = drawFont.Size.ToString
            ' The flags are written as "True" or "False" because the Paint handler tests for
            ' exactly those strings.
            If (drawFont.Style And FontStyle.Bold) = FontStyle.Bold Then
                F1_TextBox4.Text = "True"
                MYfontstyle = MYfontstyle Or FontStyle.Bold
            Else
                F1_TextBox4.Text = "False"
                MYfontstyle = MYfontstyle And Not FontStyle.Bold
            End If
            If (drawFont.Style And FontStyle.Italic) = FontStyle.Italic Then
                F1_TextBox5.Text = "True"
                MYfontstyle = MYfontstyle Or FontStyle.Italic
            Else
                F1_TextBox5.Text = "False"
                MYfontstyle = MYfontstyle And Not FontStyle.Italic
            End If
            If (drawFont.Style And FontStyle.Underline) = FontStyle.Underline Then
                F1_TextBox6.Text = "True"
                MYfontstyle = MYfontstyle Or FontStyle.Underline
            Else
                F1_TextBox6.Text = "False"
                MYfontstyle = MYfontstyle And Not FontStyle.Underline
            End If
            ' From here on, the dialog's full style is used, which can also include Strikeout.
            ' TextBox7 shows it as text such as "Bold, Italic".
            MYfontstyle = drawFont.Style
            F1_TextBox7.Text = MYfontstyle.ToString
            ' Color.Name gives a known colour's name when there is one, and a hex ARGB string
            ' otherwise.
            F1_TextBox3.Text = oFontDialog.Color.Name
            F1_TextBox3.BackColor = oFontDialog.Color

            PictureBox38.Image = Nothing

            cfont_FontFamily = F1_TextBox1.Text
            cfont_Size = Convert.ToSingle(F1_TextBox2.Text)
            Dim ofont As New Font(cfont_FontFamily, cfont_Size, MYfontstyle)
            Dim obrush As New SolidBrush(Color.FromName(F1_TextBox3.Text))
            Dim osbrush As New SolidBrush(Color.FromName(F1_TextBox8.Text))
            Dim H As Integer = Convert.ToInt32(F1_NumericUpDown1.Value)
            Dim V As Integer = Convert.ToInt32(F1_NumericUpDown2.Value)

            ' The preview is drawn outside Paint, always using the shadow offsets from
            ' NumericUpDown1 and NumericUpDown2. It is not kept, and the next repaint replaces it
            ' with the Paint handler's drawing.
            Dim g As Graphics = PictureBox38.CreateGraphics()
            g.DrawString(Free_TextBox1.Text, ofont, osbrush, 0, 0)
            g.DrawString(Free_TextBox1.Text, ofont, obrush, H, V)
            g.Dispose()
            ofont.Dispose()
            obrush.Dispose()
            osbrush.Dispose()
            oFontDialog.Dispose()

        Catch ex As Exception
            MessageBox.Show("Handles Button30.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the shadow colour into F1_TextBox8, which the shadow branch of the Paint handler
    ''' reads.
    ''' </summary>
    Private Sub Button29_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button29.MouseClick
        Try
            Dim result As DialogResult
            result = ColorDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                F1_TextBox8.BackColor = ColorDialog1.Color
                ' Colours without a known name get a lowercase hex name. The checks below replace
                ' only the listed hex strings with colour names that Color.FromName can resolve. A
                ' replaced name matches no later check, so at most one replacement applies, and
                ' unlisted hex names stay as they are.
                F1_TextBox8.Text = ColorDialog1.Color.Name
                If F1_TextBox8.Text = "ffff8080" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ff804040" Then F1_TextBox8.Text = "SaddleBrown"
                If F1_TextBox8.Text = "ff400000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ffffff80" Then F1_TextBox8.Text = "Yellow"
                If F1_TextBox8.Text = "ffff8040" Then F1_TextBox8.Text = "Orange"
                If F1_TextBox8.Text = "ffff8000" Then F1_TextBox8.Text = "OrangeRed"
                If F1_TextBox8.Text = "ff804000" Then F1_TextBox8.Text = "Brown"
                If F1_TextBox8.Text = "ff80ff80" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff80ff00" Then F1_TextBox8.Text = "LightGreen"
                If F1_TextBox8.Text = "ff004000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff808040" Then F1_TextBox8.Text = "Gray"
                If F1_TextBox8.Text = "ff00ff80" Then F1_TextBox8.Text = "MediumSpringGreen"
                If F1_TextBox8.Text = "ff00ff40" Then F1_TextBox8.Text = "Lime"
                If F1_TextBox8.Text = "ff008040" Then F1_TextBox8.Text = "Teal"
                If F1_TextBox8.Text = "ff004040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff80ffff" Then F1_TextBox8.Text = "Skyblue"
                If F1_TextBox8.Text = "ff004080" Then F1_TextBox8.Text = "Navy"
                If F1_TextBox8.Text = "ff408080" Then F1_TextBox8.Text = "DarkOliveGreen"
                If F1_TextBox8.Text = "ff0080ff" Then F1_TextBox8.Text = "Blue"
                If F1_TextBox8.Text = "ff0080c0" Then F1_TextBox8.Text = "DeepSkyBlue"
                If F1_TextBox8.Text = "ff8080ff" Then F1_TextBox8.Text = "RoyalBlue"
                If F1_TextBox8.Text = "ff000000" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff000040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80c0" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ff8080c0" Then F1_TextBox8.Text = "MediumBlue"
                If F1_TextBox8.Text = "ff800040" Then F1_TextBox8.Text = "Maroon"
                If F1_TextBox8.Text = "ff400040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ff400040" Then F1_TextBox8.Text = "Black"
                If F1_TextBox8.Text = "ffff80ff" Then F1_TextBox8.Text = "Pink"
                If F1_TextBox8.Text = "ffff0080" Then F1_TextBox8.Text = "Red"
                If F1_TextBox8.Text = "ff8000ff" Then F1_TextBox8.Text = "Purple"
                If F1_TextBox8.Text = "ff400080" Then F1_TextBox8.Text = "Purple"
            End If
            ' The repaint runs even when the dialog was cancelled.
            PictureBox38.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button29.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as Button29, but for the outline colour in F1_TextBox9, which is used by the outline
    ''' branch of the Paint handler.
    ''' </summary>
    Private Sub Button67_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button67.MouseClick
        Try
            Dim result As DialogResult
            result = ColorDialog1.ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                F1_TextBox9.BackColor = ColorDialog1.Color
                F1_TextBox9.Text = ColorDialog1.Color.Name
                If F1_TextBox9.Text = "ffff8080" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ff804040" Then F1_TextBox9.Text = "SaddleBrown"
                If F1_TextBox9.Text = "ff400000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ffffff80" Then F1_TextBox9.Text = "Yellow"
                If F1_TextBox9.Text = "ffff8040" Then F1_TextBox9.Text = "Orange"
                If F1_TextBox9.Text = "ffff8000" Then F1_TextBox9.Text = "OrangeRed"
                If F1_TextBox9.Text = "ff804000" Then F1_TextBox9.Text = "Brown"
                If F1_TextBox9.Text = "ff80ff80" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff80ff00" Then F1_TextBox9.Text = "LightGreen"
                If F1_TextBox9.Text = "ff004000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff808040" Then F1_TextBox9.Text = "Gray"
                If F1_TextBox9.Text = "ff00ff80" Then F1_TextBox9.Text = "MediumSpringGreen"
                If F1_TextBox9.Text = "ff00ff40" Then F1_TextBox9.Text = "Lime"
                If F1_TextBox9.Text = "ff008040" Then F1_TextBox9.Text = "Teal"
                If F1_TextBox9.Text = "ff004040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff80ffff" Then F1_TextBox9.Text = "Skyblue"
                If F1_TextBox9.Text = "ff004080" Then F1_TextBox9.Text = "Navy"
                If F1_TextBox9.Text = "ff408080" Then F1_TextBox9.Text = "DarkOliveGreen"
                If F1_TextBox9.Text = "ff0080ff" Then F1_TextBox9.Text = "Blue"
                If F1_TextBox9.Text = "ff0080c0" Then F1_TextBox9.Text = "DeepSkyBlue"
                If F1_TextBox9.Text = "ff8080ff" Then F1_TextBox9.Text = "RoyalBlue"
                If F1_TextBox9.Text = "ff000000" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff000040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80c0" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ff8080c0" Then F1_TextBox9.Text = "MediumBlue"
                If F1_TextBox9.Text = "ff800040" Then F1_TextBox9.Text = "Maroon"
                If F1_TextBox9.Text = "ff400040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ff400040" Then F1_TextBox9.Text = "Black"
                If F1_TextBox9.Text = "ffff80ff" Then F1_TextBox9.Text = "Pink"
                If F1_TextBox9.Text = "ffff0080" Then F1_TextBox9.Text = "Red"
                If F1_TextBox9.Text = "ff8000ff" Then F1_TextBox9.Text = "Purple"
                If F1_TextBox9.Text = "ff400080" Then F1_TextBox9.Text = "Purple"
            End If
            PictureBox38.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button67.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the overlay and labels the check box ON in red or OFF in black. Paint also
    ''' draws only while this box is checked.
    ''' </summary>
    Private Sub F1_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles F1_CheckBox1.MouseClick
        Try
            Dim tmp As String = F1_CheckBox1.Checked
            If tmp = "" Then F1_CheckBox1.Checked = False
            If F1_CheckBox1.Checked = True Then
                PictureBox38.Visible = True
                F1_CheckBox1.Text = "ON"
                F1_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox38.Visible = False
                F1_CheckBox1.Text = "OFF"
                F1_CheckBox1.ForeColor = Color.Black
            End If
        Catch ex As Exception
            MessageBox.Show("Handles F1_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches between outline mode (NumericUpDown3 and 4 with Button67) and shadow mode
    ''' (NumericUpDown1 and 2 with Button29), showing only the controls the Paint handler reads in
    ''' that mode.
    ''' </summary>
    Private Sub F1_CheckBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles F1_CheckBox2.MouseClick
        Try
            If F1_CheckBox2.Checked = True Then
                F1_NumericUpDown3.Visible = True
                F1_NumericUpDown4.Visible = True


                F1_NumericUpDown1.Visible = False
                F1_NumericUpDown2.Visible = False

                Button67.Visible = True
                Button29.Visible = False
            Else

                F1_NumericUpDown1.Visible = True
                F1_NumericUpDown2.Visible = True

                F1_NumericUpDown3.Visible = False
                F1_NumericUpDown4.Visible = False

                Button29.Visible = True
                Button67.Visible = False
            End If
            PictureBox38.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles F1_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each offset change triggers a repaint, so the overlay follows the spinner as it moves.
    ''' </summary>
    Private Sub F1_NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F1_NumericUpDown1.ValueChanged
        PictureBox38.Invalidate()
    End Sub
    Private Sub F1_NumericUpDown2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F1_NumericUpDown2.ValueChanged
        PictureBox38.Invalidate()
    End Sub
    Private Sub F1_NumericUpDown3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F1_NumericUpDown3.ValueChanged
        PictureBox38.Invalidate()
    End Sub
    Private Sub F1_NumericUpDown4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles F1_NumericUpDown4.ValueChanged
        PictureBox38.Invalidate()
    End Sub
    ''' <summary>
    ''' Every key release repaints both PictureBox1 and PictureBox38, so the overlay follows the
    ''' text as it is typed.
    ''' </summary>
    Private Sub Free_TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Free_TextBox1.KeyUp
        PictureBox1.Invalidate()
        PictureBox38.Invalidate()
    End Sub
End Class
