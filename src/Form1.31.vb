' Paints text labels on PictureBox controls and lets the user drag them, with one shared font,
' style, colour and offset setup read from the ALL_ controls. Each Paint handler builds the font
' from ALL_TextBox1/2 and the style flags from ALL_TextBox4-6. It then draws its own text box's
' string either as an offset copy over a backing copy or inside a square outline, measures the
' string and resizes its box to fit plus padding. Boxes come in pairs (13 with 12, 14 with 15, 16
' with 17): while CheckBox17 is clear, the leading box's paint stores its location in the
' PicNX/PicNY fields and the partner goes 30 pixels above or below it, or 3 pixels beside it.
' MouseDown stores where a box was grabbed and MouseMove drags it, keeping those fields current.
Imports System.Math


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints TextBox6's string onto PictureBox13 and resizes the box to fit. In this code
    ''' PictureBox12 is repositioned here, so it follows PictureBox13 when this handler runs.
    ''' </summary>
    Private Sub PictureBox13_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox13.Paint
        Try


            ' With CheckBox17 clear, the current location is saved to Pic13X/Pic13Y and
            ' PictureBox12 is placed against it. If CheckBox8 and CheckBox9 are both checked, the
            ' CheckBox9 placement runs last and wins.
            If CheckBox17.Checked = False Then
                Pic13X = PictureBox13.Location.X
                Pic13Y = PictureBox13.Location.Y

                If CheckBox8.Checked = True Then
                    ' PictureBox12 sits 30 pixels above, sharing the left edge.
                    PictureBox12.Location = New Point(Pic13X, Pic13Y - 30)
                End If
                If CheckBox9.Checked = True Then
                    ' To the left: PictureBox12's right edge ends 3 pixels before this box, e.g.
                    ' Pic13X=200 and a width of 50 give X=147.
                    PictureBox12.Location = New Point(Pic13X - PictureBox12.Width - 3, Pic13Y)
                End If
            End If


            ' A style flag is set only by the exact text "True" (case-sensitive, no spaces), and
            ' any other text clears it. Starting from Regular, the Else branches leave the value
            ' as it is.
            Dim TextStyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Bold
            Else : TextStyle = TextStyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Italic
            Else : TextStyle = TextStyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Underline
            Else : TextStyle = TextStyle And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            ' TryParse reads with the current culture. An empty, non-numeric, zero or negative
            ' size ends this paint, so it draws nothing and the box keeps its old size.
            Dim FontSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub

            ' TextFont serves the shadow-mode draws; the outline branch makes its own font f, and
            ' measurement uses a third, MeasureFont, all built from the same name, size and style.
            Dim TextFont As New Font(FontName, FontSize, TextStyle)
            ' Color.FromName takes a known colour name such as Red; an unrecognised name gives a
            ' colour whose ARGB value is zero, which draws nothing visible.
            Dim TextBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))


            ' TextBorderBrush (ALL_TextBox8) is drawn with only in the shadow branch; the outline
            ' branch uses ALL_TextBox9 instead.
            Dim TextBorderBrush As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' PadX/PadY are the extra width and height the chosen mode needs beyond the measured
            ' text, added when the box is resized below.
            Dim PadX As Integer = 0, PadY As Integer = 0
            ' Shadow mode: a copy in the border colour at the origin, then the text-colour copy at
            ' the offset from ALL_NumericUpDown1/2 on top of it.
            If Not ALL_CheckBox2.Checked Then
                ' Convert.ToInt32 rounds the decimal to the nearest integer, with halves going to
                ' the even value.
                Dim pos_x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim pos_y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                ' Only positive offsets widen the box; e.g. offset (3, -2) gives PadX=3 and
                ' PadY=0, and the text-colour copy is drawn 2 pixels higher, where any part above
                ' the top edge is clipped.
                PadX = Max(0, pos_x) : PadY = Max(0, pos_y)
                ' Drawing order matters: the backing copy goes first so the offset copy covers it
                ' where they overlap.
                e.Graphics.DrawString(TextBox6.Text, TextFont, TextBorderBrush, 0, 0)
                e.Graphics.DrawString(TextBox6.Text, TextFont, TextBrush, pos_x, pos_y)

            Else
                ' Outline mode: all copies are drawn from a fixed 2-pixel inset, so outline
                ' offsets down to -2 stay inside the box.
                Dim WidthAROUND As Integer = 2
                Dim HeightAROUND As Integer = 2
                Dim TextBorderBrush1 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                ' WidthBB sets the outline thickness and HeightBB the extra shift of the final
                ' text; both are rounded as above.
                Dim WidthBB As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim HeightBB As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(FontName, FontSize, TextStyle)
                    ' The outline stamps the text at every offset in a square from -WidthBB to
                    ' WidthBB on both axes, (2*WidthBB+1)^2 draws in all. WidthBB=2 gives 25 draws
                    ' at positions 0..4 on each axis; a negative WidthBB makes the range empty, so
                    ' no outline is drawn.
                    For x As Integer = -WidthBB To WidthBB
                        For y As Integer = -WidthBB To WidthBB
                            e.Graphics.DrawString(TextBox6.Text, _
                                f, TextBorderBrush1, WidthAROUND + x, HeightAROUND + y)
                        Next y
                    Next x

                    'Draw the text with color text forecolor
                    e.Graphics.DrawString(TextBox6.Text, f, _
                     TextBrush, WidthAROUND + HeightBB, HeightAROUND + HeightBB)
                End Using
                ' TextBorderBrush1 was created outside the Using block, so it is disposed
                ' separately here.
                TextBorderBrush1.Dispose()
                ' Padding covers the inset plus the larger of the two values: WidthBB=2 and
                ' HeightBB=1 give PadX=PadY=2+2=4, while both negative give just the inset, 2.
                PadX = WidthAROUND + Max(0, Max(WidthBB, HeightBB))
                PadY = HeightAROUND + Max(0, Max(WidthBB, HeightBB))
            End If

            'Calculate the Bitmap dimensions that will hold the text
            Dim MeasureFont As New Drawing.Font(FontName, FontSize, TextStyle)
            ' Measurement uses its own Graphics from this scratch bitmap rather than e.Graphics.
            Dim img As New Bitmap(580, 580)

            Dim Text_string As New StringFormat()
            ' MeasureString wraps at 580 pixels, so text wider than that is measured as several
            ' lines and the box grows taller rather than wider.
            Dim MaxWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawString(TextBox6.Text, MeasureFont, Brushes.Black, 0F, 0F, Text_string)
            Dim size As SizeF = g.MeasureString(TextBox6.Text, MeasureFont, MaxWidth, Text_string)
            ' Width and Height take the Single sums by implicit conversion, rounding to the
            ' nearest integer: a measured 100.4 x 20.2 with PadX=PadY=4 gives 107.4 -> 107 and
            ' 27.2 -> 27.
            PictureBox13.Width = size.Width + 3 + PadX
            PictureBox13.Height = size.Height + 3 + PadY
            ' Every GDI object created in this handler is disposed here; an exception earlier
            ' skips these calls, and the size guard exits before any are created.
            g.Dispose() : img.Dispose() : MeasureFont.Dispose() : Text_string.Dispose()
            TextFont.Dispose() : TextBrush.Dispose() : TextBorderBrush.Dispose()

            ' Raising the box above its siblings on each paint keeps other controls from covering
            ' it.
            PictureBox13.BringToFront()

        Catch ex As Exception
            ' Any failure shows a message naming the handler; because Paint repeats, a lasting bad
            ' input can bring the message back on later repaints.
            MessageBox.Show("Handles PictureBox13.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A left press records the grab point inside PictureBox12 for the drag in MouseMove. Every
    ''' press clears ContextMenuStrip1, and a right press refills it with Pic12a alone and attaches
    ''' it to this box, so the shared menu holds just the item for the box last right-clicked.
    ''' </summary>
    Private Sub PictureBox12_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The Size holds the cursor's offset from the box's top-left corner, e.g. (10, 5)
                ' for a press 10 pixels in and 5 down.
                PictureBox12_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic12a})
                PictureBox12.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox12.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, the box follows the cursor.
    ''' </summary>
    Private Sub PictureBox12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox12.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Subtracting the grab offset keeps the pressed point under the cursor: the cursor
                ' at (300, 200) in form coordinates with offset (10, 5) puts the box at (290,
                ' 195). Form client coordinates match Location only when the box's parent is the
                ' form itself.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox12_NewSize
                ' Stored on each move, so the fields match the box after a drag.
                Pic12X = PictureBox12.Location.X
                Pic12Y = PictureBox12.Location.Y
            Catch ex As Exception
                MessageBox.Show("andles PictureBox12.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same grab-offset capture as for PictureBox12. A press here also empties ContextMenuStrip1
    ''' but adds no item, so a right click on this box leaves the shared menu with no items.
    ''' </summary>
    Private Sub PictureBox13_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox13_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox13.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Dragging updates Pic13X/Pic13Y, but PictureBox12 is repositioned only when
                ' PictureBox13's Paint handler runs.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox13_NewSize
                Pic13X = PictureBox13.Location.X
                Pic13Y = PictureBox13.Location.Y
            Catch ex As Exception
                MessageBox.Show("andles PictureBox13.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same drawing, sizing and style rules as PictureBox13's handler, for TextBox104's string, but
    ''' its partner PictureBox15 goes below it or to its right.
    ''' </summary>
    Private Sub PictureBox14_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox14.Paint
        Try


            ' PictureBox15's Paint handler reads these saved Pic14X/Pic14Y values and repeats this
            ' placement for itself.
            If (CheckBox17.Checked = False) Then
                Pic14X = PictureBox14.Location.X
                Pic14Y = PictureBox14.Location.Y


                If CheckBox8.Checked = True Then
                    ' Below: 30 pixels down, same left edge.
                    PictureBox15.Location = New Point(Pic14X, Pic14Y + 30)
                End If
                If CheckBox9.Checked = True Then
                    ' To the right, 3 pixels past this box: Pic14X=100 and a width of 80 give
                    ' X=183.
                    PictureBox15.Location = New Point(Pic14X + PictureBox14.Width + 3, Pic14Y)
                End If
            End If

            Dim TextStyle As FontStyle = FontStyle.Regular
            If (ALL_TextBox4.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Bold
            Else : TextStyle = TextStyle And Not FontStyle.Bold
            End If
            If (ALL_TextBox5.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Italic
            Else : TextStyle = TextStyle And Not FontStyle.Italic
            End If
            If (ALL_TextBox6.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Underline
            Else : TextStyle = TextStyle And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub

            Dim TextFont As New Font(FontName, FontSize, TextStyle)
            Dim TextBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim TextBorderBrush As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If Not ALL_CheckBox2.Checked Then
                Dim pos_x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim pos_y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                ' Padding is computed before drawing here; the result is the same as computing it
                ' after, since the offsets do not change.
                PadX = Max(0, pos_x) : PadY = Max(0, pos_y)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox104.Text, TextFont, TextBorderBrush, 0, 0)
                e.Graphics.DrawString(TextBox104.Text, TextFont, TextBrush, pos_x, pos_y)

            Else
                Dim WidthAROUND As Integer = 2
                Dim HeightAROUND As Integer = 2
                Dim TextBorderBrush1 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim WidthBB As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim HeightBB As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(FontName, FontSize, TextStyle)
                    ' A square of (2*WidthBB+1)^2 outline copies; WidthBB=1 gives 9.
                    For x As Integer = -WidthBB To WidthBB
                        For y As Integer = -WidthBB To WidthBB
                            e.Graphics.DrawString(TextBox104.Text, _
                                f, TextBorderBrush1, WidthAROUND + x, HeightAROUND + y)
                        Next y
                    Next x

                    'Draw the text with color text forecolor
                    e.Graphics.DrawString(TextBox104.Text, f, _
                     TextBrush, WidthAROUND + HeightBB, HeightAROUND + HeightBB)
                End Using
                TextBorderBrush1.Dispose()
                PadX = WidthAROUND + Max(0, Max(WidthBB, HeightBB))
                PadY = HeightAROUND + Max(0, Max(WidthBB, HeightBB))
            End If

            'Calculate the Bitmap dimensions that will hold the text
            Dim MeasureFont As New Drawing.Font(FontName, FontSize, TextStyle)
            Dim img As New Bitmap(580, 580)

            Dim Text_string As New StringFormat()
            Dim MaxWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawString(TextBox104.Text, MeasureFont, Brushes.Black, 0F, 0F, Text_string)
            Dim size As SizeF = g.MeasureString(TextBox104.Text, MeasureFont, MaxWidth, Text_string)
            ' Width grows with the outline or a positive offset, which moves PictureBox15 further
            ' right at its next placement when CheckBox9 is checked.
            PictureBox14.Width = size.Width + 3 + PadX
            PictureBox14.Height = size.Height + 3 + PadY
            g.Dispose() : img.Dispose() : MeasureFont.Dispose() : Text_string.Dispose()
            TextFont.Dispose() : TextBrush.Dispose() : TextBorderBrush.Dispose()

            PictureBox14.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox14.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints TextBox7's string on PictureBox15 and places the box itself against PictureBox14,
    ''' using Pic14X/Pic14Y and PictureBox14's width. Its position therefore reflects where
    ''' PictureBox14 stood at that box's last paint or drag.
    ''' </summary>
    Private Sub PictureBox15_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox15.Paint
        Try


            ' Unlike the leading boxes, this one does not save its own location to Pic15X/Pic15Y
            ' here; only a drag updates them.
            If CheckBox17.Checked = False Then
                If CheckBox8.Checked = True Then
                    PictureBox15.Location = New Point(Pic14X, Pic14Y + 30)
                End If
                If CheckBox9.Checked = True Then
                    PictureBox15.Location = New Point(Pic14X + PictureBox14.Width + 3, Pic14Y)
                End If
            End If


            Dim TextStyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Bold
            Else : TextStyle = TextStyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Italic
            Else : TextStyle = TextStyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Underline
            Else : TextStyle = TextStyle And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub

            Dim TextFont As New Font(FontName, FontSize, TextStyle)
            Dim TextBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim TextBorderBrush As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If Not ALL_CheckBox2.Checked Then
                Dim pos_x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim pos_y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                PadX = Max(0, pos_x) : PadY = Max(0, pos_y)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox7.Text, TextFont, TextBorderBrush, 0, 0)
                e.Graphics.DrawString(TextBox7.Text, TextFont, TextBrush, pos_x, pos_y)

            Else
                Dim WidthAROUND As Integer = 2
                Dim HeightAROUND As Integer = 2
                Dim TextBorderBrush1 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim WidthBB As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim HeightBB As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(FontName, FontSize, TextStyle)
                    For x As Integer = -WidthBB To WidthBB
                        For y As Integer = -WidthBB To WidthBB
                            e.Graphics.DrawString(TextBox7.Text, _
                                f, TextBorderBrush1, WidthAROUND + x, HeightAROUND + y)
                        Next y
                    Next x

                    'Draw the text with color text forecolor
                    e.Graphics.DrawString(TextBox7.Text, f, _
                     TextBrush, WidthAROUND + HeightBB, HeightAROUND + HeightBB)
                End Using
                TextBorderBrush1.Dispose()
                PadX = WidthAROUND + Max(0, Max(WidthBB, HeightBB))
                PadY = HeightAROUND + Max(0, Max(WidthBB, HeightBB))
            End If

            'Calculate the Bitmap dimensions that will hold the text
            Dim MeasureFont As New Drawing.Font(FontName, FontSize, TextStyle)
            Dim img As New Bitmap(580, 580)

            Dim Text_string As New StringFormat()
            Dim MaxWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawString(TextBox7.Text, MeasureFont, Brushes.Black, 0F, 0F, Text_string)
            Dim size As SizeF = g.MeasureString(TextBox7.Text, MeasureFont, MaxWidth, Text_string)
            ' Same sizing rule; PictureBox15's size does not feed back into PictureBox14's
            ' placement.
            PictureBox15.Width = size.Width + 3 + PadX
            PictureBox15.Height = size.Height + 3 + PadY
            g.Dispose() : img.Dispose() : MeasureFont.Dispose() : Text_string.Dispose()
            TextFont.Dispose() : TextBrush.Dispose() : TextBorderBrush.Dispose()

            PictureBox15.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox15.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Same as PictureBox12's MouseDown, with Pic14a as the only menu item.
    ''' </summary>
    Private Sub PictureBox14_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox14_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic14a})
                PictureBox14.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox14.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox14.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Dragging keeps the grab point under the cursor and updates Pic14X/Pic14Y, which
                ' the Paint handlers of both this box and PictureBox15 use to place PictureBox15.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox14_NewSize
                Pic14X = PictureBox14.Location.X
                Pic14Y = PictureBox14.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox14.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Records the grab offset and empties the shared menu; no item is added for this box.
    ''' </summary>
    Private Sub PictureBox15_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox15_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox15.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Free drag position; a later paint with CheckBox17 clear and CheckBox8 or
                ' CheckBox9 checked moves the box back beside PictureBox14.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox15_NewSize
                Pic15X = PictureBox15.Location.X
                Pic15Y = PictureBox15.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox15.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Third pair: TextBox106's string on PictureBox16, which places PictureBox17 below it or to
    ''' its right, just as PictureBox14 places PictureBox15.
    ''' </summary>
    Private Sub PictureBox16_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox16.Paint
        Try


            If (CheckBox17.Checked = False) Then
                Pic16X = PictureBox16.Location.X
                Pic16Y = PictureBox16.Location.Y

                If CheckBox8.Checked = True Then
                    PictureBox17.Location = New Point(Pic16X, Pic16Y + 30)
                End If
                If CheckBox9.Checked = True Then
                    PictureBox17.Location = New Point(Pic16X + PictureBox16.Width + 3, Pic16Y)
                End If
            End If

            Dim TextStyle As FontStyle = FontStyle.Regular
            If (ALL_TextBox4.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Bold
            Else : TextStyle = TextStyle And Not FontStyle.Bold
            End If
            If (ALL_TextBox5.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Italic
            Else : TextStyle = TextStyle And Not FontStyle.Italic
            End If
            If (ALL_TextBox6.Text) = "True" Then
                TextStyle = TextStyle Or FontStyle.Underline
            Else : TextStyle = TextStyle And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
            Dim TextFont As New Font(FontName, FontSize, TextStyle)
            Dim TextBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim TextBorderBrush As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If Not ALL_CheckBox2.Checked Then
                Dim pos_x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim pos_y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                PadX = Max(0, pos_x) : PadY = Max(0, pos_y)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox106.Text, TextFont, TextBorderBrush, 0, 0)
                e.Graphics.DrawString(TextBox106.Text, TextFont, TextBrush, pos_x, pos_y)

            Else
                Dim WidthAROUND As Integer = 2
                Dim HeightAROUND As Integer = 2
                Dim TextBorderBrush1 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim WidthBB As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim HeightBB As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(FontName, FontSize, TextStyle)
                    For x As Integer = -WidthBB To WidthBB
                        For y As Integer = -WidthBB To WidthBB
                            e.Graphics.DrawString(TextBox106.Text, _
                                f, TextBorderBrush1, WidthAROUND + x, HeightAROUND + y)
                        Next y
                    Next x

                    'Draw the text with color text forecolor
                    e.Graphics.DrawString(TextBox106.Text, f, _
                     TextBrush, WidthAROUND + HeightBB, HeightAROUND + HeightBB)
                End Using
                TextBorderBrush1.Dispose()
                ' Example: WidthBB=0 and HeightBB=3 give one outline draw at (2,2), the text at
                ' (5,5), and padding of 2+3=5 each way.
                PadX = WidthAROUND + Max(0, Max(WidthBB, HeightBB))
                PadY = HeightAROUND + Max(0, Max(WidthBB, HeightBB))
            End If

            'Calculate the Bitmap dimensions that will hold the text
            Dim MeasureFont As New Drawing.Font(FontName, FontSize, TextStyle)
            Dim img As New Bitmap(580, 580)

            Dim Text_string As New StringFormat()
            Dim MaxWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawString(TextBox106.Text, MeasureFont, Brushes.Black, 0F, 0F, Text_string)
            Dim size As SizeF = g.MeasureString(TextBox106.Text, MeasureFont, MaxWidth, Text_string)
            PictureBox16.Width = size.Width + 3 + PadX
            PictureBox16.Height = size.Height + 3 + PadY
            g.Dispose() : img.Dispose() : MeasureFont.Dispose() : Text_string.Dispose()
            TextFont.Dispose() : TextBrush.Dispose() : TextBorderBrush.Dispose()

            PictureBox16.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox16.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' TextBox8's string on PictureBox17, placed from Pic16X/Pic16Y and PictureBox16's width, with
    ''' the same drawing and sizing rules as the other handlers.
    ''' </summary>
    Private Sub PictureBox17_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox17.Paint
        Try


            ' If neither CheckBox8 nor CheckBox9 is checked, the box stays wherever it was
            ' dragged.
            If CheckBox17.Checked = False Then
                If CheckBox8.Checked = True Then
                    PictureBox17.Location = New Point(Pic16X, Pic16Y + 30)
                End If
                If CheckBox9.Checked = True Then
                    PictureBox17.Location = New Point(Pic16X + PictureBox16.Width + 3, Pic16Y)
                End If
            End If

            Dim TextStyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Bold
            Else : TextStyle = TextStyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Italic
            Else : TextStyle = TextStyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                TextStyle = TextStyle Or FontStyle.Underline
            Else : TextStyle = TextStyle And Not FontStyle.Underline
            End If
            Dim FontName As String = ALL_TextBox1.Text
            Dim FontSize As Single
            If Not Single.TryParse(ALL_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
            Dim TextFont As New Font(FontName, FontSize, TextStyle)
            Dim TextBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim TextBorderBrush As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0
            If Not ALL_CheckBox2.Checked Then
                Dim pos_x As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                Dim pos_y As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                PadX = Max(0, pos_x) : PadY = Max(0, pos_y)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TextBox8.Text, TextFont, TextBorderBrush, 0, 0)
                e.Graphics.DrawString(TextBox8.Text, TextFont, TextBrush, pos_x, pos_y)

            Else
                Dim WidthAROUND As Integer = 2
                Dim HeightAROUND As Integer = 2
                Dim TextBorderBrush1 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                Dim WidthBB As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                Dim HeightBB As Integer = Convert.ToInt32(ALL_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using f As New Font(FontName, FontSize, TextStyle)
                    ' Outline cost grows with the square of WidthBB: 10 gives 441 draws of the
                    ' string on each paint.
                    For x As Integer = -WidthBB To WidthBB
                        For y As Integer = -WidthBB To WidthBB
                            e.Graphics.DrawString(TextBox8.Text, _
                                f, TextBorderBrush1, WidthAROUND + x, HeightAROUND + y)
                        Next y
                    Next x

                    'Draw the text with color text forecolor
                    e.Graphics.DrawString(TextBox8.Text, f, _
                     TextBrush, WidthAROUND + HeightBB, HeightAROUND + HeightBB)
                End Using
                TextBorderBrush1.Dispose()
                PadX = WidthAROUND + Max(0, Max(WidthBB, HeightBB))
                PadY = HeightAROUND + Max(0, Max(WidthBB, HeightBB))
            End If

            'Calculate the Bitmap dimensions that will hold the text
            Dim MeasureFont As New Drawing.Font(FontName, FontSize, TextStyle)
            Dim img As New Bitmap(580, 580)

            Dim Text_string As New StringFormat()
            Dim MaxWidth As Integer = 580
            Dim g As Graphics = Graphics.FromImage(img)
            g.DrawString(TextBox8.Text, MeasureFont, Brushes.Black, 0F, 0F, Text_string)
            Dim size As SizeF = g.MeasureString(TextBox8.Text, MeasureFont, MaxWidth, Text_string)
            ' The size is recomputed inside Paint from the current text, font and mode values, so
            ' edits to those controls change the box once it repaints.
            PictureBox17.Width = size.Width + 3 + PadX
            PictureBox17.Height = size.Height + 3 + PadY
            g.Dispose() : img.Dispose() : MeasureFont.Dispose() : Text_string.Dispose()
            TextFont.Dispose() : TextBrush.Dispose() : TextBorderBrush.Dispose()

            PictureBox17.BringToFront()


        Catch ex As Exception
            MessageBox.Show("Handles PictureBox17.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub


End Class
