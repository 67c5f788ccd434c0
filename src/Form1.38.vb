' Paints typed text into floating picture boxes as styled captions, either with a drop shadow or
' with a solid outline, and lets the user drag those boxes over the form. Font family, size, style
' flags and color names come from text boxes: Qth_TextBox1 to 9 for PictureBox33 and PictureBox36,
' and ALL_TextBox1 to 9 for PictureBox30. The shadow offset, outline thickness and outline text
' offset come from numeric spinners. Each Paint handler draws its text, then measures it and
' resizes its own box, so a setting change only needs an Invalidate to redraw and refit. Mouse
' handlers record a grab offset on button-down, move the box with the cursor, and store its
' position in the shared Pic33X/Pic33Y and Pic36X/Pic36Y fields.
Imports System.Threading
Imports TKMP.XPLMP

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "PictureBox33 Settings"
    ''' <summary>
    ''' Keeps Qth_CheckBox1 and CheckBox3 in the same state, and shows PictureBox28 and PictureBox29
    ''' only while they are checked. Setting Checked from code raises no MouseClick, so this handler
    ''' and CheckBox3_MouseClick don't trigger each other.
    ''' </summary>
    Private Sub Qth_CheckBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Qth_CheckBox1.MouseClick
        Try
            Dim str11 As String
            str11 = Qth_CheckBox1.Checked
            If str11 = "" Then
                Qth_CheckBox1.Checked = False
            End If
            Select Case Qth_CheckBox1.Checked
                Case True
                    CheckBox3.Checked = True
                    PictureBox28.Visible = True
                    PictureBox29.Visible = True
                Case False
                    CheckBox3.Checked = False
                    PictureBox28.Visible = False
                    PictureBox29.Visible = False
            End Select
        Catch ex As Exception
            MessageBox.Show("Handles Qth_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of Qth_CheckBox1_MouseClick with the roles swapped. A change to one handler's
    ''' show/hide list must be copied to the other, or the two checkboxes stop agreeing with the
    ''' boxes they control.
    ''' </summary>
    Private Sub CheckBox3_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox3.MouseClick
        Try
            Dim str11 As String
            str11 = CheckBox3.Checked
            If str11 = "" Then
                CheckBox3.Checked = False
            End If
            Select Case CheckBox3.Checked
                Case True
                    Qth_CheckBox1.Checked = True
                    PictureBox28.Visible = True
                    PictureBox29.Visible = True
                Case False
                    Qth_CheckBox1.Checked = False
                    PictureBox28.Visible = False
                    PictureBox29.Visible = False
            End Select
        Catch ex As Exception
            MessageBox.Show("Handles CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Swaps the visible controls between the two drawing modes. Checked shows the outline controls
    ''' (Qth_NumericUpDown3 thickness, Qth_NumericUpDown4 text offset, Button70), and unchecked
    ''' shows shadow offset spinners 1 and 2 and Button60. The PictureBox33 and PictureBox36 Paint
    ''' handlers read Qth_CheckBox2.Checked themselves, so invalidating is enough to redraw in the
    ''' new mode.
    ''' </summary>
    Private Sub Qth_CheckBox2_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Qth_CheckBox2.MouseClick
        Try

            If Qth_CheckBox2.Checked = True Then
                Qth_NumericUpDown3.Visible = True
                Qth_NumericUpDown4.Visible = True
                Qth_NumericUpDown1.Visible = False
                Qth_NumericUpDown2.Visible = False
                Button70.Visible = True
                Button60.Visible = False
            Else
                Qth_NumericUpDown1.Visible = True
                Qth_NumericUpDown2.Visible = True
                Qth_NumericUpDown3.Visible = False
                Qth_NumericUpDown4.Visible = False
                Button60.Visible = True
                Button70.Visible = False
            End If

            PictureBox28.Invalidate()
            PictureBox29.Invalidate()
            PictureBox33.Invalidate()
            PictureBox36.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Qth_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps CheckBox11 and Qth_CheckBox3 in step and gives both the same label and color: red "DX
    ''' - ON" when checked, black "DX - OFF" otherwise.
    ''' </summary>
    Private Sub Qth_CheckBox3_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Qth_CheckBox3.MouseClick
        Try
            Dim str11 As String
            str11 = Qth_CheckBox3.Checked
            If str11 = "" Then
                Qth_CheckBox3.Checked = False
            End If
            Select Case Qth_CheckBox3.Checked
                Case True
                    CheckBox11.Checked = True
                    CheckBox11.Text = "DX - ON"
                    CheckBox11.ForeColor = System.Drawing.Color.Red
                    Qth_CheckBox3.Text = "DX - ON"
                    Qth_CheckBox3.ForeColor = System.Drawing.Color.Red
                Case False
                    CheckBox11.Checked = False
                    CheckBox11.Text = "DX - OFF"
                    CheckBox11.ForeColor = System.Drawing.Color.Black
                    Qth_CheckBox3.Text = "DX - OFF"
                    Qth_CheckBox3.ForeColor = System.Drawing.Color.Black
            End Select
        Catch ex As Exception
            MessageBox.Show("Handles Qth_CheckBox3.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

#Region "PictureBox33"
    ''' <summary>
    ''' Forces a repaint on showing, so the box is redrawn and resized with the current text.
    ''' PictureBox33_Paint also checks CheckBox4 and draws nothing while it is clear.
    ''' </summary>
    Private Sub CheckBox4_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox4.MouseClick
        If CheckBox4.Checked = True Then
            PictureBox33.Visible = True
            PictureBox33.Invalidate()
        Else
            PictureBox33.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same show-and-repaint step for PictureBox36, driven by CheckBox10.
    ''' </summary>
    Private Sub CheckBox10_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox10.MouseClick
        If CheckBox10.Checked = True Then
            PictureBox36.Visible = True
            PictureBox36.Invalidate()
        Else
            PictureBox36.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Draws TextBox12's text in the Qth style, then sizes the box to fit. In shadow mode, text in
    ''' Qth_TextBox8's color at (0,0) is covered by the same text in Qth_TextBox3's color, shifted
    ''' by the spinner offsets. In outline mode, Qth_TextBox9's color is stamped around the text and
    ''' Qth_TextBox3's color goes on top.
    ''' </summary>
    Private Sub PictureBox33_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox33.Paint
        If CheckBox4.Checked = True Then
            Try
                ' Records the current position in the fields shared with the drag handlers.
                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y
                PictureBox33.Location = New Point(Pic33X, Pic33Y)

                Dim str4 As String
                Dim sngEmSize As Single
                Dim fntFontStyle As FontStyle = FontStyle.Regular

                ' Each style flag is set when its text box holds "True" and cleared otherwise; the
                ' flags combine, so bold, italic and underline can all be on at once.
                If Qth_TextBox4.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Bold Else fntFontStyle = fntFontStyle And Not FontStyle.Bold
                If Qth_TextBox5.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Italic Else fntFontStyle = fntFontStyle And Not FontStyle.Italic
                If Qth_TextBox6.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Underline Else fntFontStyle = fntFontStyle And Not FontStyle.Underline

                str4 = Qth_TextBox1.Text
                ' TryParse reads the size with the current culture, so the decimal separator
                ' depends on Windows settings. Empty, non-numeric, zero or negative text ends
                ' that paint.
                If Not Single.TryParse(Qth_TextBox2.Text, sngEmSize) OrElse sngEmSize <= 0 Then Exit Sub
                Dim PadX As Integer = 0, PadY As Integer = 0

                Using fntInstance As Font = New Font(str4, sngEmSize, fntFontStyle)

                Using brushColor4 As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Using brushColor3 As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox8.Text))

                If Qth_CheckBox2.Checked = False Then 'Не обводка

                    ' Convert.ToInt32 rounds the Decimal spinner value to the nearest whole
                    ' number, with ties going to even. A negative offset moves the top text up or
                    ' left past the box edge and adds nothing to the padding: for offsets (4, -2),
                    ' PadX is 4 and PadY is 0.
                    Dim inty1 As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim inty2 As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    PadX = Math.Max(0, inty1) : PadY = Math.Max(0, inty2)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    ' Drawing order sets the layering: this first copy sits underneath the offset
                    ' copy drawn next.
                    e.Graphics.DrawString(TextBox12.Text, fntInstance, brushColor3, (0), (0))
                    e.Graphics.DrawString(TextBox12.Text, fntInstance, brushColor4, (inty1), (inty2))

                Else 'Обводка
                    ' The outline is centred 2 pixels in from the top-left corner, so a thickness
                    ' of up to 2 keeps its left and top edges inside the box.
                    Dim inty3 As Integer = 2
                    Dim inty4 As Integer = 2
                    Dim brushColor As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox9.Text))
                    Dim thickness As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim inty9 As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim f As New Font(str4, sngEmSize, fntFontStyle)
                    Try
                        ' Stamps the outline text at every offset in a square of side
                        ' 2*thickness+1. Thickness 2 gives 25 draws at x and y offsets 0 through 4
                        ' from the box corner. Thickness 0 gives a single draw under the text, and
                        ' a negative thickness makes the loops run zero times.
                        For i As Integer = -thickness To thickness
                            For k As Integer = -thickness To thickness
                                e.Graphics.DrawString(TextBox12.Text, f, brushColor, (inty3 + i), (inty4 + k))
                            Next k
                        Next i
                        ' The top text lands at (2+inty9, 2+inty9). With thickness 2 and inty9 3,
                        ' PadX and PadY both become 2+3 = 5.
                        e.Graphics.DrawString(TextBox12.Text, f, brushColor4, CSng(inty3 + inty9), CSng(inty4 + inty9))
                        brushColor.Dispose()
                        ' The padding covers the larger of the outline reach and the text offset,
                        ' and never falls below the 2-pixel base.
                        PadX = inty3 + Math.Max(0, Math.Max(thickness, inty9))
                        PadY = inty4 + Math.Max(0, Math.Max(thickness, inty9))
                    Finally
                        If Not f Is Nothing Then
                            f.Dispose()
                        End If
                    End Try
                End If
                End Using
                End Using
                End Using

                ' Sizing uses the drawing font's family, size and style on a 580 by 580 scratch
                ' bitmap, and the shadow offset or outline reach is added to the box.
                Using myFont As Font = New Font(str4, sngEmSize, fntFontStyle)
                ' MeasureString lays the text out within maxWidth, so text wider than 580 pixels
                ' is measured as wrapped, and the box grows in height instead of width.
                Using cleanImage As Bitmap = New Bitmap(580, 580)
                Using stringFormat As StringFormat = New StringFormat()
                Dim maxWidth As Integer = 580

                Using g As Graphics = Graphics.FromImage(cleanImage)
                g.DrawString(TextBox12.Text, myFont, Brushes.Black, 0, 0, stringFormat)

                Dim stringSize As SizeF = g.MeasureString(TextBox12.Text, myFont, maxWidth, stringFormat)
                ' Assigning a Single to the Integer size rounds. For example, a measured 120.4 by
                ' 30.2 with PadX 4 and PadY 0 gives 127.4 → 127 wide and 33.2 → 33 high. Drawing
                ' in this pass stays clipped to the bounds the box had when painting began.
                PictureBox33.Width = stringSize.Width + 3 + PadX
                PictureBox33.Height = stringSize.Height + 3 + PadY
                ' Raised on every paint so the caption stays above the other controls.
                PictureBox33.BringToFront()
                End Using
                End Using
                End Using
                End Using

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox33.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PictureBox33_Paint, for TextBox13's text and gated by CheckBox10. It reads the
    ''' same Qth settings, so both boxes share one font, set of colors and drawing mode.
    ''' </summary>
    Private Sub PictureBox36_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox36.Paint
        If CheckBox10.Checked = True Then
            Try
                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y
                PictureBox36.Location = New Point(Pic36X, Pic36Y)

                Dim str4 As String
                Dim sngEmSize As Single
                Dim fntFontStyle As FontStyle = FontStyle.Regular

                If Qth_TextBox4.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Bold Else fntFontStyle = fntFontStyle And Not FontStyle.Bold
                If Qth_TextBox5.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Italic Else fntFontStyle = fntFontStyle And Not FontStyle.Italic
                If Qth_TextBox6.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Underline Else fntFontStyle = fntFontStyle And Not FontStyle.Underline

                str4 = Qth_TextBox1.Text
                If Not Single.TryParse(Qth_TextBox2.Text, sngEmSize) OrElse sngEmSize <= 0 Then Exit Sub
                Dim PadX As Integer = 0, PadY As Integer = 0

                Using fntInstance As Font = New Font(str4, sngEmSize, fntFontStyle)

                Using brushColor4 As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Using brushColor3 As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox8.Text))

                If Qth_CheckBox2.Checked = False Then 'Не обводка

                    Dim inty1 As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim inty2 As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    PadX = Math.Max(0, inty1) : PadY = Math.Max(0, inty2)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    e.Graphics.DrawString(TextBox13.Text, fntInstance, brushColor3, (0), (0))
                    e.Graphics.DrawString(TextBox13.Text, fntInstance, brushColor4, (inty1), (inty2))

                Else 'Обводка
                    Dim inty3 As Integer = 2
                    Dim inty4 As Integer = 2
                    Dim brushColor As Brush = New System.Drawing.SolidBrush(Color.FromName(Qth_TextBox9.Text))
                    Dim thickness As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim inty9 As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim f As New Font(str4, sngEmSize, fntFontStyle)
                    Try
                        For i As Integer = -thickness To thickness
                            For k As Integer = -thickness To thickness
                                e.Graphics.DrawString(TextBox13.Text, f, brushColor, (inty3 + i), (inty4 + k))
                            Next k
                        Next i
                        e.Graphics.DrawString(TextBox13.Text, f, brushColor4, CSng(inty3 + inty9), CSng(inty4 + inty9))
                        brushColor.Dispose()
                        PadX = inty3 + Math.Max(0, Math.Max(thickness, inty9))
                        PadY = inty4 + Math.Max(0, Math.Max(thickness, inty9))
                    Finally
                        If Not f Is Nothing Then
                            f.Dispose()
                        End If
                    End Try
                End If
                End Using
                End Using
                End Using

                Using myFont As Font = New Font(str4, sngEmSize, fntFontStyle)
                Using cleanImage As Bitmap = New Bitmap(580, 580)
                Using stringFormat As StringFormat = New StringFormat()
                Dim maxWidth As Integer = 580

                Using g As Graphics = Graphics.FromImage(cleanImage)
                g.DrawString(TextBox116.Text, myFont, Brushes.Black, 0, 0, stringFormat)

                ' The box is sized from TextBox13's text, the same text drawn into it above.
                Dim stringSize As SizeF = g.MeasureString(TextBox13.Text, myFont, maxWidth, stringFormat)
                PictureBox36.Width = stringSize.Width + 3 + PadX
                PictureBox36.Height = stringSize.Height + 3 + PadY
                PictureBox36.BringToFront()
                End Using
                End Using
                End Using
                End Using

            Catch ex As Exception
                MessageBox.Show("Handles PictureBox36.Paint" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Remembers where inside the box the left button went down, stored as a Size so MouseMove can
    ''' subtract it from a Point. Every button press, left or not, also empties ContextMenuStrip1's
    ''' items.
    ''' </summary>
    Private Sub PictureBox33_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox33.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox33_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox33.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox33_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox33.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Cursor.Position is in screen coordinates; PointToClient converts it to form
                ' coordinates, and subtracting the grab offset keeps the grabbed point under the
                ' cursor. A grab at (10,5) with the cursor at form point (200,100) puts the box at
                ' (190,95).
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox33_NewSize
                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox33.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox33_MouseUp(sender As System.Object, e As System.EventArgs) Handles PictureBox33.MouseUp
        ' Stores the final position once the drag ends.
        Pic33X = PictureBox33.Location.X
        Pic33Y = PictureBox33.Location.Y
        PictureBox33.Location = New Point(Pic33X, Pic33Y)
    End Sub

    ''' <summary>
    ''' Same drag start as PictureBox33_MouseDown, with its own offset field so each box keeps its
    ''' own grab point.
    ''' </summary>
    Private Sub PictureBox36_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox36.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox36_NewSize = New Size(e.X, e.Y)
            End If
            ContextMenuStrip1.Items.Clear()
        Catch ex As Exception
            MessageBox.Show("PictureBox36.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox36_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox36.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try
                ' Same cursor-minus-offset placement as PictureBox33_MouseMove, using
                ' PictureBox36's grab offset.
                DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox36_NewSize
                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox36.MouseMove" & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub PictureBox36_MouseUp(sender As System.Object, e As System.EventArgs) Handles PictureBox36.MouseUp
        Pic36X = PictureBox36.Location.X
        Pic36Y = PictureBox36.Location.Y
        PictureBox36.Location = New Point(Pic36X, Pic36Y)
    End Sub

    ''' <summary>
    ''' A change to any of these four spinners repaints all four boxes, because their Paint handlers
    ''' read the spinner values on every paint.
    ''' </summary>
    Private Sub Qth_NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Qth_NumericUpDown1.ValueChanged
        PictureBox28.Invalidate()
        PictureBox29.Invalidate()
        PictureBox33.Invalidate()
        PictureBox36.Invalidate()
    End Sub
    Private Sub Qth_NumericUpDown2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Qth_NumericUpDown2.ValueChanged
        PictureBox28.Invalidate()
        PictureBox29.Invalidate()
        PictureBox33.Invalidate()
        PictureBox36.Invalidate()
    End Sub
    Private Sub Qth_NumericUpDown3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Qth_NumericUpDown3.ValueChanged
        PictureBox28.Invalidate()
        PictureBox29.Invalidate()
        PictureBox33.Invalidate()
        PictureBox36.Invalidate()
    End Sub
    Private Sub Qth_NumericUpDown4_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Qth_NumericUpDown4.ValueChanged
        PictureBox28.Invalidate()
        PictureBox29.Invalidate()
        PictureBox33.Invalidate()
        PictureBox36.Invalidate()
    End Sub
#End Region

#Region "PictureBox1"
    Private Sub TabControl5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl5.MouseClick
        ' Thread.Sleep blocks the UI thread for THW_Get_CALL before PictureBox1 is invalidated,
        ' and the form does not respond during that wait.
        Thread.Sleep(THW_Get_CALL)
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' These text boxes feed PictureBox1's drawing, so every key release in any of them asks for a
    ''' repaint.
    ''' </summary>
    Private Sub TextBox116_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox116.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox54_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox55_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox56_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox56.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox57_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox57.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox12_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBox13_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox13.KeyUp
        PictureBox1.Invalidate()
    End Sub

#End Region

#Region "PictureBox30"
    ''' <summary>
    ''' Same draw-then-fit steps as PictureBox33_Paint, using the ALL_ settings and TextBox122's
    ''' text, gated by Qsl_CheckBox1. It also puts PictureBox31 3 pixels to the right of
    ''' PictureBox30 with the same top edge, so PictureBox31 follows PictureBox30 whenever
    ''' PictureBox30 repaints.
    ''' </summary>
    Private Sub PictureBox30_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox30.Paint
        Try
            If Qsl_CheckBox1.Checked = True Then
                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y
                ' This uses PictureBox30's width before this pass resizes it, so PictureBox31
                ' reflects a new width only on the next paint.
                PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)

                Dim str4 As String
                Dim sngEmSize As Single
                Dim fntFontStyle As FontStyle = FontStyle.Regular

                If ALL_TextBox4.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Bold Else fntFontStyle = fntFontStyle And Not FontStyle.Bold
                If ALL_TextBox5.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Italic Else fntFontStyle = fntFontStyle And Not FontStyle.Italic
                If ALL_TextBox6.Text = "True" Then fntFontStyle = fntFontStyle Or FontStyle.Underline Else fntFontStyle = fntFontStyle And Not FontStyle.Underline

                str4 = ALL_TextBox1.Text
                ' An unusable size ends the paint before anything is drawn, and the box keeps its
                ' previous size.
                If Not Single.TryParse(ALL_TextBox2.Text, sngEmSize) OrElse sngEmSize <= 0 Then Exit Sub
                Dim PadX As Integer = 0, PadY As Integer = 0

                Using fntInstance As Font = New Font(str4, sngEmSize, fntFontStyle)

                Using brushColor4 As Brush = New System.Drawing.SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Using brushColor3 As Brush = New System.Drawing.SolidBrush(Color.FromName(ALL_TextBox8.Text))

                If ALL_CheckBox2.Checked = False Then 'Не обводка
                    Dim inty1 As Integer = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    Dim inty2 As Integer = Convert.ToInt32(ALL_NumericUpDown2.Value)
                    PadX = Math.Max(0, inty1) : PadY = Math.Max(0, inty2)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    e.Graphics.DrawString(TextBox122.Text, fntInstance, brushColor3, (0), (0))
                    e.Graphics.DrawString(TextBox122.Text, fntInstance, brushColor4, (inty1), (inty2))

                Else 'Обводка
                    Dim inty3 As Integer = 2
                    Dim inty4 As Integer = 2
                    Dim brushColor As Brush = New System.Drawing.SolidBrush(Color.FromName(ALL_TextBox9.Text))
                    Dim thickness As Integer = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

                    Dim f As New Font(str4, sngEmSize, fntFontStyle)
                    Try
                        For i As Integer = -thickness To thickness
                            For k As Integer = -thickness To thickness
                                e.Graphics.DrawString(TextBox122.Text, f, brushColor, (inty3 + i), (inty4 + k))
                            Next k
                        Next i
                        ' The Decimal spinner value is added directly here, without rounding. If
                        ' the spinner allows fractions, an offset of 1.5 draws the text at 3.5,
                        ' while the padding below uses the rounded whole value.
                        e.Graphics.DrawString(TextBox122.Text, f, brushColor4, inty3 + ALL_NumericUpDown4.Value, inty4 + ALL_NumericUpDown4.Value)
                        brushColor.Dispose()
                        PadX = inty3 + Math.Max(0, Math.Max(thickness, Convert.ToInt32(ALL_NumericUpDown4.Value)))
                        PadY = inty4 + Math.Max(0, Math.Max(thickness, Convert.ToInt32(ALL_NumericUpDown4.Value)))
                    Finally
                        If Not f Is Nothing Then
                            f.Dispose()
                        End If
                    End Try
                End If
                End Using
                End Using
                End Using

                Using myFont As Font = New Font(str4, sngEmSize, fntFontStyle)
                Using cleanImage As Bitmap = New Bitmap(580, 580)
                Using stringFormat As StringFormat = New StringFormat()
                Dim maxWidth As Integer = 580

                Using g As Graphics = Graphics.FromImage(cleanImage)
                g.DrawString(TextBox122.Text, myFont, Brushes.Black, 0, 0, stringFormat)


                Dim stringSize As SizeF = g.MeasureString(TextBox122.Text, myFont, maxWidth, stringFormat)
                PictureBox30.Width = stringSize.Width + 3 + PadX
                PictureBox30.Height = stringSize.Height + 3 + PadY
                PictureBox30.BringToFront()
                End Using
                End Using
                End Using
                End Using
            End If
        Catch ex As Exception
            ' Any exception from font creation, drawing or resizing is reported in a message box
            ' naming this handler, and the rest of that paint is skipped.
            MessageBox.Show("Handles PictureBox30.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
#End Region

End Class
