' Draws the text of TextBox5 into the movable PictureBox6 in one of two looks, and resizes the box
' to fit it. The first look is a shadow copy with the main text offset from it; the second is the
' text stamped many times in a back color to form an outline, with the main text on top. Every
' setting is kept as text in the Ur_ text boxes: the font name, the size, "True"/"False" flags for
' bold, italic and underline, and color names. The font dialog and the color buttons write these
' values and invalidate the box, so the Paint handler rebuilds all drawing objects from them on
' each repaint. Ur_CheckBox2 picks the look and shows only that look's offset controls and color
' button, and the box can be dragged with the left mouse button.
Imports System
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each key release in this text box repaints PictureBox1, so that box's Paint handler draws
    ''' again with the text as it now stands.
    ''' </summary>
    Private Sub MyT_TextBox2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyT_TextBox2.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Selecting the whole text on a click lets the next keystrokes replace the old value instead
    ''' of adding to it.
    ''' </summary>
    Private Sub MyT_TextBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyT_TextBox2.MouseClick
        Me.MyT_TextBox2.SelectAll()
    End Sub
#Region "(10.0 Acrylic)"
    ''' <summary>
    ''' Rebuilds the font, brushes and offsets from the settings controls on every repaint, draws
    ''' the text in the chosen look, then resizes the box to the measured text plus the drawing
    ''' offsets. Any exception is reported in a message box, which opens again on each repaint for
    ''' as long as the bad setting remains.
    ''' </summary>
    Private Sub PictureBox6_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox6.Paint
        Try
            Dim upparafon As Font
            Dim textStyle As FontStyle = FontStyle.Regular
            ' The three style flags are compared with the exact strings "True" and "False" that
            ' Button15 writes, so any other text counts as off.
            If Ur_TextBox4.Text = "True" Then			'----B
                textStyle = textStyle Or FontStyle.Bold
            Else
                textStyle = textStyle And Not (FontStyle.Bold)
            End If
            If Ur_TextBox5.Text = "True" Then			'"I
                textStyle = textStyle Or FontStyle.Italic
            Else
                textStyle = textStyle And Not (FontStyle.Italic)
            End If
            If Ur_TextBox6.Text = "True" Then			'"U
                textStyle = textStyle Or FontStyle.Underline
            Else
                textStyle = textStyle And Not (FontStyle.Underline)
            End If
            Dim upperfont As String = Ur_TextBox1.Text
            ' A size text that is empty, not numeric, or zero or less leaves the box unpainted
            ' until it is corrected, rather than opening a message box on every repaint.
            Dim uppersize As Single
            If Not Single.TryParse(Ur_TextBox2.Text, uppersize) OrElse uppersize <= 0 Then Exit Sub
            upparafon = New Font(upperfont, uppersize, textStyle)
            ' Color.FromName needs a known color name and does not turn hex text back into the
            ' picked color, which is why the color buttons below replace some hex names with known
            ' names.
            Dim myBrush As New SolidBrush(Color.FromName(Ur_TextBox3.Text))
            Dim myBrushShadow As New SolidBrush(Color.FromName(Ur_TextBox8.Text))
            ' PadX and PadY hold the extra room the chosen look needs beyond the measured text,
            ' and they are added to the box size at the end.
            Dim PadX As Integer = 0, PadY As Integer = 0
            ' Shadow look: the shadow is drawn at the origin and the main text at (x, y) from
            ' NumericUpDown1 and NumericUpDown2. With x=3 and y=2, the main text sits 3 px right
            ' of and 2 px below the shadow.
            If Ur_CheckBox2.Checked = False Then
                Dim x As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
                ' Only positive offsets enlarge the box, because the box grows only to the right
                ' and downward; a negative offset draws the main text up or left of the origin,
                ' where it may be clipped.
                PadX = Math.Max(0, x) : PadY = Math.Max(0, y)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                ' When the "To " checkbox is on, the prefix is drawn in both layers, so the shadow
                ' and the main text stay aligned.
                If Ur_CheckBox3.Checked = True Then			'-To
                    e.Graphics.DrawString("To " & TextBox5.Text, upparafon, myBrushShadow, 0.0F, 0.0F)
                    e.Graphics.DrawString("To " & TextBox5.Text, upparafon, myBrush, CType(x, Single), CType(y, Single))
                Else
                    e.Graphics.DrawString(TextBox5.Text, upparafon, myBrushShadow, 0.0F, 0.0F)
                    e.Graphics.DrawString(TextBox5.Text, upparafon, myBrush, CType(x, Single), CType(y, Single))
                End If
            Else			'Other Font Version Acrylic
                ' Outline look: the base point (2, 2) leaves a margin, so stamps with negative
                ' offsets are not cut off at the left or top edge.
                Dim xx As Integer = 2
                Dim yy As Integer = 2
                Dim myBrushB As New SolidBrush(Color.FromName(Ur_TextBox9.Text))   '-BackColor
                ' NumericUpDown3 sets how far the outline spreads in each direction.
                ' NumericUpDown4 only shifts the main text that is drawn over it.
                Dim x As Integer = Convert.ToInt32(Ur_NumericUpDown3.Value)         '-Increased
                Dim y As Integer = Convert.ToInt32(Ur_NumericUpDown4.Value)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                Using upparafon2 As New Font(upperfont, uppersize, textStyle)
                    ' Both loops run from -x to x, so the back color is stamped (2x+1)^2 times.
                    ' With x=2 that is 25 draws at every offset from 0 to 4 px in each axis around
                    ' the base point, which gives a solid band around the glyphs.
                    For xL As Integer = -x To x
                        ' The vertical loop also uses x, not y, so the outline is square and its
                        ' spread comes only from NumericUpDown3.
                        For yL As Integer = -x To x
                            If Ur_CheckBox3.Checked = True Then
                                e.Graphics.DrawString("To " & TextBox5.Text, upparafon2, myBrushB, xx + xL, yy + yL)
                            Else
                                e.Graphics.DrawString(TextBox5.Text, upparafon2, myBrushB, xx + xL, yy + yL)
                            End If
                        Next
                    Next
                    ' The main text is drawn last so it stays on top of the outline. It is placed
                    ' at (2+y, 2+y), using the same NumericUpDown4 value for both axes.
                    If Ur_CheckBox3.Checked = True Then
                        e.Graphics.DrawString("To " & TextBox5.Text, upparafon2, myBrush, xx + y, yy + y)
                    Else
                        e.Graphics.DrawString(TextBox5.Text, upparafon2, myBrush, xx + y, yy + y)
                    End If
                End Using
                myBrushB.Dispose()
                ' The pad covers the base margin plus the larger of the two spinner values,
                ' counting negatives as zero. With x=2 and y=1, each pad is 2+2=4.
                PadX = xx + Math.Max(0, Math.Max(x, y))
                PadY = yy + Math.Max(0, Math.Max(x, y))
            End If
            ' The box size is measured on a scratch 580x580 bitmap, using the drawing style but
            ' without the "To " prefix. The offsets are added to the box size below.
            Dim upparafon3 As New Font(upperfont, uppersize, textStyle)
            ' The size is measured on a separate bitmap and Graphics instead of the paint surface,
            ' and this Graphics, the format and the font are disposed before the box is resized.
            Dim DefineBitmap As Bitmap = New Bitmap(580, 580)
            Dim U_DrawFormat As New StringFormat
            Dim myWidth As Integer = 580             '------只計算 580 pixels 寬
            Dim G As Graphics = Graphics.FromImage(DefineBitmap)
            G.DrawString(TextBox5.Text, upparafon3, Brushes.Black, 0, 0, U_DrawFormat)
            Dim textSize As SizeF					'===重新定 Size
            ' A layout width of 580 makes long text wrap, so the measured height grows with the
            ' number of lines and the width stays at most about 580.
            textSize = G.MeasureString(TextBox5.Text, upparafon3, myWidth, U_DrawFormat) '計算整串字 loing
            G.Dispose()
            DefineBitmap.Dispose()
            U_DrawFormat.Dispose()
            upparafon3.Dispose()
            ' The fonts and brushes are created again on every repaint, so they are released here
            ' to keep them from building up.
            upparafon.Dispose()
            myBrush.Dispose()
            myBrushShadow.Dispose()
            ' The measurement leaves out the "To " prefix, so 50 px are added for it; otherwise 10
            ' px are added. For a measured 120x30 with no prefix and pads of 3 and 2, the box
            ' becomes 133 by 35.
            If Ur_CheckBox3.Checked = True Then			'"To
                PictureBox6.Width = textSize.Width + 50 + PadX
                PictureBox6.Height = textSize.Height + 3 + PadY
            Else
                PictureBox6.Width = textSize.Width + 10 + PadX
                PictureBox6.Height = textSize.Height + 3 + PadY
            End If
            ' Raises the box above its sibling controls after each paint, so a control that
            ' overlaps it does not hide it.
            PictureBox6.BringToFront()
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox6.Paint" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A left press records where the box was grabbed, in the box's own coordinates, for the drag
    ''' in MouseMove. A right press attaches a menu to the box.
    ''' </summary>
    Private Sub PictureBox6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                PictureBox6_NewSize = New Size(e.X, e.Y)
            End If
            ' The menu is cleared on every press, whatever the button, so repeated right clicks do
            ' not add Pic6a again.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic6a})
                PictureBox6.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox6.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' While the left button is held, the box moves so that the point grabbed in MouseDown stays
    ''' under the cursor.
    ''' </summary>
    Private Sub PictureBox6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseMove
        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            Try
                ' The cursor is changed to this form's client coordinates and the grab offset is
                ' taken off. Grabbed at (10, 5) with the cursor at (200, 100), the box moves to
                ' (190, 95).
                DirectCast(sender, PictureBox).Location = PointToClient(Cursor.Position) - PictureBox6_NewSize
                ' The new position is kept in Pic6X and Pic6Y on every move, so these fields
                ' always hold the box's last dragged location.
                Pic6X = PictureBox6.Location.X
                Pic6Y = PictureBox6.Location.Y
            Catch ex As Exception
                MessageBox.Show("Handles PictureBox6.MouseMove" & Chr(13) & Chr(10) & "Error:" & ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Switches to the first tab, then flashes GroupBox14 pink twice to point the user to its
    ''' settings, taking about four seconds.
    ''' </summary>
    Private Sub Pic6a_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            TabControl1.SelectedIndex = 0
            ' Sleep blocks the UI thread, so no paint messages are handled during the pauses. The
            ' explicit Refresh calls make each color change appear at once.
            System.Threading.Thread.Sleep(1000)
            Refresh()
            GroupBox14.BackColor = Color.LightPink             '  <=警告閃幾下
            GroupBox14.Refresh()
            System.Threading.Thread.Sleep(1000)
            GroupBox14.BackColor = SystemColors.Control
            GroupBox14.Refresh()
            System.Threading.Thread.Sleep(1000)
            GroupBox14.BackColor = Color.LightPink             '  <=警告閃幾下
            GroupBox14.Refresh()
            System.Threading.Thread.Sleep(1000)
            GroupBox14.BackColor = SystemColors.Control
            GroupBox14.Refresh()
        Catch ex As Exception
            MessageBox.Show("Private Sub Pic6a_Click" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a font dialog preset from the current settings, writes the chosen font and color back
    ''' into the settings text boxes, and draws a preview at once.
    ''' </summary>
    Private Sub Button15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button15.MouseClick
        Try
            Dim fd As FontDialog
            Dim upparafon As Font
            Dim textStyle As FontStyle
            Dim upperfont As String
            Dim uppersize As Single
            Dim uppercolor As String
            textStyle = FontStyle.Regular		'--reset fontstyle 才不會無限加
            upperfont = Ur_TextBox1.Text
            ' Convert.ToSingle throws when the size text is empty or not numeric, and that error
            ' ends up in the message box below.
            uppersize = Convert.ToSingle(Ur_TextBox2.Text)
            uppercolor = Ur_TextBox3.Text
            If Ur_TextBox4.Text = "True" Then			'B
                textStyle = textStyle Or FontStyle.Bold
            Else
                textStyle = textStyle And Not (FontStyle.Bold)
            End If
            If Ur_TextBox5.Text = "True" Then			'I
                textStyle = textStyle Or FontStyle.Italic
            Else
                textStyle = textStyle And Not (FontStyle.Italic)
            End If
            If Ur_TextBox6.Text = "True" Then			'U
                textStyle = textStyle Or FontStyle.Underline
            Else
                textStyle = textStyle And Not (FontStyle.Underline)
            End If
            upparafon = New Font(upperfont, uppersize, textStyle)
            fd = New FontDialog()
            ' The dialog starts from the saved font and color, so cancelling without changes keeps
            ' the settings as they are.
            fd.Font = upparafon
            fd.Color = Color.FromName(uppercolor)
            fd.ShowColor = True
            ' Cancel disposes the dialog and leaves every setting unchanged.
            If fd.ShowDialog() = DialogResult.Cancel Then
                fd.Dispose()
                Exit Sub
            Else
                upparafon = fd.Font
                Ur_TextBox1.Text = upparafon.Name
                Ur_TextBox2.Text = upparafon.Size.ToString()
                ' The flags are stored as "True"/"False" text, which is the form the Paint handler
                ' compares against.
                If (upparafon.Style And FontStyle.Bold) = FontStyle.Bold Then
                    Ur_TextBox4.Text = "True"
                    textStyle = textStyle Or FontStyle.Bold
                Else
                    Ur_TextBox4.Text = "False"
                    textStyle = textStyle And Not (FontStyle.Bold)
                End If
                If (upparafon.Style And FontStyle.Italic) = FontStyle.Italic Then
                    Ur_TextBox5.Text = "True"
                    textStyle = textStyle Or FontStyle.Italic
                Else
                    Ur_TextBox5.Text = "False"
                    textStyle = textStyle And Not (FontStyle.Italic)
                End If
                If (upparafon.Style And FontStyle.Underline) = FontStyle.Underline Then
                    Ur_TextBox6.Text = "True"
                    textStyle = textStyle Or FontStyle.Underline
                Else
                    Ur_TextBox6.Text = "False"
                    textStyle = textStyle And Not (FontStyle.Underline)
                End If
                ' textStyle is replaced here by the dialog's full style, including flags such as
                ' Strikeout that have no text box. Its text form goes into Ur_TextBox7.
                textStyle = upparafon.Style
                Ur_TextBox7.Text = textStyle.ToString()
                ' fd.Color.Name gives a known name for named colors and hex text for any other
                ' color. The text box background shows the actual color either way.
                Ur_TextBox3.Text = fd.Color.Name
                Ur_TextBox3.BackColor = fd.Color
                ' Clearing any assigned image means only what is drawn through the Graphics shows
                ' in the box.
                PictureBox6.Image = Nothing
                upperfont = Ur_TextBox1.Text
                uppersize = Convert.ToSingle(Ur_TextBox2.Text)
                Dim SVupparafon As New Font(upperfont, uppersize, textStyle)
                Dim SVmyBrush As New SolidBrush(Color.FromName(Ur_TextBox3.Text))
                Dim SVmyBrushShadow As New SolidBrush(Color.FromName(Ur_TextBox8.Text))
                Dim x As Integer = Convert.ToInt32(Ur_NumericUpDown1.Value)
                Dim y As Integer = Convert.ToInt32(Ur_NumericUpDown2.Value)
                Dim graphicsObj As Graphics
                ' This draws straight onto the screen with the shadow-look offsets. Nothing is
                ' kept, so the next Paint event draws over it from the stored settings.
                graphicsObj = PictureBox6.CreateGraphics()
                If Ur_CheckBox3.Checked = True Then 'To
                    graphicsObj.DrawString("To " & TextBox5.Text, SVupparafon, SVmyBrushShadow, 0.0F, 0.0F)
                    graphicsObj.DrawString("To " & TextBox5.Text, SVupparafon, SVmyBrush, CType(x, Single), CType(y, Single))
                Else
                    graphicsObj.DrawString(TextBox5.Text, SVupparafon, SVmyBrushShadow, 0.0F, 0.0F)
                    graphicsObj.DrawString(TextBox5.Text, SVupparafon, SVmyBrush, CType(x, Single), CType(y, Single))
                End If
                graphicsObj.Dispose()
                SVupparafon.Dispose()
                SVmyBrush.Dispose()
                SVmyBrushShadow.Dispose()
            End If
            fd.Dispose()
        Catch ex As Exception
            MessageBox.Show("Handles Button15.MouseClick" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the shadow color. The chosen color name goes into Ur_TextBox8, which the Paint handler
    ''' reads for the shadow brush.
    ''' </summary>
    Private Sub Button17_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button17.MouseClick
        Try
            Dim Result As DialogResult = ColorDialog1.ShowDialog
            If Result = DialogResult.OK Then
                Ur_TextBox8.BackColor = ColorDialog1.Color
                ' For colors without a known name, Color.Name returns hex text, which
                ' Color.FromName cannot read back. The chain below replaces each listed hex value
                ' with a known color name, and the last match wins.
                Ur_TextBox8.Text = ColorDialog1.Color.Name
                ' The checks run one after another without Else, so a name written by one step is
                ' compared again by the later checks. None of the replacement names matches a
                ' later hex value.
                If Ur_TextBox8.Text = "ffff8080" Then
                    Ur_TextBox8.Text = "Orange"
                End If
                If Ur_TextBox8.Text = "ff804040" Then
                    Ur_TextBox8.Text = "SaddleBrown"
                End If
                If Ur_TextBox8.Text = "ff400000" Then
                    Ur_TextBox8.Text = "Brown"
                End If
                If Ur_TextBox8.Text = "ffffff80" Then
                    Ur_TextBox8.Text = "Yellow"
                End If
                If Ur_TextBox8.Text = "ffff8040" Then
                    Ur_TextBox8.Text = "Orange"
                End If
                If Ur_TextBox8.Text = "ffff8000" Then
                    Ur_TextBox8.Text = "OrangeRed"
                End If
                If Ur_TextBox8.Text = "ff804000" Then
                    Ur_TextBox8.Text = "Brown"
                End If
                If Ur_TextBox8.Text = "ff80ff80" Then
                    Ur_TextBox8.Text = "Lime"
                End If
                If Ur_TextBox8.Text = "ff80ff00" Then
                    Ur_TextBox8.Text = "LightGreen"
                End If
                If Ur_TextBox8.Text = "ff004000" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ff808040" Then
                    Ur_TextBox8.Text = "Gray"
                End If
                If Ur_TextBox8.Text = "ff00ff80" Then
                    Ur_TextBox8.Text = "MediumSpringGreen"
                End If
                If Ur_TextBox8.Text = "ff00ff40" Then
                    Ur_TextBox8.Text = "Lime"
                End If
                If Ur_TextBox8.Text = "ff008040" Then
                    Ur_TextBox8.Text = "Teal"
                End If
                If Ur_TextBox8.Text = "ff004040" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ff80ffff" Then
                    Ur_TextBox8.Text = "Skyblue"
                End If
                If Ur_TextBox8.Text = "ff004080" Then
                    Ur_TextBox8.Text = "Navy"
                End If
                If Ur_TextBox8.Text = "ff408080" Then
                    Ur_TextBox8.Text = "DarkOliveGreen"
                End If
                If Ur_TextBox8.Text = "ff0080ff" Then
                    Ur_TextBox8.Text = "Blue"
                End If
                If Ur_TextBox8.Text = "ff0080c0" Then
                    Ur_TextBox8.Text = "DeepSkyBlue"
                End If
                If Ur_TextBox8.Text = "ff8080ff" Then
                    Ur_TextBox8.Text = "RoyalBlue"
                End If
                If Ur_TextBox8.Text = "ff000000" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ff000040" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ffff80c0" Then
                    Ur_TextBox8.Text = "Pink"
                End If
                If Ur_TextBox8.Text = "ff8080c0" Then
                    Ur_TextBox8.Text = "MediumBlue"
                End If
                If Ur_TextBox8.Text = "ff800040" Then
                    Ur_TextBox8.Text = "Maroon"
                End If
                If Ur_TextBox8.Text = "ff400040" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ff400040" Then
                    Ur_TextBox8.Text = "Black"
                End If
                If Ur_TextBox8.Text = "ffff80ff" Then
                    Ur_TextBox8.Text = "Pink"
                End If
                If Ur_TextBox8.Text = "ffff0080" Then
                    Ur_TextBox8.Text = "Red"
                End If
                If Ur_TextBox8.Text = "ff8000ff" Then
                    Ur_TextBox8.Text = "Purple"
                End If
                If Ur_TextBox8.Text = "ff400080" Then
                    Ur_TextBox8.Text = "Purple"
                End If
            End If
            ' The repaint runs even after Cancel. Without this call the new shadow color would not
            ' show until the next repaint.
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button17.MouseClick" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the back color for the outline look, writes it to Ur_TextBox9 and maps hex names to
    ''' known names the same way Button17 does.
    ''' </summary>
    Private Sub Button34_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button34.MouseClick
        Try
            Dim Result As DialogResult = ColorDialog1.ShowDialog
            If Result = DialogResult.OK Then
                Ur_TextBox9.BackColor = ColorDialog1.Color
                ' Hex names that are not in the list stay in the text box as they are.
                Ur_TextBox9.Text = ColorDialog1.Color.Name
                If Ur_TextBox9.Text = "ffff8080" Then
                    Ur_TextBox9.Text = "Orange"
                End If
                If Ur_TextBox9.Text = "ff804040" Then
                    Ur_TextBox9.Text = "SaddleBrown"
                End If
                If Ur_TextBox9.Text = "ff400000" Then
                    Ur_TextBox9.Text = "Brown"
                End If
                If Ur_TextBox9.Text = "ffffff80" Then
                    Ur_TextBox9.Text = "Yellow"
                End If
                If Ur_TextBox9.Text = "ffff8040" Then
                    Ur_TextBox9.Text = "Orange"
                End If
                If Ur_TextBox9.Text = "ffff8000" Then
                    Ur_TextBox9.Text = "OrangeRed"
                End If
                If Ur_TextBox9.Text = "ff804000" Then
                    Ur_TextBox9.Text = "Brown"
                End If
                If Ur_TextBox9.Text = "ff80ff80" Then
                    Ur_TextBox9.Text = "Lime"
                End If
                If Ur_TextBox9.Text = "ff80ff00" Then
                    Ur_TextBox9.Text = "LightGreen"
                End If
                If Ur_TextBox9.Text = "ff004000" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ff808040" Then
                    Ur_TextBox9.Text = "Gray"
                End If
                If Ur_TextBox9.Text = "ff00ff80" Then
                    Ur_TextBox9.Text = "MediumSpringGreen"
                End If
                If Ur_TextBox9.Text = "ff00ff40" Then
                    Ur_TextBox9.Text = "Lime"
                End If
                If Ur_TextBox9.Text = "ff008040" Then
                    Ur_TextBox9.Text = "Teal"
                End If
                If Ur_TextBox9.Text = "ff004040" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ff80ffff" Then
                    Ur_TextBox9.Text = "Skyblue"
                End If
                If Ur_TextBox9.Text = "ff004080" Then
                    Ur_TextBox9.Text = "Navy"
                End If
                If Ur_TextBox9.Text = "ff408080" Then
                    Ur_TextBox9.Text = "DarkOliveGreen"
                End If
                If Ur_TextBox9.Text = "ff0080ff" Then
                    Ur_TextBox9.Text = "Blue"
                End If
                If Ur_TextBox9.Text = "ff0080c0" Then
                    Ur_TextBox9.Text = "DeepSkyBlue"
                End If
                If Ur_TextBox9.Text = "ff8080ff" Then
                    Ur_TextBox9.Text = "RoyalBlue"
                End If
                If Ur_TextBox9.Text = "ff000000" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ff000040" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ffff80c0" Then
                    Ur_TextBox9.Text = "Pink"
                End If
                If Ur_TextBox9.Text = "ff8080c0" Then
                    Ur_TextBox9.Text = "MediumBlue"
                End If
                If Ur_TextBox9.Text = "ff800040" Then
                    Ur_TextBox9.Text = "Maroon"
                End If
                If Ur_TextBox9.Text = "ff400040" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ff400040" Then
                    Ur_TextBox9.Text = "Black"
                End If
                If Ur_TextBox9.Text = "ffff80ff" Then
                    Ur_TextBox9.Text = "Pink"
                End If
                If Ur_TextBox9.Text = "ffff0080" Then
                    Ur_TextBox9.Text = "Red"
                End If
                If Ur_TextBox9.Text = "ff8000ff" Then
                    Ur_TextBox9.Text = "Purple"
                End If
                If Ur_TextBox9.Text = "ff400080" Then
                    Ur_TextBox9.Text = "Purple"
                End If
            End If
            ' The repaint runs even after Cancel, so the outline is drawn again with whatever
            ' color Ur_TextBox9 now holds.
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Button34.MouseClick" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the caption box to match this checkbox, and labels the checkbox ON or OFF
    ''' with a matching color.
    ''' </summary>
    Private Sub Ur_CheckBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ur_CheckBox1.MouseClick
        Try
            Dim Ur_CheckBox1_Empty As String = Ur_CheckBox1.Checked
            If Ur_CheckBox1_Empty = "" Then
                Ur_CheckBox1.Checked = True
            End If
            ' Changing Visible and invalidating means the box, when shown again, repaints from the
            ' current settings.
            If Ur_CheckBox1.Checked = True Then
                PictureBox6.Visible = True
                Ur_CheckBox1.Text = "ON"
                Ur_CheckBox1.ForeColor = Color.Red
            Else
                PictureBox6.Visible = False
                Ur_CheckBox1.Text = "OFF"
                Ur_CheckBox1.ForeColor = Color.Black
            End If
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Ur_CheckBox1.MouseClick" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Shows only the controls that the chosen look uses, matching the branch that
    ''' PictureBox6_Paint takes for Ur_CheckBox2.
    ''' </summary>
    Private Sub Ur_CheckBox2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ur_CheckBox2.MouseClick
        'Other Font
        Try
            ' Checked selects the outline look (spinners 3 and 4 and the back-color button).
            ' Unchecked selects the shadow look (spinners 1 and 2 and the shadow-color button).
            If Ur_CheckBox2.Checked = True Then
                Ur_NumericUpDown3.Visible = True
                Ur_NumericUpDown4.Visible = True
                Ur_NumericUpDown1.Visible = False
                Ur_NumericUpDown2.Visible = False
                Button34.Visible = True
                Button17.Visible = False
            Else
                Ur_NumericUpDown1.Visible = True
                Ur_NumericUpDown2.Visible = True
                Ur_NumericUpDown3.Visible = False
                Ur_NumericUpDown4.Visible = False
                Button17.Visible = True
                Button34.Visible = False
            End If
            ' The repaint redraws the caption in the newly selected look and resizes the box to
            ' its pads.
            PictureBox6.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Ur_CheckBox2.MouseClick" & Chr(13) & Chr(10) & "Error:" & ex.Message)
        End Try
    End Sub
#End Region
End Class
