' Event handlers on the main form react to clicks on a color button, an email save button and
' several check boxes. The color picker stores the chosen color's name in one of six per-type
' variables chosen by ComboBox3, swapping some hex names for named colors. The save button writes
' the email address from TextBox16 to a Shift_JIS file named after the call sign in TextBox5, in
' the Email_AD folder under MyPath_exe. The check boxes enable Button50 and Button51, mask
' TextBox23, mirror an ON/OFF flag in TextBox115 while clearing the email box, and show six
' picture boxes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Button64_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button64.MouseClick
        Try
            ' ShowDialog blocks until the user closes the dialog; on Cancel nothing below runs and
            ' every stored value stays as it was.
            Dim dialogResult As System.Windows.Forms.DialogResult = ColorDialog1.ShowDialog()
            If dialogResult = Windows.Forms.DialogResult.OK Then
                TextBox213.BackColor = ColorDialog1.Color
                ' Color.Name is a lowercase hex ARGB string when the color has no known name. The
                ' chain below replaces some of those strings with color names. Each test sees the
                ' text left by the lines before it, so a name that has already been substituted
                ' never matches a later hex test.
                TextBox213.Text = ColorDialog1.Color.Name
                If TextBox213.Text = "ffff8080" Then TextBox213.Text = "Orange"
                If TextBox213.Text = "ff804040" Then TextBox213.Text = "SaddleBrown"
                If TextBox213.Text = "ff400000" Then TextBox213.Text = "Brown"
                If TextBox213.Text = "ffffff80" Then TextBox213.Text = "Yellow"
                If TextBox213.Text = "ffff8040" Then TextBox213.Text = "Orange"
                If TextBox213.Text = "ffff8000" Then TextBox213.Text = "OrangeRed"
                If TextBox213.Text = "ff804000" Then TextBox213.Text = "Brown"
                If TextBox213.Text = "ff80ff80" Then TextBox213.Text = "Lime"
                If TextBox213.Text = "ff80ff00" Then TextBox213.Text = "LightGreen"
                If TextBox213.Text = "ff004000" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ff808040" Then TextBox213.Text = "Gray"
                If TextBox213.Text = "ff00ff80" Then TextBox213.Text = "MediumSpringGreen"
                If TextBox213.Text = "ff00ff40" Then TextBox213.Text = "Lime"
                If TextBox213.Text = "ff008040" Then TextBox213.Text = "Teal"
                If TextBox213.Text = "ff004040" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ff80ffff" Then TextBox213.Text = "Skyblue"
                If TextBox213.Text = "ff004080" Then TextBox213.Text = "Navy"
                If TextBox213.Text = "ff408080" Then TextBox213.Text = "DarkOliveGreen"
                If TextBox213.Text = "ff0080ff" Then TextBox213.Text = "Blue"
                If TextBox213.Text = "ff0080c0" Then TextBox213.Text = "DeepSkyBlue"
                If TextBox213.Text = "ff8080ff" Then TextBox213.Text = "RoyalBlue"
                If TextBox213.Text = "ff000000" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ff000040" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ffff80c0" Then TextBox213.Text = "Pink"
                If TextBox213.Text = "ff8080c0" Then TextBox213.Text = "MediumBlue"
                If TextBox213.Text = "ff800040" Then TextBox213.Text = "Maroon"
                If TextBox213.Text = "ff400040" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ff400040" Then TextBox213.Text = "Black"
                If TextBox213.Text = "ffff80ff" Then TextBox213.Text = "Pink"
                If TextBox213.Text = "ffff0080" Then TextBox213.Text = "Red"
                If TextBox213.Text = "ff8000ff" Then TextBox213.Text = "Purple"
                If TextBox213.Text = "ff400080" Then TextBox213.Text = "Purple"
                PictureBox1.Invalidate()
                ' Only the type shown in ComboBox3 receives the name. If its text is none of
                ' Type_A to Type_F, no variable changes, although the text box and its color still
                ' do.
                If ComboBox3.Text = "Type_A" Then A47C = TextBox213.Text
                If ComboBox3.Text = "Type_B" Then B47C = TextBox213.Text
                If ComboBox3.Text = "Type_C" Then C47C = TextBox213.Text
                If ComboBox3.Text = "Type_D" Then D47C = TextBox213.Text
                If ComboBox3.Text = "Type_E" Then E47C = TextBox213.Text
                If ComboBox3.Text = "Type_F" Then F47C = TextBox213.Text
            End If
        Catch ex As Exception
            ' Any exception in the dialog or in the assignments resets all six types and the box
            ' to Red, not only the selected type.
            A47C = "Red"
            B47C = "Red"
            C47C = "Red"
            D47C = "Red"
            E47C = "Red"
            F47C = "Red"
            TextBox213.Text = "Red"
            TextBox213.BackColor = Color.Red
        End Try
    End Sub


    Private Sub Button66_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button66.MouseClick
        ' Each call sign gets its own file in this folder, and the email address is the file's
        ' whole content.
        Dim MyPath_AD As String = MyPath_exe + "\Email_AD\"
        If TextBox5.Text = "" Then
            MessageBox.Show("Pse CALL !  " & ChrW(13) & ChrW(10) & "コールサインが記入されていません ！！")
        Else
            If TextBox16.Text = "" Then
                MessageBox.Show("Pse Email Address !  " & ChrW(13) & ChrW(10) & "メールアドレスが記入されていません ！！")
            Else
                ' A slash in the call sign would become a path separator in the file name built
                ' below, so signs containing one are refused.
                Dim rttt As Boolean = TextBox5.Text.Contains("/")
                If rttt Then
                    MessageBox.Show("JA1ABC/3 = NO!    Pse JA1ABC " & ChrW(13) & ChrW(10) & "Email アドレス登録時 「 / 」 使用はできません。")
                Else
                    Try
                        ' False overwrites any earlier address saved for the same call sign
                        ' instead of appending. If the write fails, for example because the
                        ' Email_AD folder does not exist, the message is shown and nothing is
                        ' saved.
                        Dim writer As New System.IO.StreamWriter(MyPath_AD + TextBox5.Text, False, System.Text.Encoding.GetEncoding("shift_jis"))
                        writer.Write(TextBox16.Text)
                        writer.Close()
                    Catch ex As Exception
                        MessageBox.Show("Email SAVE    Error !! Button66.MouseClick  " & ChrW(13) & ChrW(10) & "Error:" & ex.Message)
                        Exit Sub
                    End Try
                End If
            End If
        End If
    End Sub

    Private Sub CheckBox1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox1.MouseClick
        Try
            ' MouseClick runs after the click has already toggled Checked, so the state read here
            ' is the new one. Changing the box by keyboard or from code does not run this handler,
            ' and the buttons are not updated then.
            If CheckBox1.Checked = True Then
                CheckBox1.ForeColor = Color.Red
                Button50.Enabled = True
                Button50.BackColor = Color.Red
                Button51.Enabled = True
                Button51.BackColor = Color.Red

            Else
                CheckBox1.ForeColor = Color.Black
                Button50.BackColor = Color.LightGray
                Button50.Enabled = False
                Button51.BackColor = Color.LightGray
                Button51.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("CheckBox1.CheckedChanged    Error !!   " & ChrW(13) & ChrW(10) & "Error:" & ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Dim CH5ch As String
        Try
            CH5ch = CheckBox5.Checked
            If CH5ch = "" Then CheckBox5.Checked = False
            ' When the box is checked, every character of TextBox23 is shown as X. In the other
            ' branch the empty value leaves the text unmasked.
            If CheckBox5.Checked = True Then
                TextBox23.PasswordChar = "X"
            Else
                TextBox23.PasswordChar = ""
            End If
        Catch ex As Exception
            ' If anything fails, the box falls back to the masked state.
            CheckBox5.Checked = True
            TextBox23.PasswordChar = "X"
            Exit Sub
        End Try
    End Sub


    Private Sub CheckBox6_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckBox6.MouseClick
        CH6ch()

    End Sub

    ''' <summary>
    ''' This is called from CheckBox6's click handler. TextBox115 mirrors the box's state as ON or
    ''' OFF.
    ''' </summary>
    Private Sub CH6ch()
        Dim CH6val As String
        Try
            CH6val = CheckBox6.Checked
            If CH6val = "" Then
                CheckBox6.Checked = True
                TextBox115.Text = "ON"
            End If
            If CheckBox6.Checked = True Then
                CheckBox6.ForeColor = Color.Red
                TextBox115.Text = "ON"
                ' Both branches clear the email box. After CheckBox6 is toggled, Button66
                ' therefore refuses to save until an address is typed again.
                TextBox16.Text = "" 'Email
            Else
                TextBox115.Text = "OFF"
                CheckBox6.ForeColor = Color.Black
                TextBox16.Text = "" 'Email
            End If
        Catch ex As Exception
            ' If anything fails, the box falls back to the checked, ON state with the email box
            ' cleared.
            CheckBox6.Checked = True
            TextBox115.Text = "ON"
            CheckBox6.ForeColor = Color.Red
            TextBox16.Text = "" 'Email
            Exit Sub
        End Try
    End Sub
    Private Sub CheckBox7_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles CheckBox7.MouseClick

        Try
            If CheckBox7.Checked = True Then
                CheckBox7.ForeColor = Color.Red
                ' The six picture boxes are shown together before JARL_CALL_SET is called.
                PictureBox61.Visible = True
                PictureBox62.Visible = True
                PictureBox63.Visible = True
                PictureBox64.Visible = True
                PictureBox65.Visible = True
                PictureBox66.Visible = True
                JARL_CALL_SET()
            Else
                CheckBox7.ForeColor = Color.Black
                PictureBox61.Visible = False
                PictureBox62.Visible = False
                PictureBox63.Visible = False
                PictureBox64.Visible = False
                PictureBox65.Visible = False
                PictureBox66.Visible = False
                ' PictureBox1 is repainted here only on the hide path, not when the boxes are
                ' shown.
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox7.CheckedChanged " & ChrW(13) & ChrW(10) & "Error:" & ex.Message)
        End Try
    End Sub
End Class
