' Lets the user drag text labels drawn in picture boxes around the form and redraws each label
' from shared font, colour and offset settings. Each MouseDown handler stores where the box was
' grabbed, and the matching MouseMove handler places the box so that point stays under the cursor,
' recording the new location in the form's Pic fields. The paint handlers work in pairs, 20 with
' 21 and 22 with 23: unless CheckBox17 is checked, each paint moves its partner to sit 30 pixels
' below or 3 pixels beside it. Each paint then draws its text with a shadow or an outline and
' resizes its box to fit. Key releases in several text boxes invalidate PictureBox1 so it
' repaints.
Option Explicit On
Imports System.Drawing.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Left press starts a drag; right press fills the shared ContextMenuStrip1 with only this
    ''' box's item.
    ''' </summary>
    Private Sub PictureBox16_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox16.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.X and e.Y are relative to the box, so this Size is the grab offset that
                ' MouseMove subtracts to keep the same point under the cursor.
                PictureBox16_NewSize = New Size(e.X, e.Y)
            End If
            ' ContextMenuStrip1 is shared by several boxes, so its items are cleared on every
            ' press and rebuilt below only for a right press.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ' Assigning the strip on the right press means the menu that then opens holds
                ' Pic16a alone.
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic16a})
                PictureBox16.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox16.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' MouseMove fires without a button as well, so the box only follows the cursor while the left
    ''' button is held.
    ''' </summary>
    Private Sub PictureBox16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox16.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The cursor is converted into the form's client coordinates before the grab
                ' offset is subtracted. For example, a grab at (10, 5) with the cursor at client
                ' (200, 100) puts the box at (190, 95).
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox16_NewSize
                ' The recorded position is kept in Pic16X and Pic16Y after each move.
                Pic16X = PictureBox16.Location.X
                Pic16Y = PictureBox16.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox16.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Unlike PictureBox16, no item is added on a right press, so this press leaves
    ''' ContextMenuStrip1 empty.
    ''' </summary>
    Private Sub PictureBox17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox17.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox17_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox17.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same drag rule as PictureBox16, using PictureBox17_NewSize and recording Pic17X
    ''' and Pic17Y.
    ''' </summary>
    Private Sub PictureBox17_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox17.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox17_NewSize
                Pic17X = PictureBox17.Location.X
                Pic17Y = PictureBox17.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox17.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Draws the text of TextBox110 with the shared ALL_ settings, either as a shadow or as an
    ''' outline. It then resizes the box to fit the text, and while linking is on it keeps
    ''' PictureBox21 placed against it.
    ''' </summary>
    Private Sub PictureBox20_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox20.Paint
        Try

            ' While CheckBox17 is unchecked, this box leads and its partner is moved. Because the
            ' paint runs after every drag and resize, the partner follows on the next repaint.
            If CheckBox17.Checked = False Then

                Pic20X = PictureBox20.Location.X
                Pic20Y = PictureBox20.Location.Y

                ' Stacked layout: the partner's left edge lines up with this box, 30 pixels lower.
                If CheckBox8.Checked = True Then
                    PictureBox21.Location = New Point(Pic20X, Pic20Y + 30)
                End If

                ' Side-by-side layout: the partner sits 3 pixels to the right of this box. Because
                ' this check runs second, it wins when both CheckBox8 and CheckBox9 are checked.
                If CheckBox9.Checked = True Then
                    PictureBox21.Location = New Point(Pic20X + PictureBox20.Width + 3, Pic20Y)
                End If

            End If

            ' The style starts at Regular and gains Bold, Italic and Underline from three text
            ' boxes.
            Dim myFontstyle As FontStyle = FontStyle.Regular
            ' The comparison is exact and case-sensitive, so only the text "True" sets a flag.
            ' "true" or an empty box leaves the flag off.
            If ALL_TextBox4.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Bold
            Else
                myFontstyle = myFontstyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Italic
            Else
                myFontstyle = myFontstyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Underline
            Else
                myFontstyle = myFontstyle And Not FontStyle.Underline
            End If
            Dim myFontfamily As String, myFontsize As Single
            ' The family name is passed to Font as typed.
            myFontfamily = ALL_TextBox1.Text
            ' TryParse reads with the current culture. Empty or non-numeric text, or a size of
            ' zero or less, ends this paint before the resize at the end, so the box keeps its
            ' previous size.
            If Not Single.TryParse(ALL_TextBox2.Text, myFontsize) OrElse myFontsize <= 0 Then Exit Sub
            Dim myFont As New Font(myFontfamily, myFontsize, myFontstyle)
            ' The colours are resolved by name through Color.FromName, so ALL_TextBox3 (main text)
            ' and ALL_TextBox8 (shadow) must hold colour names rather than numbers.
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            ' PadX and PadY are the extra room, beyond the measured text, that the shadow or
            ' outline needs. Each branch below sets them.
            Dim PadX As Integer = 0, PadY As Integer = 0

            ' Shadow mode: the text is drawn once in the shadow colour at the origin, then again
            ' in the main colour at the user offset.
            If ALL_CheckBox2.Checked = False Then
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = ALL_NumericUpDown1.Value
                myOffsetY = ALL_NumericUpDown2.Value
                ' Negative offsets move the main text up or left, where it is clipped, and add no
                ' room. For example, offsets 3 and -2 give PadX 3 and PadY 0.
                PadX = Math.Max(0, myOffsetX) : PadY = Math.Max(0, myOffsetY)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                ' The order of these two draws matters: the first draw lies underneath, so
                ' swapping them would hide the main text behind the shadow.
                e.Graphics.DrawString(TextBox110.Text, myFont, myBrush2, 0, 0)
                e.Graphics.DrawString(TextBox110.Text, myFont, myBrush, myOffsetX, myOffsetY)
            Else
                ' Outline mode: the main text is placed at a fixed (2, 2), and copies of it in the
                ' ALL_TextBox9 colour are drawn around that point to form a border.
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = 2
                myOffsetY = 2

                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim myOffsetX2 As Integer, myOffsetY2 As Integer
                myOffsetX2 = ALL_NumericUpDown3.Value
                myOffsetY2 = ALL_NumericUpDown4.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                Using myFont2 As New Font(myFontfamily, myFontsize, myFontstyle)
                    ' Both loops use ALL_NumericUpDown3, so the copies fill a square of (2n+1)²
                    ' positions. For example, n = 2 gives 25 draws shifted -2 to +2 around (2, 2),
                    ' covering 0 to 4. A negative n makes the loops run zero times, so no outline
                    ' is drawn.
                    For X = -myOffsetX2 To myOffsetX2
                        For Y = -myOffsetX2 To myOffsetX2
                            e.Graphics.DrawString(TextBox110.Text, myFont2, myBrush3, myOffsetX + X, myOffsetY + Y)
                        Next
                    Next
                    ' The main text is shifted diagonally by ALL_NumericUpDown4 on both axes. For
                    ' example, a value of 1 draws it at (3, 3).
                    e.Graphics.DrawString(TextBox110.Text, myFont2, myBrush, myOffsetX + myOffsetY2, myOffsetY + myOffsetY2)
                End Using
                myBrush3.Dispose()
                ' The room needed is the fixed 2 plus the larger of the two spinner values, never
                ' less than 2. For example, n = 2 and 1 give PadX = PadY = 4.
                PadX = myOffsetX + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))
                PadY = myOffsetY + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))

            End If

            ' The box is sized from the styled font, measured on a scratch 580 by 580 bitmap, plus
            ' PadX/PadY for the shadow or outline offsets.
            Dim FF As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim bitmap As New Bitmap(580, 580)
            Dim format As StringFormat = New StringFormat()
            Dim W = 580
            Dim gg As Graphics = Graphics.FromImage(bitmap)
            gg.DrawString(TextBox110.Text, FF, Brushes.Black, 0, 0, format)
            Dim size As SizeF = gg.MeasureString(TextBox110.Text, FF, W, format)
            ' All GDI+ objects created in this paint are released here, before the resize, on the
            ' path that ends normally.
            gg.Dispose() : bitmap.Dispose() : format.Dispose() : FF.Dispose()
            myFont.Dispose() : myBrush.Dispose() : myBrush2.Dispose()
            ' Width and Height are integers, so the Single sums are rounded on assignment. For
            ' example, a measured 57.6 with PadX 4 gives 58 + 3 + 4 = 65. Changing the size can
            ' cause another paint, which measures the same text again.
            PictureBox20.Width = size.Width + 3 + PadX
            PictureBox20.Height = size.Height + 3 + PadY
            ' Raising the box after every paint keeps it above other controls it may now overlap.
            PictureBox20.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox20.Paint" + vbNewLine + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of PictureBox20_Paint for the text of TextBox4. While linking is on, this box moves
    ''' PictureBox20 to sit above it or to its left.
    ''' </summary>
    Private Sub PictureBox21_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox21.Paint
        Try
            If CheckBox17.Checked = False Then

                Pic21X = PictureBox21.Location.X
                Pic21Y = PictureBox21.Location.Y

                If CheckBox8.Checked = True Then
                    ' This is the inverse of the stacked rule in PictureBox20_Paint, so whichever
                    ' box paints, the two stay 30 pixels apart vertically.
                    PictureBox20.Location = New Point(Pic21X, Pic21Y - 30)
                End If

                If CheckBox9.Checked = True Then
                    ' PictureBox20's width is used here, matching the offset PictureBox20_Paint
                    ' applies, so the gap stays 3 pixels whichever box leads.
                    PictureBox20.Location = New Point(Pic21X - PictureBox20.Width - 3, Pic21Y)
                End If

            End If

            Dim myFontstyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Bold
            Else
                myFontstyle = myFontstyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Italic
            Else
                myFontstyle = myFontstyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Underline
            Else
                myFontstyle = myFontstyle And Not FontStyle.Underline
            End If
            Dim myFontfamily As String, myFontsize As Single
            myFontfamily = ALL_TextBox1.Text
            If Not Single.TryParse(ALL_TextBox2.Text, myFontsize) OrElse myFontsize <= 0 Then Exit Sub
            Dim myFont As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0

            If ALL_CheckBox2.Checked = False Then
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = ALL_NumericUpDown1.Value
                myOffsetY = ALL_NumericUpDown2.Value
                PadX = Math.Max(0, myOffsetX) : PadY = Math.Max(0, myOffsetY)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                ' Shadow and main text come from TextBox4, not from a PictureBox21-named text box.
                e.Graphics.DrawString(TextBox4.Text, myFont, myBrush2, 0, 0)
                e.Graphics.DrawString(TextBox4.Text, myFont, myBrush, myOffsetX, myOffsetY)
            Else
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = 2
                myOffsetY = 2

                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim myOffsetX2 As Integer, myOffsetY2 As Integer
                myOffsetX2 = ALL_NumericUpDown3.Value
                myOffsetY2 = ALL_NumericUpDown4.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                Using myFont2 As New Font(myFontfamily, myFontsize, myFontstyle)
                    For X = -myOffsetX2 To myOffsetX2
                        For Y = -myOffsetX2 To myOffsetX2
                            e.Graphics.DrawString(TextBox4.Text, myFont2, myBrush3, myOffsetX + X, myOffsetY + Y)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox4.Text, myFont2, myBrush, myOffsetX + myOffsetY2, myOffsetY + myOffsetY2)
                End Using
                myBrush3.Dispose()
                PadX = myOffsetX + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))
                PadY = myOffsetY + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))

            End If

            Dim FF As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim bitmap As New Bitmap(580, 580)
            Dim format As StringFormat = New StringFormat()
            Dim W = 580
            Dim gg As Graphics = Graphics.FromImage(bitmap)
            gg.DrawString(TextBox4.Text, FF, Brushes.Black, 0, 0, format)
            Dim size As SizeF = gg.MeasureString(TextBox4.Text, FF, W, format)
            gg.Dispose() : bitmap.Dispose() : format.Dispose() : FF.Dispose()
            myFont.Dispose() : myBrush.Dispose() : myBrush2.Dispose()
            ' This box gets 10 extra pixels of width, where its partners get 3, so its right
            ' margin is wider.
            PictureBox21.Width = size.Width + 10 + PadX
            PictureBox21.Height = size.Height + 3 + PadY
            PictureBox21.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox21.Paint" + vbNewLine + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same press handling as PictureBox16: the grab offset goes to PictureBox20_NewSize, and a
    ''' right press gives the shared menu only Pic20a.
    ''' </summary>
    Private Sub PictureBox20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox20.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox20_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic20a})
                PictureBox20.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox20.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox20_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox20.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' The same cursor-minus-offset placement as for PictureBox16. The new position is
                ' also what PictureBox20_Paint reads to place PictureBox21.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox20_NewSize
                Pic20X = PictureBox20.Location.X
                Pic20Y = PictureBox20.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox20.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Only the grab offset is stored. ContextMenuStrip1 is neither cleared nor filled here, and
    ''' there is no error handler.
    ''' </summary>
    Private Sub PictureBox21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox21.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then PictureBox21_NewSize = New Size(e.X, e.Y)
    End Sub
    Private Sub PictureBox21_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox21.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Dragging this box moves PictureBox20 on the next paint too, while CheckBox17 is
                ' unchecked.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox21_NewSize
                Pic21X = PictureBox21.Location.X
                Pic21Y = PictureBox21.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox21.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same drawing and sizing as PictureBox20_Paint, for the text of TextBox112, with PictureBox23
    ''' as the linked partner.
    ''' </summary>
    Private Sub PictureBox22_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox22.Paint
        Try
            If CheckBox17.Checked = False Then

                Pic22X = PictureBox22.Location.X
                Pic22Y = PictureBox22.Location.Y

                If CheckBox8.Checked = True Then
                    PictureBox23.Location = New Point(Pic22X, Pic22Y + 30)
                End If

                If CheckBox9.Checked = True Then
                    ' Places PictureBox23 3 pixels right of this box. It is applied after the
                    ' stacked rule, so it takes effect when both boxes are checked.
                    PictureBox23.Location = New Point(Pic22X + PictureBox22.Width + 3, Pic22Y)
                End If

            End If

            Dim myFontstyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Bold
            Else
                myFontstyle = myFontstyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Italic
            Else
                myFontstyle = myFontstyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Underline
            Else
                myFontstyle = myFontstyle And Not FontStyle.Underline
            End If
            Dim myFontfamily As String, myFontsize As Single
            myFontfamily = ALL_TextBox1.Text
            ' A missing or non-positive size leaves this paint before any drawing, so the box and
            ' its partner keep their last size.
            If Not Single.TryParse(ALL_TextBox2.Text, myFontsize) OrElse myFontsize <= 0 Then Exit Sub
            Dim myFont As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0

            If ALL_CheckBox2.Checked = False Then
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = ALL_NumericUpDown1.Value
                myOffsetY = ALL_NumericUpDown2.Value
                PadX = Math.Max(0, myOffsetX) : PadY = Math.Max(0, myOffsetY)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox112.Text, myFont, myBrush2, 0, 0)
                e.Graphics.DrawString(TextBox112.Text, myFont, myBrush, myOffsetX, myOffsetY)
            Else
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = 2
                myOffsetY = 2

                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim myOffsetX2 As Integer, myOffsetY2 As Integer
                myOffsetX2 = ALL_NumericUpDown3.Value
                myOffsetY2 = ALL_NumericUpDown4.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                Using myFont2 As New Font(myFontfamily, myFontsize, myFontstyle)
                    For X = -myOffsetX2 To myOffsetX2
                        For Y = -myOffsetX2 To myOffsetX2
                            ' Again both loops take their range from ALL_NumericUpDown3.
                            e.Graphics.DrawString(TextBox112.Text, myFont2, myBrush3, myOffsetX + X, myOffsetY + Y)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox112.Text, myFont2, myBrush, myOffsetX + myOffsetY2, myOffsetY + myOffsetY2)
                End Using
                myBrush3.Dispose()
                PadX = myOffsetX + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))
                PadY = myOffsetY + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))

            End If

            Dim FF As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim bitmap As New Bitmap(580, 580)
            Dim format As StringFormat = New StringFormat()
            Dim W = 580
            Dim gg As Graphics = Graphics.FromImage(bitmap)
            gg.DrawString(TextBox112.Text, FF, Brushes.Black, 0, 0, format)
            Dim size As SizeF = gg.MeasureString(TextBox112.Text, FF, W, format)
            gg.Dispose() : bitmap.Dispose() : format.Dispose() : FF.Dispose()
            myFont.Dispose() : myBrush.Dispose() : myBrush2.Dispose()
            PictureBox22.Width = size.Width + 3 + PadX
            PictureBox22.Height = size.Height + 3 + PadY
            PictureBox22.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox22.Paint" + vbNewLine + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of PictureBox22_Paint for the text of TextBox11. While linking is on, it moves
    ''' PictureBox22 above or to the left of this box.
    ''' </summary>
    Private Sub PictureBox23_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox23.Paint
        Try
            If CheckBox17.Checked = False Then

                Pic23X = PictureBox23.Location.X
                Pic23Y = PictureBox23.Location.Y

                If CheckBox8.Checked = True Then
                    PictureBox22.Location = New Point(Pic23X, Pic23Y - 30)
                End If

                If CheckBox9.Checked = True Then
                    ' Uses PictureBox22's width so the 3-pixel gap matches the rule in
                    ' PictureBox22_Paint.
                    PictureBox22.Location = New Point(Pic23X - PictureBox22.Width - 3, Pic23Y)
                End If

            End If

            Dim myFontstyle As FontStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Bold
            Else
                myFontstyle = myFontstyle And Not FontStyle.Bold
            End If
            If ALL_TextBox5.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Italic
            Else
                myFontstyle = myFontstyle And Not FontStyle.Italic
            End If
            If ALL_TextBox6.Text = "True" Then
                myFontstyle = myFontstyle Or FontStyle.Underline
            Else
                myFontstyle = myFontstyle And Not FontStyle.Underline
            End If
            Dim myFontfamily As String, myFontsize As Single
            myFontfamily = ALL_TextBox1.Text
            If Not Single.TryParse(ALL_TextBox2.Text, myFontsize) OrElse myFontsize <= 0 Then Exit Sub
            Dim myFont As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))
            Dim PadX As Integer = 0, PadY As Integer = 0

            If ALL_CheckBox2.Checked = False Then
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = ALL_NumericUpDown1.Value
                myOffsetY = ALL_NumericUpDown2.Value
                PadX = Math.Max(0, myOffsetX) : PadY = Math.Max(0, myOffsetY)
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                e.Graphics.DrawString(TextBox11.Text, myFont, myBrush2, 0, 0)
                e.Graphics.DrawString(TextBox11.Text, myFont, myBrush, myOffsetX, myOffsetY)
            Else
                Dim myOffsetX As Integer, myOffsetY As Integer
                myOffsetX = 2
                myOffsetY = 2

                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))
                Dim myOffsetX2 As Integer, myOffsetY2 As Integer
                myOffsetX2 = ALL_NumericUpDown3.Value
                myOffsetY2 = ALL_NumericUpDown4.Value
                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

                Using myFont2 As New Font(myFontfamily, myFontsize, myFontstyle)
                    For X = -myOffsetX2 To myOffsetX2
                        For Y = -myOffsetX2 To myOffsetX2
                            e.Graphics.DrawString(TextBox11.Text, myFont2, myBrush3, myOffsetX + X, myOffsetY + Y)
                        Next
                    Next
                    e.Graphics.DrawString(TextBox11.Text, myFont2, myBrush, myOffsetX + myOffsetY2, myOffsetY + myOffsetY2)
                End Using
                myBrush3.Dispose()
                PadX = myOffsetX + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))
                PadY = myOffsetY + Math.Max(0, Math.Max(myOffsetX2, myOffsetY2))

            End If

            Dim FF As New Font(myFontfamily, myFontsize, myFontstyle)
            Dim bitmap As New Bitmap(580, 580)
            Dim format As StringFormat = New StringFormat()
            Dim W = 580
            Dim gg As Graphics = Graphics.FromImage(bitmap)
            gg.DrawString(TextBox11.Text, FF, Brushes.Black, 0, 0, format)
            Dim size As SizeF = gg.MeasureString(TextBox11.Text, FF, W, format)
            gg.Dispose() : bitmap.Dispose() : format.Dispose() : FF.Dispose()
            myFont.Dispose() : myBrush.Dispose() : myBrush2.Dispose()
            ' This box uses the 3-pixel margin, unlike PictureBox21's 10.
            PictureBox23.Width = size.Width + 3 + PadX
            PictureBox23.Height = size.Height + 3 + PadY
            PictureBox23.BringToFront()

        Catch ex As Exception
            MessageBox.Show("Handles PictureBox23.Paint" + vbNewLine + "Error:" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A right press gives the shared menu only Pic22a. A left press records the grab offset for
    ''' dragging.
    ''' </summary>
    Private Sub PictureBox22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox22.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox22_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic22a})
                PictureBox22.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox22.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox22_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox22.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox22_NewSize
                Pic22X = PictureBox22.Location.X
                Pic22Y = PictureBox22.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox22.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' A right press here leaves ContextMenuStrip1 empty, as with PictureBox17.
    ''' </summary>
    Private Sub PictureBox23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox23_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox23.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub PictureBox23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Dragging this box also repositions PictureBox22 when it next paints with linking
                ' on.
                CType(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox23_NewSize
                Pic23X = PictureBox23.Location.X
                Pic23Y = PictureBox23.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox23.MouseMove" + vbNewLine + "Error:" + ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Each key release, including navigation keys, invalidates PictureBox1 so its paint handler
    ''' runs again.
    ''' </summary>
    Private Sub TextBox100_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox100.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox102_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox102.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox104_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox104.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox106_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox106.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox110_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox110.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox112_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox112.KeyUp
        PictureBox1.Invalidate()
    End Sub

End Class
