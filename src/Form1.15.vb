' Composes a printable card image by painting layers onto the bitmap held in PictureBox1. The
' bitmap is first rescaled to a fixed card size, then overlay pictures, frame lines, thirty text
' fields, the PictureBox61–66 stamp images, a QSO data grid and a version label are drawn on top
' in a fixed order, so later layers cover earlier ones. Each layer is placed at the Location of
' its own designer PictureBox, so moving a control on the form moves that element by the same
' number of pixels on the card. Text styling comes from groups of settings controls (Conf_, My_,
' Ur_, ALL_, Rem_, Rig_, Qth_, F1_), and one group often styles several fields at once. Most
' layers sit in their own Try block, so a bad setting in one shows a message box and the remaining
' layers still draw. The Graphics g is taken from the rescaled bitmap at the start and disposed at
' the end, after which the form is refreshed to show the result.
Imports System.IO.File
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Takes no parameters and returns nothing. Every input is read from form controls and
    ''' form-level fields. Its lasting effects are the replaced and painted PictureBox1.Image, the
    ''' PicNX/PicNY fields refreshed for each layer it draws, and the Graphics g, which it disposes
    ''' at the end. It reads and refreshes controls directly, so it has to run on the thread that
    ''' owns the form.
    ''' </summary>
    Private Sub QSLp_Print_SET()

        ' The bar value is set and then repainted at once with Refresh. The rest of this method
        ' keeps the thread busy until every layer is drawn, so an ordinary invalidation would not
        ' be painted until the method returns.
        ProgressBar1.Value = 5
        ProgressBar1.Refresh()

        ' Blocks the current thread for THW_Get_CALL milliseconds before any drawing starts. The
        ' same field reappears further down as a pixel offset in the Type_C, Type_D, Type_E and
        ' Type_F grid layouts, so changing its value affects both the pause and those layouts.
        Thread.Sleep(THW_Get_CALL)

        Try
            ' CheckBox13 and CheckBox14 select the two card shapes, 583×398 and its swap 398×583.
            ' They are tested independently. With both checked, the picture is first scaled to
            ' 583×398 and that result is then scaled again to 398×583. With neither checked, the
            ' picture keeps its current size.
            If CheckBox13.Checked = True Then
                ' New Bitmap(image, w, h) scales the current picture into a fresh non-indexed
                ' bitmap, and g is taken from that copy. Drawing onto a new Bitmap rather than the
                ' loaded image lets Graphics.FromImage succeed even when the source file used an
                ' indexed pixel format, which FromImage rejects with an exception.
                PictureBox1.Image = New Bitmap(PictureBox1.Image, 583, 398)
                g = Graphics.FromImage(PictureBox1.Image)
            End If
            If CheckBox14.Checked = True Then
                ' Same rescale with width and height swapped. PictureBox1.Image is replaced first
                ' and g is then taken from it, so every later draw goes into the bitmap the
                ' control actually displays.
                PictureBox1.Image = New Bitmap(PictureBox1.Image, 398, 583)
                g = Graphics.FromImage(PictureBox1.Image)
            End If
        Catch ex As Exception
            ' If either rescale throws, the fallback tries once more at 583×397 and takes g from
            ' that result. This line is not inside a further Try, so a failure here propagates out
            ' of the method before any layer is drawn.
            PictureBox1.Image = New Bitmap(PictureBox1.Image, 583, 397)
            g = Graphics.FromImage(PictureBox1.Image)
        End Try

        '   QSLプリントイメージ化--------------------------------------------------------************************
        Dim ic As Integer
        Dim ir As Integer
        Try
            ' ic and ir are the control's outer size on the form, not the bitmap's pixel size. The
            ' redraw below therefore scales the picture to whatever size PictureBox1 has been
            ' given in the designer or at run time.
            ic = PictureBox1.Width()
            ir = PictureBox1.Height()

            ' Paints the bitmap back onto itself at (Pic1X, Pic1Y), stretched to the control's
            ' size. Pic1X and Pic1Y are read here before the frame block refreshes them from
            ' PictureBox1.Location, so this call uses the values those fields held on entry.
            g.DrawImage(PictureBox1.Image, Pic1X, Pic1Y, ic, ir)

        Catch ex As Exception
            ' The message names the control and the method so the failing layer can be identified.
            ' After the box is dismissed, drawing carries on with the overlay images below.
            MessageBox.Show("PictureBox1        Error !!" & " QSLp_Print_SET()  " & vbCrLf & "Error:" & ex.Message)
        End Try

        '-------------------------------------------------------******************************************
        If P2_CheckBox1.Checked = True Then
            ' PictureBox2 and PictureBox3 are optional overlay images, each switched by its own
            ' P2_/P3_ check box. Each is copied onto the card at its control's Location and at its
            ' control's on-screen size, so the card shows it exactly where and as large as it
            ' appears in the editor.
            Try
                ' Pic2X and Pic2Y are form-level fields rather than locals, so the position used
                ' for the last draw stays recorded after this method returns. The frame block
                ' below reads the same Location again.
                Pic2X = PictureBox2.Location.X
                Pic2Y = PictureBox2.Location.Y

                ' DrawImage stretches PictureBox2.Image into a Width×Height rectangle. If the
                ' control has no image, DrawImage throws; only this overlay is skipped, and a
                ' message box reports it.
                g.DrawImage(PictureBox2.Image, Pic2X, Pic2Y, PictureBox2.Width, PictureBox2.Height)

            Catch ex As Exception
                MessageBox.Show("PictureBox2          Error !! " & " QSLp_Print_SET()  " & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
        ' PictureBox3 is drawn after PictureBox2. Where the two rectangles overlap, PictureBox3
        ' covers the other overlay.
        If P3_CheckBox1.Checked = True Then
            Try
                Pic3X = PictureBox3.Location.X
                Pic3Y = PictureBox3.Location.Y

                g.DrawImage(PictureBox3.Image, Pic3X, Pic3Y, PictureBox3.Width, PictureBox3.Height)

            Catch ex As Exception
                MessageBox.Show("PictureBox3          Error !!" & " QSLp_Print_SET() " & vbCrLf & "Error:" & ex.Message)
            End Try
        End If

        '!!!!!!!!!!!! Frame Line描き 
        '------------------------------------------------------PictureBox1 Frame Line
        If CheckBox18.Checked = True Then
            ' The frame is stroked after the overlay images, so its lines lie on top of them.
            ' Pic1X and Pic1Y are refreshed from PictureBox1.Location here and keep these values
            ' for the rest of the method.
            Pic1X = PictureBox1.Location.X
            Pic1Y = PictureBox1.Location.Y


            ' TextBox210 holds a colour name such as Red. Color.FromName returns a colour with all
            ' ARGB components zero for a name it does not know. That colour is fully transparent,
            ' so a mistyped name makes the frame invisible instead of raising an error.
            Dim myBrush As New SolidBrush(Color.FromName(TextBox210.Text))
            Dim THW_WIDTH As Integer
            ' Convert.ToInt32 on the decimal spinner value rounds to the nearest integer, with
            ' halves going to the even neighbour. A spinner showing 2.5 therefore gives a width of
            ' 2, and 3.5 gives 4.
            THW_WIDTH = Convert.ToInt32(NumericUpDown1.Value)
            Dim myPen As New Pen(myBrush, THW_WIDTH)

            ' Each width picks an inset and a shrink that keep the stroke inside PictureBox1's
            ' area. GDI+ centres a pen on the outline, so the rectangle is moved in by about half
            ' the width and shortened by the width. For width 4 on a 583-wide control, the outline
            ' runs from Pic1X+2 to Pic1X+581. The 2-pixel half-strokes then reach exactly Pic1X
            ' and Pic1X+583.
            If THW_WIDTH = 0 Then
                g.DrawRectangle(myPen, Pic1X, Pic1Y, PictureBox1.Width, PictureBox1.Height)
            End If
            ' Width 1 keeps the origin and trims one pixel. DrawRectangle strokes the right and
            ' bottom edges at x+width and y+height, so without the -1 the line would fall one
            ' pixel past the picture's last column and row.
            If THW_WIDTH = 1 Then
                g.DrawRectangle(myPen, Pic1X, Pic1Y, PictureBox1.Width - 1, PictureBox1.Height - 1)
            End If
            If THW_WIDTH = 2 Then
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 2, PictureBox1.Height - 2)
            End If
            ' Odd widths share the inset of the even width below them. For width 3 on a 583-wide
            ' control, the outline is 580 wide at Pic1X+1. The 1.5-pixel half-stroke then spans
            ' from Pic1X-0.5 to Pic1X+582.5.
            If THW_WIDTH = 3 Then
                g.DrawRectangle(myPen, Pic1X + 1, Pic1Y + 1, PictureBox1.Width - 3, PictureBox1.Height - 3)
            End If
            If THW_WIDTH = 4 Then
                g.DrawRectangle(myPen, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 4, PictureBox1.Height - 4)
            End If
            If THW_WIDTH = 5 Then
                g.DrawRectangle(myPen, Pic1X + 2, Pic1Y + 2, PictureBox1.Width - 5, PictureBox1.Height - 5)
            End If
            If THW_WIDTH = 6 Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 6, PictureBox1.Height - 6)
            End If
            If THW_WIDTH = 7 Then
                g.DrawRectangle(myPen, Pic1X + 3, Pic1Y + 3, PictureBox1.Width - 7, PictureBox1.Height - 7)
            End If
            If THW_WIDTH = 8 Then
                g.DrawRectangle(myPen, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 8, PictureBox1.Height - 8)
            End If
            If THW_WIDTH = 9 Then
                g.DrawRectangle(myPen, Pic1X + 4, Pic1Y + 4, PictureBox1.Width - 9, PictureBox1.Height - 9)
            End If
            ' Widths above 9 are matched against the fields THW_QSL, THW_NAME, THW_QTH,
            ' THW_REMARKS1, THW_REMARKS2 and THW_ALL, used here as numeric widths with insets 5,
            ' 5, 6, 6, 7 and 7. A width that equals none of the tested values draws no frame at
            ' all. If two of these fields hold the same number, the frame is stroked twice with
            ' different insets.
            If THW_WIDTH = THW_QSL Then
                g.DrawRectangle(myPen, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_QSL, PictureBox1.Height - THW_QSL)
            End If
            If THW_WIDTH = THW_NAME Then
                g.DrawRectangle(myPen, Pic1X + 5, Pic1Y + 5, PictureBox1.Width - THW_NAME, PictureBox1.Height - THW_NAME)
            End If
            If THW_WIDTH = THW_QTH Then
                g.DrawRectangle(myPen, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_QTH, PictureBox1.Height - THW_QTH)
            End If
            If THW_WIDTH = THW_REMARKS1 Then
                g.DrawRectangle(myPen, Pic1X + 6, Pic1Y + 6, PictureBox1.Width - THW_REMARKS1, PictureBox1.Height - THW_REMARKS1)
            End If
            If THW_WIDTH = THW_REMARKS2 Then
                g.DrawRectangle(myPen, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_REMARKS2, PictureBox1.Height - THW_REMARKS2)
            End If
            If THW_WIDTH = THW_ALL Then
                g.DrawRectangle(myPen, Pic1X + 7, Pic1Y + 7, PictureBox1.Width - THW_ALL, PictureBox1.Height - THW_ALL)
            End If

            myPen.Dispose()

        End If

        '------------------------------------------------------PictureBox2 Frame Line
        If P2_CheckBox1.Checked = True Then
            ' Unlike PictureBox1's frame, PictureBox2's frame is drawn at the control's full size
            ' with no inset. A wide pen therefore extends half its width outside the overlay on
            ' every side; for width 4, that is 2 pixels beyond each edge.
            Pic2X = PictureBox2.Location.X
            Pic2Y = PictureBox2.Location.Y

            Dim myBrush2 As New SolidBrush(Color.FromName(TextBox211.Text))
            Dim THW_WIDTH As Integer
            ' P2_NumericUpDown1 supplies the width, rounded the same way as the main frame, and
            ' TextBox211 supplies the colour name. This frame is switched by the same P2_CheckBox1
            ' as the image, so the overlay and its frame are turned on and off together.
            THW_WIDTH = Convert.ToInt32(P2_NumericUpDown1.Value)
            Dim myPen2 As New Pen(myBrush2, THW_WIDTH)
            g.DrawRectangle(myPen2, Pic2X, Pic2Y, PictureBox2.Width, PictureBox2.Height)
            myPen2.Dispose()

        End If
        ' PictureBox3's frame follows the same untrimmed rule. Its colour comes from TextBox212
        ' and its width from P3_NumericUpDown1. It is drawn after PictureBox2's frame, so it
        ' covers that frame where they cross.
        If P3_CheckBox1.Checked = True Then
            Pic3X = PictureBox3.Location.X
            Pic3Y = PictureBox3.Location.Y

            Dim myBrush3 As New SolidBrush(Color.FromName(TextBox212.Text))
            Dim THW_WIDTH As Integer
            THW_WIDTH = Convert.ToInt32(P3_NumericUpDown1.Value)
            Dim myPen3 As New Pen(myBrush3, THW_WIDTH)
            g.DrawRectangle(myPen3, Pic3X, Pic3Y, PictureBox3.Width, PictureBox3.Height)
            myPen3.Dispose()
        End If

        '------------------------------------------------------PictureBox(各種） Obiオブジェクト追加
        Try
            ' The two Obi overlays, PictureBox40 and PictureBox42, are drawn after all frames, so
            ' they can hide frame lines. Each has its own check box and its own Try, so a missing
            ' image in one does not stop the other.
            If Obi1_CheckBox1.Checked = True Then
                Pic40X = PictureBox40.Location.X
                Pic40Y = PictureBox40.Location.Y
                Dim ic3 As Integer
                Dim ir3 As Integer
                ic3 = PictureBox40.Size.Width
                ir3 = PictureBox40.Size.Height

                ' ic3 and ir3 come from the control's Size. The picture is stretched to the box as
                ' laid out on the form, whatever the source image's own pixel dimensions are.
                g.DrawImage(PictureBox40.Image, Pic40X, Pic40Y, ic3, ir3)

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox40         Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        Try
            ' PictureBox42 is drawn after PictureBox40. Where they overlap, PictureBox42 is the
            ' one that shows.
            If Obi2_CheckBox1.Checked = True Then
                Pic42X = PictureBox42.Location.X
                Pic42Y = PictureBox42.Location.Y

                Dim ic2 As Integer
                Dim ir2 As Integer
                ic2 = PictureBox42.Width()
                ir2 = PictureBox42.Height()

                g.DrawImage(PictureBox42.Image, Pic42X, Pic42Y, ic2, ir2)

            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox42          Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        '!!!!!!!!!!!! Text描き 
        '------------------------------------------------------PictureBox4 Conf Mesage
        Try
            ' Every text layer below follows one recipe. A font family name and point size are
            ' read from text boxes, and style flags from boxes holding the literal "True". A face
            ' colour and a shadow colour are taken by name. The group's second check box then
            ' selects either a two-pass drop shadow or a stamped outline.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            ' Conf_CheckBox1 switches this layer. When it is clear, no Conf_ settings are parsed
            ' at all, so invalid values in those boxes produce no message.
            If Conf_CheckBox1.Checked = True Then

                THW_FONT = Conf_TextBox1.Text
                ' Convert.ToSingle parses with the current culture. An empty or non-numeric size
                ' throws FormatException. The Catch below turns that into a message box, and only
                ' this layer is skipped.
                THW_SIZE = Convert.ToSingle(Conf_TextBox2.Text)

                ' The style starts at Regular, and each flag is set only when its box holds
                ' exactly "True". The And Not branches clear a bit that is already clear, so the
                ' result depends only on the three boxes. For example, Bold "True", Italic "False"
                ' and Underline "True" give Bold Or Underline.
                MojiStyle = FontStyle.Regular
                If Conf_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Conf_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Conf_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                ' If the family name is not installed, New Font substitutes a default family, so a
                ' mistyped font name changes the look without raising an error. A size of zero or
                ' below throws ArgumentException, which is caught as this layer's error.
                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                ' myBrush paints the text face in the colour named in Conf_TextBox3, and myBrush2
                ' paints the shadow in the colour named in Conf_TextBox8. An unrecognised name
                ' gives a transparent colour, so that pass draws nothing visible.
                Dim myBrush As New SolidBrush(Color.FromName(Conf_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer


                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Conf_TextBox8.Text))

                Pic4X = PictureBox4.Location.X
                Pic4Y = PictureBox4.Location.Y

                ' Conf_CheckBox2 chooses between the two text effects. Clear gives a drop shadow,
                ' offset by Conf_NumericUpDown1 and 2. Set gives an outline, sized by
                ' Conf_NumericUpDown3 and 4 and coloured by Conf_TextBox9.
                If Conf_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Conf_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Conf_NumericUpDown2.Value)

                    ' TextRenderingHint is a property of g, so once set to AntiAlias it stays in
                    ' force for every later DrawString in this method. Each block sets it again
                    ' anyway, so the blocks do not depend on the order in which they run.
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' The shadow brush paints first at the control's own Location, then the face
                    ' brush paints at the offset position on top. With offsets 2 and 1, the shadow
                    ' sits at (X, Y) and the face at (X+2, Y+1), so the shadow peeks out to the
                    ' left and above. With offsets 0 and 0, the face hides the shadow completely.
                    g.DrawString(TextBox1.Text, myFont, myBrush2, Pic4X, Pic4Y)
                    'これが影っぽい　先描き
                    g.DrawString(TextBox1.Text, myFont, myBrush, Pic4X + THW_XOFF, Pic4Y + THW_YOFF)

                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer = 3

                    Dim THW_HL As Integer = 0
                    ' myBrush3 carries the outline colour named in Conf_TextBox9. It is used only
                    ' for the stamped copies in the loop below; the final face still uses myBrush.
                    Dim myBrush3 As New SolidBrush(Color.FromName(Conf_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Conf_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Conf_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' myFont2 repeats myFont's family, size and style. Because it is declared in a
                    ' Using block, it is disposed as soon as the outline drawing finishes.
                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        ' The nested loops stamp the text in the outline brush at every offset in
                        ' a square around the Location. Cx and Cy both run from -THW_XOFF to
                        ' THW_XOFF. A value of 2 gives 5×5 = 25 stamps, 0 gives one stamp at the
                        ' exact position, and a negative value makes both ranges empty, so no
                        ' outline is drawn. Each stamp is a full DrawString, so drawing time grows
                        ' with the square of the setting.
                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox1.Text, myFont2, myBrush3, Pic4X + Cx, Pic4Y + Cy)
                            Next
                        Next
                        ' The face pass runs only after both loops finish, so it lands on top of
                        ' all the outline stamps. Both its x and y shifts are taken from THW_YOFF.
                        g.DrawString(TextBox1.Text, myFont2, myBrush, Pic4X + THW_YOFF, Pic4Y + THW_YOFF)
                    End Using
                End If
            Else
                '   何も処理しない
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox4            Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox5 My CALL/
        Try
            ' Unlike the Conf layer, this My_ layer has no enable check box. It is drawn on every
            ' call, and an invalid My_ setting shows its message box on every call.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = My_TextBox1.Text
            THW_SIZE = Convert.ToSingle(My_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If My_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If My_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If My_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(My_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(My_TextBox8.Text))

            Pic5X = PictureBox5.Location.X
            Pic5Y = PictureBox5.Location.Y

            If My_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(My_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(My_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                ' When My_CheckBox3 is checked, both the shadow and face passes draw "de "
                ' followed by MyT_TextBox1's text. Using the same string for both keeps the two
                ' passes aligned character for character.
                If My_CheckBox3.Checked = True Then
                    g.DrawString("de " & MyT_TextBox1.Text, myFont, myBrush2, Pic5X, Pic5Y)
                    ' DrawString at a point has no layout rectangle. Long text is neither wrapped
                    ' nor clipped to PictureBox5's bounds and simply runs past the control's right
                    ' edge on the card.
                    g.DrawString("de " & MyT_TextBox1.Text, myFont, myBrush, Pic5X + THW_XOFF, Pic5Y + THW_YOFF)
                Else
                    'これが影っぽい　先描き
                    g.DrawString(MyT_TextBox1.Text, myFont, myBrush2, Pic5X, Pic5Y)
                    g.DrawString(MyT_TextBox1.Text, myFont, myBrush, Pic5X + THW_XOFF, Pic5Y + THW_YOFF)
                End If
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(My_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(My_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(My_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            ' In the outline branch, the prefix check box is tested inside the
                            ' loop once per stamp. With My_NumericUpDown3 at 1 that is 9 tests,
                            ' and the face pass tests it once more afterwards.
                            If My_CheckBox3.Checked = True Then
                                g.DrawString("de " & MyT_TextBox1.Text, myFont2, myBrush3, Pic5X + Cx, Pic5Y + Cy)
                            Else
                                g.DrawString(MyT_TextBox1.Text, myFont2, myBrush3, Pic5X + Cx, Pic5Y + Cy)
                            End If
                        Next
                    Next
                    If My_CheckBox3.Checked = True Then
                        g.DrawString("de " & MyT_TextBox1.Text, myFont2, myBrush, Pic5X + THW_YOFF, Pic5Y + THW_YOFF)
                    Else
                        g.DrawString(MyT_TextBox1.Text, myFont2, myBrush, Pic5X + THW_YOFF, Pic5Y + THW_YOFF)
                    End If

                End Using
            End If


        Catch ex As Exception
            MessageBox.Show("PictureBox5        Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox6 Ur CALL/
        Try
            ' Ur_CheckBox1 switches the layer that draws TextBox5's text with the Ur_ style. The
            ' same TextBox5 text is drawn again by the PictureBox11 layer in the ALL_ style, so
            ' one edit in TextBox5 changes two places on the card.
            If Ur_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Ur_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Ur_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Ur_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Ur_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Ur_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Ur_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Ur_TextBox8.Text))

                Pic6X = PictureBox6.Location.X
                Pic6Y = PictureBox6.Location.Y

                If Ur_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Ur_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Ur_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' Ur_CheckBox3 adds the prefix "To " before TextBox5's text. The PictureBox11
                    ' layer below never adds it, so the two copies can differ only by this prefix
                    ' and their styling.
                    If Ur_CheckBox3.Checked = True Then
                        g.DrawString("To " & TextBox5.Text, myFont, myBrush2, Pic6X, Pic6Y) ' to JH1XXX
                        g.DrawString("To " & TextBox5.Text, myFont, myBrush, Pic6X + THW_XOFF, Pic6Y + THW_YOFF) ' to JH1XXX
                    Else
                        'これが影っぽい　先描き
                        g.DrawString(TextBox5.Text, myFont, myBrush2, Pic6X, Pic6Y) ' JH1XXX
                        g.DrawString(TextBox5.Text, myFont, myBrush, Pic6X + THW_XOFF, Pic6Y + THW_YOFF) ' JH1XXX
                    End If
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer = 2

                    Dim THW_HL As Integer = 2
                    Dim myBrush3 As New SolidBrush(Color.FromName(Ur_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Ur_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Ur_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        ' The outline loop is sized by Ur_NumericUpDown3. At 3, it issues 7×7 = 49
                        ' outline draws before the single face draw.
                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                If Ur_CheckBox3.Checked = True Then
                                    g.DrawString("To " & TextBox5.Text, myFont2, myBrush3, Pic6X + Cx, Pic6Y + Cy) ' to JH1XXX
                                Else
                                    g.DrawString(TextBox5.Text, myFont2, myBrush3, Pic6X + Cx, Pic6Y + Cy) ' JH1XXX
                                End If
                            Next
                        Next
                        If Ur_CheckBox3.Checked = True Then
                            g.DrawString("To " & TextBox5.Text, myFont2, myBrush, Pic6X + THW_YOFF, Pic6Y + THW_YOFF) ' to JH1XXX
                        Else
                            g.DrawString(TextBox5.Text, myFont2, myBrush, Pic6X + THW_YOFF, Pic6Y + THW_YOFF) ' JH1XXX
                        End If
                    End Using
                End If
            Else
                'チェックなし　何もしない
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox6    Ur CALL      Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox10 To Radio_1/
        Try

            ' The ALL_ settings group styles this layer and most of the remaining single-line
            ' fields: PictureBox10–17, 20–23, 30–32, 34, 35 and 37. One change to ALL_TextBox1–9
            ' or ALL_NumericUpDown1–4 restyles all of them at once. PictureBox10–17 and 20–23 have
            ' no enable check box and are drawn on every call.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            ' The ALL_ font is rebuilt from scratch in every ALL_ block. An unparsable size in
            ' ALL_TextBox2 therefore produces twelve message boxes from the ungated ALL_ layers,
            ' plus one more for each gated ALL_ layer that is switched on.
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            ' PictureBox10 places TextBox100's text. A control's Location is relative to its
            ' parent container, so the card coordinates follow the parent's origin, not the
            ' form's.
            Pic10X = PictureBox10.Location.X
            Pic10Y = PictureBox10.Location.Y

            ' ALL_CheckBox2 switches every ALL_ layer between drop shadow and outline together. No
            ' ALL_ field can use a different effect from the others.
            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox100.Text, myFont, myBrush2, Pic10X, Pic10Y)
                g.DrawString(TextBox100.Text, myFont, myBrush, Pic10X + THW_XOFF, Pic10Y + THW_YOFF)

            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox100.Text, myFont2, myBrush3, Pic10X + Cx, Pic10Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox100.Text, myFont2, myBrush, Pic10X + THW_YOFF, Pic10Y + THW_YOFF) 'TOラジオ名
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox10   ToRadio_1     Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox11 /To    2
        Try
            ' PictureBox11 draws TextBox5's text without any prefix, in the ALL_ style. It is
            ' independent of Ur_CheckBox1, so this copy appears even when the Ur_ layer is
            ' switched off.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic11X = PictureBox11.Location.X
            Pic11Y = PictureBox11.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox5.Text, myFont, myBrush2, Pic11X, Pic11Y)
                g.DrawString(TextBox5.Text, myFont, myBrush, Pic11X + THW_XOFF, Pic11Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF

                            g.DrawString(TextBox5.Text, myFont2, myBrush3, Pic11X + Cx, Pic11Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox5.Text, myFont2, myBrush, Pic11X + THW_YOFF, Pic11Y + THW_YOFF)
                End Using
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox11      ToRadio_2        Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBoxxx  Date    1
        Try

            ' PictureBox12 shows TextBox102's text. An empty text box draws nothing visible, but
            ' the ALL_ settings are still parsed, so an empty field does not suppress this layer's
            ' error messages.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox102.Text, myFont, myBrush2, Pic12X, Pic12Y)
                g.DrawString(TextBox102.Text, myFont, myBrush, Pic12X + THW_XOFF, Pic12Y + THW_YOFF)

            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox102.Text, myFont2, myBrush3, Pic12X + Cx, Pic12Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox102.Text, myFont2, myBrush, Pic12X + THW_YOFF, Pic12Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox12       Date_1       Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBoxxx  Date    2
        Try
            ' PictureBox13 shows TextBox6's text. It is drawn after PictureBox12, so if the two
            ' controls are placed over each other on the form, this text paints over the earlier
            ' one.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic13X = PictureBox13.Location.X
            Pic13Y = PictureBox13.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox6.Text, myFont, myBrush2, Pic13X, Pic13Y)
                g.DrawString(TextBox6.Text, myFont, myBrush, Pic13X + THW_XOFF, Pic13Y + THW_YOFF)

            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox6.Text, myFont2, myBrush3, Pic13X + Cx, Pic13Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox6.Text, myFont2, myBrush, Pic13X + THW_YOFF, Pic13Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox13        Dtate_2       Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox14
        Try
            ' PictureBox14 shows TextBox104's text, using the same ALL_ shadow offsets as the
            ' other ALL_ fields. A shadow offset that suits a large font may look too wide on a
            ' smaller ALL_ field.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox104.Text, myFont, myBrush2, Pic14X, Pic14Y)
                g.DrawString(TextBox104.Text, myFont, myBrush, Pic14X + THW_XOFF, Pic14Y + THW_YOFF)

            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox104.Text, myFont2, myBrush3, Pic14X + Cx, Pic14Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox104.Text, myFont2, myBrush, Pic14X + THW_YOFF, Pic14Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox14         Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBoxxx  Time 1
        Try
            ' PictureBox15 shows TextBox7's text. Only the position differs from the neighbouring
            ' ALL_ blocks; font, colours and effect are all shared.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic15X = PictureBox15.Location.X
            Pic15Y = PictureBox15.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox7.Text, myFont, myBrush2, Pic15X, Pic15Y)
                g.DrawString(TextBox7.Text, myFont, myBrush, Pic15X + THW_XOFF, Pic15Y + THW_YOFF)

            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox7.Text, myFont2, myBrush3, Pic15X + Cx, Pic15Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox7.Text, myFont2, myBrush, Pic15X + THW_YOFF, Pic15Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox15        Time_1       Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox16 Ur RST  /  1
        Try
            ' PictureBox16 shows TextBox106's text. In outline mode, ALL_NumericUpDown3 sets the
            ' stamp square for this and every other ALL_ layer, so raising it slows every ALL_
            ' field at once.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer
            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox106.Text, myFont, myBrush2, Pic16X, Pic16Y)
                g.DrawString(TextBox106.Text, myFont, myBrush, Pic16X + THW_XOFF, Pic16Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox106.Text, myFont2, myBrush3, Pic16X + Cx, Pic16Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox106.Text, myFont2, myBrush, Pic16X + THW_YOFF, Pic16Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox16       UrRST_1         Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox17 Ur RST  /  2
        Try
            ' PictureBox17 shows TextBox8's text in the same ALL_ style. Its shadow pass is drawn
            ' at the control's Location, and the face pass follows at the ALL_NumericUpDown1/2
            ' offset.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic17X = PictureBox17.Location.X
            Pic17Y = PictureBox17.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox8.Text, myFont, myBrush2, Pic17X, Pic17Y)

                g.DrawString(TextBox8.Text, myFont, myBrush, Pic17X + THW_XOFF, Pic17Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer = 2

                Dim THW_HL As Integer = 2
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox8.Text, myFont2, myBrush3, Pic17X + Cx, Pic17Y + Cy)
                        Next
                    Next

                    g.DrawString(TextBox8.Text, myFont2, myBrush, Pic17X + THW_YOFF, Pic17Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox17         UrRST_2          Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox20 BAND/20.450~--04/13/13
        Try
            ' PictureBox20 shows TextBox110's text. Each ALL_ block sits in its own Try, so a
            ' failure while drawing this field still lets PictureBox21 and later layers draw.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox110.Text, myFont, myBrush2, Pic20X, Pic20Y)
                g.DrawString(TextBox110.Text, myFont, myBrush, Pic20X + THW_XOFF, Pic20Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer

                Dim THW_HL As Integer
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox110.Text, myFont2, myBrush3, Pic20X + Cx, Pic20Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox110.Text, myFont2, myBrush, Pic20X + THW_YOFF, Pic20Y + THW_YOFF)
                End Using


            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox20        BAND_1        Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox21 BAND/  144Mhz
        Try
            ' PictureBox21 shows TextBox4's text. Like the other ungated ALL_ layers, it is drawn
            ' even when its text box is empty, with no visible mark left on the card.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic21X = PictureBox21.Location.X
            Pic21Y = PictureBox21.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox4.Text, myFont, myBrush2, Pic21X, Pic21Y)
                g.DrawString(TextBox4.Text, myFont, myBrush, Pic21X + THW_XOFF, Pic21Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer

                Dim THW_HL As Integer
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox4.Text, myFont2, myBrush3, Pic21X + Cx, Pic21Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox4.Text, myFont2, myBrush, Pic21X + THW_YOFF, Pic21Y + THW_YOFF)
                End Using

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox21        BAND_2        Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox22 Mode  /
        Try
            ' PictureBox22 shows TextBox112's text. The face brush and shadow brush are recreated
            ' from the colour names in ALL_TextBox3 and ALL_TextBox8 for this block alone.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox112.Text, myFont, myBrush2, Pic22X, Pic22Y)
                g.DrawString(TextBox112.Text, myFont, myBrush, Pic22X + THW_XOFF, Pic22Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer

                Dim THW_HL As Integer
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox112.Text, myFont2, myBrush3, Pic22X + Cx, Pic22Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox112.Text, myFont2, myBrush, Pic22X + THW_YOFF, Pic22Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox22       MODE_1       Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox23 Mode  /
        Try
            ' PictureBox23 shows TextBox11's text. It is the last ungated ALL_ layer; every ALL_
            ' layer after it has its own enable check box.
            Dim THW_FONT As String
            Dim THW_SIZE As Single
            Dim MojiStyle As System.Drawing.FontStyle 'Font style

            THW_FONT = ALL_TextBox1.Text
            THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

            MojiStyle = FontStyle.Regular
            If ALL_TextBox4.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Bold
            Else
                MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
            End If
            If ALL_TextBox5.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Italic
            Else
                MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
            End If
            If ALL_TextBox6.Text = "True" Then
                MojiStyle = MojiStyle Or FontStyle.Underline
            Else
                MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
            End If

            Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
            Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
            Dim THW_XOFF As Integer
            Dim THW_YOFF As Integer

            '　影描き処理
            Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

            Pic23X = PictureBox23.Location.X
            Pic23Y = PictureBox23.Location.Y

            If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                'これが影っぽい　先描き
                g.DrawString(TextBox11.Text, myFont, myBrush2, Pic23X, Pic23Y)
                g.DrawString(TextBox11.Text, myFont, myBrush, Pic23X + THW_XOFF, Pic23Y + THW_YOFF)
            Else            '　大きさの調整あり

                ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                Dim THW_H As Integer

                Dim THW_HL As Integer
                Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                    For Cx = -THW_XOFF To THW_XOFF
                        For Cy = -THW_XOFF To THW_XOFF
                            g.DrawString(TextBox11.Text, myFont2, myBrush3, Pic23X + Cx, Pic23Y + Cy)
                        Next
                    Next
                    g.DrawString(TextBox11.Text, myFont2, myBrush, Pic23X + THW_YOFF, Pic23Y + THW_YOFF)
                End Using
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox23        MODE_2       Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox24 Remarks
        Try
            ' Rem_CheckBox1 switches both remarks layers, PictureBox24 here and PictureBox25
            ' below, which share the Rem_ style group. Clearing it removes both remarks lines from
            ' the card together.
            If Rem_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Rem_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Rem_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Rem_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Rem_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Rem_TextBox8.Text))

                Pic24X = PictureBox24.Location.X
                Pic24Y = PictureBox24.Location.Y

                If Rem_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Rem_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox118.Text, myFont, myBrush2, Pic24X, Pic24Y)
                    ' TextBox118's text is drawn as given. If it contains line breaks, DrawString
                    ' starts each following line below the previous one at the same x, so
                    ' multi-line remarks grow downward from the Location.
                    g.DrawString(TextBox118.Text, myFont, myBrush, Pic24X + THW_XOFF, Pic24Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Rem_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Rem_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox118.Text, myFont2, myBrush3, Pic24X + Cx, Pic24Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox118.Text, myFont2, myBrush, Pic24X + THW_YOFF, Pic24Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox24         Remarks-1      Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox25 Remarks  /
        Try
            ' PictureBox25 shows TextBox15's text with the same Rem_ font, colours and offsets as
            ' PictureBox24, under the same Rem_CheckBox1 gate.
            If Rem_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Rem_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Rem_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Rem_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Rem_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Rem_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Rem_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Rem_TextBox8.Text))

                Pic25X = PictureBox25.Location.X
                Pic25Y = PictureBox25.Location.Y

                If Rem_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Rem_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Rem_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox15.Text, myFont, myBrush2, Pic25X, Pic25Y)
                    g.DrawString(TextBox15.Text, myFont, myBrush, Pic25X + THW_XOFF, Pic25Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Rem_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Rem_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Rem_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox15.Text, myFont2, myBrush3, Pic25X + Cx, Pic25Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox15.Text, myFont2, myBrush, Pic25X + THW_YOFF, Pic25Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox25        Remarks-2         Error !!   " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox26 RIG/ANT/
        Try
            ' Rig_CheckBox1 switches both rig layers. PictureBox26 shows TextBox114's fixed text,
            ' and PictureBox27 below shows the text picked by TabControl4's selected tab. Both use
            ' the Rig_ style group.
            If Rig_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Rig_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Rig_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Rig_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Rig_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Rig_TextBox8.Text))

                Pic26X = PictureBox26.Location.X
                Pic26Y = PictureBox26.Location.Y

                If Rig_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Rig_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox114.Text, myFont, myBrush2, Pic26X, Pic26Y)
                    g.DrawString(TextBox114.Text, myFont, myBrush, Pic26X + THW_XOFF, Pic26Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Rig_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Rig_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox114.Text, myFont2, myBrush3, Pic26X + Cx, Pic26Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox114.Text, myFont2, myBrush, Pic26X + THW_YOFF, Pic26Y + THW_YOFF)
                    End Using
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox26        RIG/ANT_1          Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox27 RIG/ANT/タブコントロール 
        Try
            ' PictureBox27 draws one of ten text boxes, TextBoxRig1 to TextBoxRig10, chosen by
            ' TabControl4's selected tab, so the rig text on the card follows whichever tab is
            ' open in the editor.
            If Rig_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Rig_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Rig_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Rig_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Rig_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Rig_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Rig_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Rig_TextBox8.Text))

                Pic27X = PictureBox27.Location.X
                Pic27Y = PictureBox27.Location.Y
                ' THW_TAB captures the selected index once before drawing. Both the shadow and
                ' face passes then test the same number and always pick the same text box.
                Dim THW_TAB As Integer
                If Rig_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Rig_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Rig_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' Index 0 selects TextBoxRig1 and index 9 selects TextBoxRig10. SelectedIndex
                    ' is -1 when no tab is selected, and an index above 9 matches no branch
                    ' either; in both cases this layer draws nothing and no error is shown.
                    THW_TAB = TabControl4.SelectedIndex
                    'これが影っぽい　先描き
                    If THW_TAB = 0 Then
                        g.DrawString(TextBoxRig1.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig1.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 1 Then
                        g.DrawString(TextBoxRig2.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig2.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 2 Then
                        g.DrawString(TextBoxRig3.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig3.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 3 Then
                        g.DrawString(TextBoxRig4.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig4.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 4 Then
                        g.DrawString(TextBoxRig5.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig5.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 5 Then
                        g.DrawString(TextBoxRig6.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig6.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 6 Then
                        g.DrawString(TextBoxRig7.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig7.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 7 Then
                        g.DrawString(TextBoxRig8.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig8.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 8 Then
                        g.DrawString(TextBoxRig9.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig9.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                    If THW_TAB = 9 Then
                        g.DrawString(TextBoxRig10.Text, myFont, myBrush2, Pic27X, Pic27Y)
                        g.DrawString(TextBoxRig10.Text, myFont, myBrush, Pic27X + THW_XOFF, Pic27Y + THW_YOFF)
                    End If
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Rig_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Rig_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Rig_NumericUpDown4.Value)
                    THW_TAB = TabControl4.SelectedIndex
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        ' In outline mode, the tab test runs inside the stamp loop, so all ten
                        ' comparisons are made for every (Cx, Cy) pair. With Rig_NumericUpDown3 at
                        ' 1, that is 9 × 10 = 90 comparisons before the face pass.
                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                If THW_TAB = 0 Then
                                    g.DrawString(TextBoxRig1.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 1 Then
                                    g.DrawString(TextBoxRig2.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 2 Then
                                    g.DrawString(TextBoxRig3.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 3 Then
                                    g.DrawString(TextBoxRig4.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 4 Then
                                    g.DrawString(TextBoxRig5.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 5 Then
                                    g.DrawString(TextBoxRig6.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 6 Then
                                    g.DrawString(TextBoxRig7.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 7 Then
                                    g.DrawString(TextBoxRig8.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 8 Then
                                    g.DrawString(TextBoxRig9.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                                If THW_TAB = 9 Then
                                    g.DrawString(TextBoxRig10.Text, myFont2, myBrush3, Pic27X + Cx, Pic27Y + Cy)
                                End If
                            Next
                        Next

                        ' The face pass repeats the same index test after the loops, so the face
                        ' text is drawn on top of the outline of the same text box.
                        If THW_TAB = 0 Then
                            g.DrawString(TextBoxRig1.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 1 Then
                            g.DrawString(TextBoxRig2.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 2 Then
                            g.DrawString(TextBoxRig3.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 3 Then
                            g.DrawString(TextBoxRig4.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 4 Then
                            g.DrawString(TextBoxRig5.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 5 Then
                            g.DrawString(TextBoxRig6.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 6 Then
                            g.DrawString(TextBoxRig7.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 7 Then
                            g.DrawString(TextBoxRig8.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 8 Then
                            g.DrawString(TextBoxRig9.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                        If THW_TAB = 9 Then
                            g.DrawString(TextBoxRig10.Text, myFont2, myBrush, Pic27X + THW_YOFF, Pic27Y + THW_YOFF)
                        End If
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox27       RIG/ANT          Error !!     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox28 QTH/QRA/
        Try
            ' Qth_CheckBox1 switches both PictureBox28, which shows TextBox116's text, and the
            ' tab-driven PictureBox29 below. The Qth_ style group is also reused by PictureBox33
            ' and PictureBox36, which have their own check boxes.
            If Qth_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Qth_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Qth_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Qth_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Qth_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                Pic28X = PictureBox28.Location.X
                Pic28Y = PictureBox28.Location.Y

                If Qth_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox116.Text, myFont, myBrush2, Pic28X, Pic28Y)
                    g.DrawString(TextBox116.Text, myFont, myBrush, Pic28X + THW_XOFF, Pic28Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox116.Text, myFont2, myBrush3, Pic28X + Cx, Pic28Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox116.Text, myFont2, myBrush, Pic28X + THW_YOFF, Pic28Y + THW_YOFF)
                    End Using
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox28         QTH/QRA        Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox29 QTH/QRA/タブコントロール
        Try
            ' PictureBox29 draws one of four text boxes, TextBox54 to TextBox57, chosen by
            ' TabControl5's selected tab, using the Qth_ style.
            If Qth_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Qth_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Qth_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Qth_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Qth_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                Pic29X = PictureBox29.Location.X
                Pic29Y = PictureBox29.Location.Y

                Dim THW_TAB As Integer

                If Qth_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' Index 0 maps to TextBox54 and index 3 to TextBox57. Any other index,
                    ' including -1 with no tab selected, matches no branch, so this layer draws
                    ' nothing.
                    THW_TAB = TabControl5.SelectedIndex
                    'これが影っぽい　先描き
                    If THW_TAB = 0 Then
                        g.DrawString(TextBox54.Text, myFont, myBrush2, Pic29X, Pic29Y)
                        g.DrawString(TextBox54.Text, myFont, myBrush, Pic29X + THW_XOFF, Pic29Y + THW_YOFF)
                    End If
                    If THW_TAB = 1 Then
                        g.DrawString(TextBox55.Text, myFont, myBrush2, Pic29X, Pic29Y)
                        g.DrawString(TextBox55.Text, myFont, myBrush, Pic29X + THW_XOFF, Pic29Y + THW_YOFF)
                    End If
                    If THW_TAB = 2 Then
                        g.DrawString(TextBox56.Text, myFont, myBrush2, Pic29X, Pic29Y)
                        g.DrawString(TextBox56.Text, myFont, myBrush, Pic29X + THW_XOFF, Pic29Y + THW_YOFF)
                    End If
                    If THW_TAB = 3 Then
                        g.DrawString(TextBox57.Text, myFont, myBrush2, Pic29X, Pic29Y)
                        g.DrawString(TextBox57.Text, myFont, myBrush, Pic29X + THW_XOFF, Pic29Y + THW_YOFF)
                    End If
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    THW_TAB = TabControl5.SelectedIndex
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                If THW_TAB = 0 Then
                                    g.DrawString(TextBox54.Text, myFont2, myBrush3, Pic29X + Cx, Pic29Y + Cy)
                                End If
                                If THW_TAB = 1 Then
                                    g.DrawString(TextBox55.Text, myFont2, myBrush3, Pic29X + Cx, Pic29Y + Cy)
                                End If
                                If THW_TAB = 2 Then
                                    g.DrawString(TextBox56.Text, myFont2, myBrush3, Pic29X + Cx, Pic29Y + Cy)
                                End If
                                If THW_TAB = 3 Then
                                    g.DrawString(TextBox57.Text, myFont2, myBrush3, Pic29X + Cx, Pic29Y + Cy)
                                End If

                            Next
                        Next
                        If THW_TAB = 0 Then
                            g.DrawString(TextBox54.Text, myFont2, myBrush, Pic29X + THW_YOFF, Pic29Y + THW_YOFF)
                        End If
                        If THW_TAB = 1 Then
                            g.DrawString(TextBox55.Text, myFont2, myBrush, Pic29X + THW_YOFF, Pic29Y + THW_YOFF)
                        End If
                        If THW_TAB = 2 Then
                            g.DrawString(TextBox56.Text, myFont2, myBrush, Pic29X + THW_YOFF, Pic29Y + THW_YOFF)
                        End If
                        If THW_TAB = 3 Then
                            g.DrawString(TextBox57.Text, myFont2, myBrush, Pic29X + THW_YOFF, Pic29Y + THW_YOFF)
                        End If
                    End Using

                End If

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox29        QTH/QRA            Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox33 UrQTH/QRA タブコントロール
        Try
            ' CheckBox4 switches this layer independently of Qth_CheckBox1. It still takes every
            ' style setting from the Qth_ group, so PictureBox33 shows TextBox12's text looking
            ' like the other QTH fields even when those are switched off.
            If CheckBox4.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Qth_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Qth_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Qth_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Qth_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                Pic33X = PictureBox33.Location.X
                Pic33Y = PictureBox33.Location.Y


                If Qth_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox12.Text, myFont, myBrush2, Pic33X, Pic33Y)
                    g.DrawString(TextBox12.Text, myFont, myBrush, Pic33X + THW_XOFF, Pic33Y + THW_YOFF)

                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox12.Text, myFont2, myBrush3, Pic33X + Cx, Pic33Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox12.Text, myFont2, myBrush, Pic33X + THW_YOFF, Pic33Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox33         UR QRA        Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox36 Ur QTH
        Try
            ' CheckBox10 switches PictureBox36, which shows TextBox13's text in the Qth_ style. It
            ' is independent of CheckBox4 and Qth_CheckBox1.
            If CheckBox10.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = Qth_TextBox1.Text
                THW_SIZE = Convert.ToSingle(Qth_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If Qth_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If Qth_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If Qth_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(Qth_TextBox8.Text))

                Pic36X = PictureBox36.Location.X
                Pic36Y = PictureBox36.Location.Y

                If Qth_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox13.Text, myFont, myBrush2, Pic36X, Pic36Y)
                    g.DrawString(TextBox13.Text, myFont, myBrush, Pic36X + THW_XOFF, Pic36Y + THW_YOFF)

                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(Qth_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox13.Text, myFont2, myBrush3, Pic36X + Cx, Pic36Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox13.Text, myFont2, myBrush, Pic36X + THW_YOFF, Pic36Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox36         Ur QTH       Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox30 QSL/  NO.#1
        Try
            ' Qsl_CheckBox1 switches both QSL number layers, PictureBox30 here showing TextBox122
            ' and PictureBox31 showing TextBox123. Unlike most gated layers, they take their style
            ' from the shared ALL_ group rather than a group of their own.
            If Qsl_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic30X = PictureBox30.Location.X
                Pic30Y = PictureBox30.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox122.Text, myFont, myBrush2, Pic30X, Pic30Y)
                    g.DrawString(TextBox122.Text, myFont, myBrush, Pic30X + THW_XOFF, Pic30Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox122.Text, myFont2, myBrush3, Pic30X + Cx, Pic30Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox122.Text, myFont2, myBrush, Pic30X + THW_YOFF, Pic30Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox30         QSL_No#_1         Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox31 QSL/  NO.#2
        Try
            ' PictureBox31 shows TextBox123's text, gated by the same Qsl_CheckBox1 as
            ' PictureBox30 and styled by the ALL_ group.
            If Qsl_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic31X = PictureBox31.Location.X
                Pic31Y = PictureBox31.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox123.Text, myFont, myBrush2, Pic31X, Pic31Y)
                    g.DrawString(TextBox123.Text, myFont, myBrush, Pic31X + THW_XOFF, Pic31Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox123.Text, myFont2, myBrush3, Pic31X + Cx, Pic31Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox123.Text, myFont2, myBrush, Pic31X + THW_YOFF, Pic31Y + THW_YOFF)
                    End Using
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox31           QSL#_2          Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox32 MyCALL / P
        Try
            ' My_CheckBox4 switches PictureBox32, which shows MyT_TextBox2's text. Although the
            ' check box belongs to the My_ controls, the styling comes from the ALL_ group, so My_
            ' font changes do not affect this field.
            If My_CheckBox4.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic32X = PictureBox32.Location.X
                Pic32Y = PictureBox32.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(MyT_TextBox2.Text, myFont, myBrush2, Pic32X, Pic32Y)
                    g.DrawString(MyT_TextBox2.Text, myFont, myBrush, Pic32X + THW_XOFF, Pic32Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(MyT_TextBox2.Text, myFont2, myBrush3, Pic32X + Cx, Pic32Y + Cy)
                            Next
                        Next
                        g.DrawString(MyT_TextBox2.Text, myFont2, myBrush, Pic32X + THW_YOFF, Pic32Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox32      MyCALL / P       Error !!        " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox34 JCC：     県記号
        Try
            ' Jcc_CheckBox1 switches both PictureBox34, showing TextBox33's text, and
            ' PictureBox35, showing TextBox26's text, in the ALL_ style.
            If Jcc_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic34X = PictureBox34.Location.X
                Pic34Y = PictureBox34.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox33.Text, myFont, myBrush2, Pic34X, Pic34Y)
                    g.DrawString(TextBox33.Text, myFont, myBrush, Pic34X + THW_XOFF, Pic34Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox33.Text, myFont2, myBrush3, Pic34X + Cx, Pic34Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox33.Text, myFont2, myBrush, Pic34X + THW_YOFF, Pic34Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox34         Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try
        '------------------------------------------------------PictureBox35 QSL： / byGL 
        Try
            ' PictureBox35 is gated by Jcc_CheckBox1 like PictureBox34. Clearing that one box
            ' removes both fields from the card.
            If Jcc_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic35X = PictureBox35.Location.X
                Pic35Y = PictureBox35.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(TextBox26.Text, myFont, myBrush2, Pic35X, Pic35Y)
                    g.DrawString(TextBox26.Text, myFont, myBrush, Pic35X + THW_XOFF, Pic35Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(TextBox26.Text, myFont2, myBrush3, Pic35X + Cx, Pic35Y + Cy)
                            Next
                        Next
                        g.DrawString(TextBox26.Text, myFont2, myBrush, Pic35X + THW_YOFF, Pic35Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox35            Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox37 GL_2 
        Try
            ' GL_CheckBox1 switches PictureBox37, which prefixes TextBox27's text with "GL: ". The
            ' prefix is part of the drawn string, so an empty TextBox27 still prints the label.
            If GL_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = ALL_TextBox1.Text
                THW_SIZE = Convert.ToSingle(ALL_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If ALL_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If ALL_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If ALL_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(ALL_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(ALL_TextBox8.Text))

                Pic37X = PictureBox37.Location.X
                Pic37Y = PictureBox37.Location.Y

                If ALL_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString("GL: " & TextBox27.Text, myFont, myBrush2, Pic37X, Pic37Y)
                    g.DrawString("GL: " & TextBox27.Text, myFont, myBrush, Pic37X + THW_XOFF, Pic37Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(ALL_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(ALL_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(ALL_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString("GL: " & TextBox27.Text, myFont2, myBrush3, Pic37X + Cx, Pic37Y + Cy)
                            Next
                        Next
                        g.DrawString("GL: " & TextBox27.Text, myFont2, myBrush, Pic37X + THW_YOFF, Pic37Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox37       GL_2           Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox38 FreeText_1
        Try
            ' The free-text layer has its own F1_ style group and F1_CheckBox1 gate. It shows
            ' Free_TextBox1's text at PictureBox38's Location; line breaks in that text box start
            ' new lines on the card.
            If F1_CheckBox1.Checked = True Then
                Dim THW_FONT As String
                Dim THW_SIZE As Single
                Dim MojiStyle As System.Drawing.FontStyle 'Font style

                THW_FONT = F1_TextBox1.Text
                THW_SIZE = Convert.ToSingle(F1_TextBox2.Text)

                MojiStyle = FontStyle.Regular
                If F1_TextBox4.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Bold
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Bold 'Bold off 
                End If
                If F1_TextBox5.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Italic
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Italic 'Italic off
                End If
                If F1_TextBox6.Text = "True" Then
                    MojiStyle = MojiStyle Or FontStyle.Underline
                Else
                    MojiStyle = MojiStyle And Not FontStyle.Underline 'Underline off
                End If

                Dim myFont As New Font(THW_FONT, THW_SIZE, MojiStyle)
                Dim myBrush As New SolidBrush(Color.FromName(F1_TextBox3.Text))
                Dim THW_XOFF As Integer
                Dim THW_YOFF As Integer

                '　影描き処理
                Dim myBrush2 As New SolidBrush(Color.FromName(F1_TextBox8.Text))

                Pic38X = PictureBox38.Location.X
                Pic38Y = PictureBox38.Location.Y

                If F1_CheckBox2.Checked = False Then '　大きさの調整なし

                    THW_XOFF = Convert.ToInt32(F1_NumericUpDown1.Value)
                    THW_YOFF = Convert.ToInt32(F1_NumericUpDown2.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    'これが影っぽい　先描き
                    g.DrawString(Free_TextBox1.Text, myFont, myBrush2, Pic38X, Pic38Y)
                    g.DrawString(Free_TextBox1.Text, myFont, myBrush, Pic38X + THW_XOFF, Pic38Y + THW_YOFF)
                Else            '　大きさの調整あり

                    ' 太い文字を描きたいときは X座標やY座標をずらしながら複数描く。
                    Dim THW_H As Integer

                    Dim THW_HL As Integer
                    Dim myBrush3 As New SolidBrush(Color.FromName(F1_TextBox9.Text))

                    THW_XOFF = Convert.ToInt32(F1_NumericUpDown3.Value)
                    THW_YOFF = Convert.ToInt32(F1_NumericUpDown4.Value)

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    Using myFont2 As New Font(THW_FONT, THW_SIZE, MojiStyle)

                        For Cx = -THW_XOFF To THW_XOFF
                            For Cy = -THW_XOFF To THW_XOFF
                                g.DrawString(Free_TextBox1.Text, myFont2, myBrush3, Pic38X + Cx, Pic38Y + Cy)
                            Next
                        Next
                        g.DrawString(Free_TextBox1.Text, myFont2, myBrush, Pic38X + THW_YOFF, Pic38Y + THW_YOFF)
                    End Using
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("PictureBox38         FreeText_1          Error !!      " & vbCrLf & "Error:" & ex.Message)
        End Try

        '------------------------------------------------------PictureBox61-66 JARL
        Try
            ' CheckBox7 switches the six stamp images in PictureBox61 to PictureBox66. The
            ' card-shape check boxes CheckBox13 and CheckBox14 are read again here to choose each
            ' stamp's box shape.
            If CheckBox7.Checked = True Then
                '縦カード
                If CheckBox13.Checked = True Then
                    ' All six positions are refreshed from the controls before any stamp is drawn.
                    ' Every stamp therefore uses its current Location, even if only some of the
                    ' controls were moved.
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y

                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y

                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y

                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y

                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y

                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    ' Each stamp image is scaled into a fixed 40×28 box at (X+1, Y+2), whatever
                    ' size the PictureBox itself has on the form. Resizing these controls in the
                    ' designer does not change the stamp size on the card.
                    g.DrawImage(PictureBox61.Image, Pic61X + 1, Pic61Y + 2, 40, 28)
                    g.DrawImage(PictureBox62.Image, Pic62X + 1, Pic62Y + 2, 40, 28)
                    g.DrawImage(PictureBox63.Image, Pic63X + 1, Pic63Y + 2, 40, 28)
                    g.DrawImage(PictureBox64.Image, Pic64X + 1, Pic64Y + 2, 40, 28)
                    g.DrawImage(PictureBox65.Image, Pic65X + 1, Pic65Y + 2, 40, 28)
                    g.DrawImage(PictureBox66.Image, Pic66X + 1, Pic66Y + 2, 40, 28)
                    '枠を表示する　赤色
                    Dim myPen4 As New Pen(Color.Red, 2)

                    ' The red 2-pixel frame uses the same 40×28 size but starts at X rather than
                    ' X+1. With the pen centred, its left stroke covers X-1 to X+1 and meets the
                    ' image's first column at X+1.
                    g.DrawRectangle(myPen4, Pic61X, Pic61Y + 2, 40, 28)
                    g.DrawRectangle(myPen4, Pic62X, Pic62Y + 2, 40, 28)
                    g.DrawRectangle(myPen4, Pic63X, Pic63Y + 2, 40, 28)
                    g.DrawRectangle(myPen4, Pic64X, Pic64Y + 2, 40, 28)
                    g.DrawRectangle(myPen4, Pic65X, Pic65Y + 2, 40, 28)
                    g.DrawRectangle(myPen4, Pic66X, Pic66Y + 2, 40, 28)

                    myPen4.Dispose()
                End If

                ' The CheckBox14 branch uses a 28×40 box, with the image and frame sharing the
                ' same (X+2, Y) origin. The two branches are separate If blocks, so with both
                ' card-shape boxes checked each stamp is drawn twice: first landscape, then
                ' portrait.
                If CheckBox14.Checked = True Then
                    Pic61X = PictureBox61.Location.X
                    Pic61Y = PictureBox61.Location.Y

                    Pic62X = PictureBox62.Location.X
                    Pic62Y = PictureBox62.Location.Y

                    Pic63X = PictureBox63.Location.X
                    Pic63Y = PictureBox63.Location.Y

                    Pic64X = PictureBox64.Location.X
                    Pic64Y = PictureBox64.Location.Y

                    Pic65X = PictureBox65.Location.X
                    Pic65Y = PictureBox65.Location.Y

                    Pic66X = PictureBox66.Location.X
                    Pic66Y = PictureBox66.Location.Y

                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

                    g.DrawImage(PictureBox61.Image, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawImage(PictureBox62.Image, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawImage(PictureBox63.Image, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawImage(PictureBox64.Image, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawImage(PictureBox65.Image, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawImage(PictureBox66.Image, Pic66X + 2, Pic66Y, 28, 40)
                    '枠を表示する　赤色
                    Dim myPen4 As New Pen(Color.Red, 2)

                    g.DrawRectangle(myPen4, Pic61X + 2, Pic61Y, 28, 40)
                    g.DrawRectangle(myPen4, Pic62X + 2, Pic62Y, 28, 40)
                    g.DrawRectangle(myPen4, Pic63X + 2, Pic63Y, 28, 40)
                    g.DrawRectangle(myPen4, Pic64X + 2, Pic64Y, 28, 40)
                    g.DrawRectangle(myPen4, Pic65X + 2, Pic65Y, 28, 40)
                    g.DrawRectangle(myPen4, Pic66X + 2, Pic66Y, 28, 40)

                    myPen4.Dispose()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox61/62/63/64/65/66     JARL           Error !!    " & vbCrLf & "Error:" & ex.Message)
        End Try
        ' CheckBox17 switches the QSO grid, and ComboBox3's text picks one of six layouts, Type_A
        ' to Type_F. Each layout is anchored at PictureBox47's Location. A combo text matching
        ' none of the six names draws no grid and shows no message.
        If CheckBox17.Checked = True Then
            Try
                ' Every layout reads the colour name from TextBox213 and the line width from
                ' TextBox162, so all six grid types share one pen style.
                If ComboBox3.Text = "Type_A" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    ' TextBox162's text is converted to an Integer by Visual Basic's implicit
                    ' string conversion, so "3" gives 3. Non-numeric text raises
                    ' InvalidCastException, which the Catch reports as a Waku_A error.
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    ' Type_A is a 500×90 box split into three 30-pixel rows by lines at y+30 and
                    ' y+60. The lower two rows get column dividers at x+THW_Get_MY, x+200, x+285
                    ' and x+410. Among the fixed dividers, the columns are 85, 125 and 90 pixels
                    ' wide.
                    g.DrawRectangle(myPen, Pic47X, Pic47Y + 0, 500, 90)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 30, Pic47X + 500, Pic47Y + 30)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 60, Pic47X + 500, Pic47Y + 60)

                    ' The first divider's x position comes from the THW_Get_MY field rather than a
                    ' constant. Only this column boundary moves when that field changes.
                    g.DrawLine(myPen, Pic47X + THW_Get_MY, Pic47Y + 30, Pic47X + THW_Get_MY, Pic47Y + 90)

                    g.DrawLine(myPen, Pic47X + 200, Pic47Y + 30, Pic47X + 200, Pic47Y + 90)

                    g.DrawLine(myPen, Pic47X + 285, Pic47Y + 30, Pic47X + 285, Pic47Y + 90)
                    g.DrawLine(myPen, Pic47X + 410, Pic47Y + 30, Pic47X + 410, Pic47Y + 90)

                    myPen.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_A          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
            Try
                ' Type_B draws a 200-pixel line at the anchor's top, then a 500×60 box whose top
                ' is THW_QSL pixels lower, plus a full-width line at y+40.
                If ComboBox3.Text = "Type_B" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    g.DrawLine(myPen, Pic47X, Pic47Y, Pic47X + 200, Pic47Y)
                    ' The box and all four dividers start at y+THW_QSL, while the dividers end at
                    ' a fixed y+70. The box's bottom edge sits at THW_QSL+60, so the dividers
                    ' reach that bottom edge only when THW_QSL is 10.
                    g.DrawRectangle(myPen, Pic47X, Pic47Y + THW_QSL, 500, 60)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 40, Pic47X + 500, Pic47Y + 40)

                    g.DrawLine(myPen, Pic47X + THW_Get_MY, Pic47Y + THW_QSL, Pic47X + THW_Get_MY, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 200, Pic47Y + THW_QSL, Pic47X + 200, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 285, Pic47Y + THW_QSL, Pic47X + 285, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 410, Pic47Y + THW_QSL, Pic47X + 410, Pic47Y + 70)

                    myPen.Dispose()
                End If

            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_B          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
            Try
                ' Type_C is a narrow 200×190 box with horizontal rules and no columns, meant to be
                ' stacked vertically rather than laid out in a row.
                If ComboBox3.Text = "Type_C" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    ' The rules sit at y+40, y+70, y+THW_Get_CALL, y+130 and y+160. The fixed
                    ' rules give rows of 40, 30 and 30 pixels around the field-driven one.
                    g.DrawRectangle(myPen, Pic47X, Pic47Y + 0, 200, 190)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 40, Pic47X + 200, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 70, Pic47X + 200, Pic47Y + 70)

                    ' This is the second place where THW_Get_CALL is used as a pixel offset. The
                    ' same value also sets the pause at the start of the method.
                    g.DrawLine(myPen, Pic47X, Pic47Y + THW_Get_CALL, Pic47X + 200, Pic47Y + THW_Get_CALL)

                    g.DrawLine(myPen, Pic47X, Pic47Y + 130, Pic47X + 200, Pic47Y + 130)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 160, Pic47X + 200, Pic47Y + 160)
                    myPen.Dispose()
                End If

            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_C          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
            Try
                ' Type_D repeats Type_C's box and rules exactly and adds one vertical divider.
                If ComboBox3.Text = "Type_D" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    g.DrawRectangle(myPen, Pic47X, Pic47Y + 0, 200, 190)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 40, Pic47X + 200, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 70, Pic47X + 200, Pic47Y + 70)

                    g.DrawLine(myPen, Pic47X, Pic47Y + THW_Get_CALL, Pic47X + 200, Pic47Y + THW_Get_CALL)

                    g.DrawLine(myPen, Pic47X, Pic47Y + 130, Pic47X + 200, Pic47Y + 130)
                    g.DrawLine(myPen, Pic47X, Pic47Y + 160, Pic47X + 200, Pic47Y + 160)

                    ' The divider at x+88 runs from y+40 to the box's bottom at y+190. It splits
                    ' every row below the first into an 88-pixel and a 112-pixel column.
                    g.DrawLine(myPen, Pic47X + 88, Pic47Y + 40, Pic47X + 88, Pic47Y + 190)

                    myPen.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_D          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
            Try
                ' Type_E draws ellipses instead of lines: one 200×40 ellipse along the top, then a
                ' row of 60-pixel-tall ellipses starting at y+40.
                If ComboBox3.Text = "Type_E" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    g.DrawEllipse(myPen, Pic47X + 0, Pic47Y + 0, 200, 40)
                    ' The five lower ellipses all have width THW_GetTEISEI and start at x+0,
                    ' x+THW_Get_CALL, x+200, x+300 and x+400. Whether they overlap or leave gaps
                    ' depends on THW_GetTEISEI compared with these spacings.
                    g.DrawEllipse(myPen, Pic47X + 0, Pic47Y + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(myPen, Pic47X + THW_Get_CALL, Pic47Y + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(myPen, Pic47X + 200, Pic47Y + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(myPen, Pic47X + 300, Pic47Y + 40, THW_GetTEISEI, 60)
                    g.DrawEllipse(myPen, Pic47X + 400, Pic47Y + 40, THW_GetTEISEI, 60)

                    myPen.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_E          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
            Try
                ' Type_F draws only underlines: a 200-pixel rule at the top, then pairs of short
                ' segments at y+40 and y+70.
                If ComboBox3.Text = "Type_F" Then
                    Pic47X = PictureBox47.Location.X
                    Pic47Y = PictureBox47.Location.Y
                    Dim myBrush As New SolidBrush(Color.FromName(TextBox213.Text))

                    Dim THW_WIDTH As Integer
                    THW_WIDTH = TextBox162.Text
                    Dim myPen As New Pen(myBrush, THW_WIDTH)

                    g.DrawLine(myPen, Pic47X, Pic47Y, Pic47X + 200, Pic47Y)

                    ' The first pair runs from x+THW_QSL to x+THW_Get_CALL, so its length depends
                    ' on both fields. The remaining pairs use fixed ends: 200–270, 280–380 and
                    ' 390–460, with 10-pixel gaps between them.
                    g.DrawLine(myPen, Pic47X + THW_QSL, Pic47Y + 40, Pic47X + THW_Get_CALL, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X + THW_QSL, Pic47Y + 70, Pic47X + THW_Get_CALL, Pic47Y + 70)

                    ' This segment ends at x+195 and the next starts at x+200, leaving a 5-pixel
                    ' gap. Its start comes from THW_Get_QSL.
                    g.DrawLine(myPen, Pic47X + THW_Get_QSL, Pic47Y + 40, Pic47X + 195, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X + THW_Get_QSL, Pic47Y + 70, Pic47X + 195, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 200, Pic47Y + 40, Pic47X + 270, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X + 200, Pic47Y + 70, Pic47X + 270, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 280, Pic47Y + 40, Pic47X + 380, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X + 280, Pic47Y + 70, Pic47X + 380, Pic47Y + 70)
                    g.DrawLine(myPen, Pic47X + 390, Pic47Y + 40, Pic47X + 460, Pic47Y + 40)
                    g.DrawLine(myPen, Pic47X + 390, Pic47Y + 70, Pic47X + 460, Pic47Y + 70)

                    myPen.Dispose()
                End If
            Catch ex As Exception
                MessageBox.Show("QSO  Data  Waku_F          Error ! !     " & vbCrLf & "Error:" & ex.Message)
            End Try
        End If
        '------------------------------------------------------------VerLabel45
        Try

            ' The version text from Label45 is drawn last at (0, 0) in black, so it sits over
            ' every other layer in the card's top-left corner. The font is requested by family
            ' name, and a missing family is substituted.
            Dim myFont As New Font("Microsoft Sans Serif", 8.25)
            g.DrawString(Label45.Text, myFont, Brushes.Black, 0, 0)
            ' g is disposed here, so this block must remain the final drawing step; any draw on g
            ' after this point throws. Disposing the Graphics does not dispose PictureBox1.Image,
            ' which keeps the finished card.
            g.Dispose()
            ' Drawing into a bitmap after it has been assigned to PictureBox1 does not tell the
            ' control to repaint. Me.Refresh repaints the form and its children at once, so the
            ' composed card becomes visible.
            Me.Refresh()
        Catch ex As Exception
            MessageBox.Show("Ver  Label45          Error ! !     " & vbCrLf & "Error:" & ex.Message)
        End Try

        '-------------------------------------------------********************************************************
    End Sub

End Class
