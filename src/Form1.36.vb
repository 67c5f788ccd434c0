' Event handlers on the main form keep a group of rig controls in step with the user's choices and
' queue repaints of several picture boxes. Check boxes and the selected tab of TabControl4 decide
' which one of the ten TextBoxRigNA boxes is visible. They also decide which pair of
' Rig_NumericUpDown controls and which of two buttons show, and whether PictureBox26 and
' PictureBox27 appear. Value changes and key releases only invalidate picture boxes, so their
' painting runs again later. The PictureBox28 Paint handler draws TextBox116's text with a font,
' colours and offsets read from the Qth controls, either as a shadowed pair or as an outlined
' copy, then resizes the box to fit the measured text plus padding. Handlers that do more than
' invalidate wrap their work in Try blocks and report failures in a message box.
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'Current Hop Microwave System
    Private Sub CheckBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox2.MouseClick

        ' When CheckBox2 is turned on, it mirrors its state into Rig_CheckBox1, shows both rig
        ' picture boxes and reveals the text box for the open tab. Turning it off clears
        ' Rig_CheckBox1 and hides the picture boxes, but leaves whichever text box was showing
        ' untouched.
        Try

            Dim Check52 As String = CheckBox2.Checked
            If Check52 = "" Then
                CheckBox2.Checked = True
            End If
            If CheckBox2.Checked = True Then
                Rig_CheckBox1.Checked = True
                PictureBox26.Visible = True
                PictureBox27.Visible = True
                Dim IndexRig As Integer
                ' SelectedIndex is zero-based, so index N maps to TextBoxRig(N+1)A in the branches
                ' below. Each branch shows its own box and hides the other nine.
                IndexRig = TabControl4.SelectedIndex
                ' An index outside 0 to 9, such as -1 when no tab is selected, matches none of
                ' these branches and leaves all ten boxes exactly as they were. For indexes 0 to
                ' 9, exactly one box is visible afterwards.
                If IndexRig = 0 Then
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
                If IndexRig = 1 Then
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
                If IndexRig = 2 Then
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
                If IndexRig = 3 Then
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
                If IndexRig = 4 Then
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

                If IndexRig = 5 Then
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
                If IndexRig = 6 Then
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
                If IndexRig = 7 Then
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
                If IndexRig = 8 Then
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
                If IndexRig = 9 Then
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

                ' Only the linked check box and the two picture boxes are reset here. The rig text
                ' boxes keep the visibility set by the last click that turned CheckBox2 on.
                Rig_CheckBox1.Checked = False
                PictureBox26.Visible = False
                PictureBox27.Visible = False

            End If

        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps between two sets of controls. Checked shows Rig_NumericUpDown3 and 4 with Button69;
    ''' unchecked shows Rig_NumericUpDown1 and 2 with Button59. Each branch also hides the other
    ''' pair and the other button, so after any click exactly one pair and one button of these are
    ''' visible.
    ''' </summary>
    Private Sub Rig_CheckBox2_MouseClick(sender As Object, e As MouseEventArgs) Handles Rig_CheckBox2.MouseClick
        Try
            If Rig_CheckBox2.Checked = True Then

                Rig_NumericUpDown3.Visible = True
                Rig_NumericUpDown4.Visible = True
                Rig_NumericUpDown1.Visible = False
                Rig_NumericUpDown2.Visible = False

                Button69.Visible = True
                Button59.Visible = False
            Else
                Rig_NumericUpDown1.Visible = True
                Rig_NumericUpDown2.Visible = True
                Rig_NumericUpDown3.Visible = False
                Rig_NumericUpDown4.Visible = False
                Button59.Visible = True
                Button69.Visible = False
            End If
            ' Both rig picture boxes are invalidated after the swap, as they are when any of the
            ' four values changes. Invalidate only queues a repaint; the drawing happens later in
            ' their Paint events.
            PictureBox26.Invalidate()
            PictureBox27.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox2.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Colours Rig_CheckBox3 red when checked and black when not. On checking, it also shows the
    ''' text box for the current tab, using the same index mapping as CheckBox2's handler.
    ''' Unchecking changes only the colour and leaves every text box as it was.
    ''' </summary>
    Private Sub Rig_CheckBox3_MouseClick(sender As Object, e As MouseEventArgs) Handles Rig_CheckBox3.MouseClick
        Dim Check As String = Rig_CheckBox3.Checked
        If Check = "" Then
            Rig_CheckBox3.Checked = False
        End If

        Try
            Dim IndexRig As Integer
            IndexRig = TabControl4.SelectedIndex

            ' The tab index is read before this test, so the mapping below uses whatever tab was
            ' open when the box was clicked.
            If Rig_CheckBox3.Checked = True Then
                Rig_CheckBox3.ForeColor = Color.Red
                If IndexRig = 0 Then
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
                If IndexRig = 1 Then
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
                If IndexRig = 2 Then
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
                If IndexRig = 3 Then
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
                If IndexRig = 4 Then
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

                If IndexRig = 5 Then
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
                If IndexRig = 6 Then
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
                If IndexRig = 7 Then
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
                If IndexRig = 8 Then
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
                If IndexRig = 9 Then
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
                ' Black restores the unchecked look. The same red or black choice is made again
                ' whenever the tab strip is clicked.
                Rig_CheckBox3.ForeColor = Color.Black


            End If

        Catch ex As Exception
            MessageBox.Show("Handles Rig_CheckBox3.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the four value handlers only queues a repaint of both rig picture boxes. No drawing
    ''' is done here, and several quick changes may be served by one paint.
    ''' </summary>
    Private Sub Rig_NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles Rig_NumericUpDown1.ValueChanged
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()

    End Sub
    Private Sub Rig_NumericUpDown2_ValueChanged(sender As Object, e As EventArgs) Handles Rig_NumericUpDown2.ValueChanged
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()

    End Sub
    Private Sub Rig_NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles Rig_NumericUpDown3.ValueChanged
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub
    Private Sub Rig_NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles Rig_NumericUpDown4.ValueChanged
        PictureBox26.Invalidate()
        PictureBox27.Invalidate()
    End Sub
    ''' <summary>
    ''' Clicking the tab strip re-syncs Rig_CheckBox3's colour with its checked state. It then
    ''' reveals the text box for the selected tab, whatever either check box is set to. Tab changes
    ''' made from the keyboard do not raise MouseClick, so they leave the text boxes and the colour
    ''' unchanged.
    ''' </summary>
    Private Sub TabControl4_MouseClick(sender As Object, e As MouseEventArgs) Handles TabControl4.MouseClick
        Try

            'TabPage67 - MW images
            If Rig_CheckBox3.Checked = True Then
                Rig_CheckBox3.ForeColor = Color.Red
            Else
                Rig_CheckBox3.ForeColor = Color.Black
            End If
            Dim IndexRig As Integer
            IndexRig = TabControl4.SelectedIndex

            ' Same mapping as the check box handlers. For example, clicking the fourth tab (index
            ' 3) shows TextBoxRig4A and hides the other nine.
            If IndexRig = 0 Then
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
            If IndexRig = 1 Then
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
            If IndexRig = 2 Then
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
            If IndexRig = 3 Then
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
            If IndexRig = 4 Then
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

            If IndexRig = 5 Then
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
            If IndexRig = 6 Then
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
            If IndexRig = 7 Then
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
            If IndexRig = 8 Then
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
            If IndexRig = 9 Then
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
            ' Thread.Sleep runs on the UI thread, so the form processes no other input or painting
            ' for the time given by THW_Get_CALL. Only after that pause is PictureBox1
            ' invalidated.
            Thread.Sleep(THW_Get_CALL)
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Handles TabControl4.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Every key release in TextBox114 or in any of the ten TextBoxRig boxes below queues a repaint
    ''' of PictureBox1. KeyUp also fires for keys that leave the text unchanged, such as arrows or
    ''' Shift, and those also trigger a repaint.
    ''' </summary>
    Private Sub TextBox114_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox114.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBoxRig1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig1.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBoxRig2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig2.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBoxRig3_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig3.KeyUp
        PictureBox1.Invalidate()
    End Sub
    Private Sub TextBoxRig4_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig4.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig5_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig5.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig6_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig6.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig7_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig7.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig8_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig8.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig9_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig9.KeyUp
        PictureBox1.Invalidate()
    End Sub

    Private Sub TextBoxRig10_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBoxRig10.KeyUp
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Draws TextBox116's text into PictureBox28 only while Qth_CheckBox1 is checked, then sizes
    ''' the box to the text. Qth_CheckBox2 picks the effect. Unchecked draws a back-colour copy at
    ''' the origin plus a main-colour copy offset by Qth_NumericUpDown1 and 2. Checked stamps an
    ''' outline colour around a point many times, then draws the main copy on top. With
    ''' Qth_CheckBox1 off, nothing is drawn and the box keeps its size.
    ''' </summary>
    Private Sub PictureBox28_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox28.Paint

        Try

            If Qth_CheckBox1.Checked = True Then
                ' Location is in the parent's client coordinates. It is copied into the form's
                ' Pic53X and Pic53Y on every paint while Qth_CheckBox1 is on, so those fields hold
                ' PictureBox53's position as of the last paint.
                Dim MousePicture = PictureBox53.Location
                Pic53X = MousePicture.X
                Pic53Y = MousePicture.Y

                ' Each flag is set when its text box text equals "True"; any other text, such as
                ' an empty box, leaves it clear. For example, "True" in Qth_TextBox4 and 6 with
                ' Qth_TextBox5 empty gives Bold Or Underline.
                Dim style As System.Drawing.FontStyle = FontStyle.Regular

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
                ' The same family name, size and style are used for every font this pass creates,
                ' so the measured size matches the drawn text.
                Dim Fonty As String = Qth_TextBox1.Text
                ' TryParse reads with the current culture, so "12.5" and "12,5" are read
                ' differently depending on regional settings. Empty or non-numeric text, or a
                ' size of zero or less, ends this pass and nothing more is drawn.
                Dim FontSize As Single
                If Not Single.TryParse(Qth_TextBox2.Text, FontSize) OrElse FontSize <= 0 Then Exit Sub
                Dim herFontx As New Font(Fonty, FontSize, style)
                ' Color.FromName expects a known colour name such as "Red". An unknown name yields
                ' a colour with all ARGB components zero, which is fully transparent, so that copy
                ' of the text does not show.
                Dim MyBrushMiddle = New SolidBrush(Color.FromName(Qth_TextBox3.Text))
                Dim MyBrushBack = New SolidBrush(Color.FromName(Qth_TextBox8.Text))
                ' PadX and PadY hold how far the drawn copies reach beyond the plain text. They
                ' are added to the measured size at the end so the offset copies are not cut off.
                Dim PadX As Integer = 0, PadY As Integer = 0

                If Qth_CheckBox2.Checked = False Then

                    Dim Xpos As Integer = Convert.ToInt32(Qth_NumericUpDown1.Value)
                    Dim Ypos As Integer = Convert.ToInt32(Qth_NumericUpDown2.Value)
                    ' Negative offsets push the main copy up or left, partly outside the box, so
                    ' they add no padding. For example, Xpos=3 and Ypos=-2 give PadX=3 and PadY=0.
                    PadX = Math.Max(0, Xpos) : PadY = Math.Max(0, Ypos)

                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias 'Smooth fonts and string.
                    ' The back-colour copy at the origin is drawn first, so the main copy at
                    ' (Xpos, Ypos) lies over it and the first appears as a shadow offset by those
                    ' amounts.
                    e.Graphics.DrawString(TextBox116.Text, herFontx, MyBrushBack, 0, 0)
                    e.Graphics.DrawString(TextBox116.Text, herFontx, MyBrushMiddle, Xpos, Ypos)
                Else
                    Dim offsetX As Integer = 2
                    Dim offsetY As Integer = 2
                    Dim MyBrushAround = New SolidBrush(Color.FromName(Qth_TextBox9.Text))
                    Dim Xpos As Integer = Convert.ToInt32(Qth_NumericUpDown3.Value)
                    Dim Ypos As Integer = Convert.ToInt32(Qth_NumericUpDown4.Value)
                    e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias 'Smooth fonts and string.
                    Using Font As Font = New Drawing.Font(Fonty, FontSize, style)
                        ' Both loops run from -Xpos to Xpos, so the outline colour is stamped
                        ' (2*Xpos+1) squared times around (2,2). Xpos=2 gives 25 draws covering
                        ' (0,0) to (4,4). A negative Xpos makes both loops empty and draws no
                        ' outline, and the work per paint grows with the square of Xpos.
                        For X As Integer = -Xpos To Xpos
                            For Y As Integer = -Xpos To Xpos
                                e.Graphics.DrawString(TextBox116.Text, Font, MyBrushAround, _
                                                      offsetX + X, offsetY + Y)
                            Next
                        Next
                        ' The main copy goes on top at (2+Ypos, 2+Ypos), with Ypos used for both
                        ' axes. For example, Ypos=1 places it at (3,3).
                        e.Graphics.DrawString(TextBox116.Text, Font, MyBrushMiddle, offsetX + Ypos, offsetY + Ypos)
                    End Using
                    MyBrushAround.Dispose()
                    ' Padding takes the larger of the two offsets, floored at zero, plus the fixed
                    ' 2. For example, Xpos=2 and Ypos=3 give PadX=PadY=5.
                    PadX = offsetX + Math.Max(0, Math.Max(Xpos, Ypos))
                    PadY = offsetY + Math.Max(0, Math.Max(Xpos, Ypos))
                End If
                herFontx.Dispose()
                MyBrushMiddle.Dispose()
                MyBrushBack.Dispose()
                ' Measurement uses a fresh Graphics from a 580 by 580 bitmap, so it does not
                ' depend on PictureBox28's current size or on e.Graphics.
                Dim font1 As Font = New Font(Fonty, FontSize, style)
                Dim Bmp As New Bitmap(580, 580)

                Dim SF = New StringFormat()

                Dim width As Integer = 580
                Dim grafix As Graphics = Graphics.FromImage(Bmp)
                grafix.DrawString(TextBox116.Text, font1, Brushes.Black, 0, 0, SF)

                ' MeasureString lays the text out within a 580 pixel width, so long text that
                ' wraps adds to the measured height rather than the width.
                Dim size As SizeF = grafix.MeasureString(TextBox116.Text, font1, width, SF)
                grafix.Dispose()
                Bmp.Dispose()
                SF.Dispose()
                font1.Dispose()
                ' The measured SizeF parts become whole pixels when assigned. For example, text
                ' measuring 100.4 by 18.2 with PadX=3 and PadY=2 gives 109 by 23. The new size
                ' governs later paints, since this pass has already drawn within the old bounds.
                PictureBox28.Width = size.Width + 6 + PadX
                PictureBox28.Height = size.Height + 3 + PadY
                ' BringToFront puts PictureBox28 at the top of its parent's z-order so the resized
                ' box is not hidden behind overlapping siblings. It runs on every paint while
                ' Qth_CheckBox1 is checked.
                PictureBox28.BringToFront()
            End If

        Catch ex As Exception
            ' The message box opens from inside the Paint event. If the cause persists, each later
            ' repaint of PictureBox28 can raise and show it again.
            MessageBox.Show("Handles PictureBox28.Paint" & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

End Class
