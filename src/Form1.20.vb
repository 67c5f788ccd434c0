' Handlers for one settings form's check boxes, combo boxes, number boxes and links, plus two FTP
' helpers. Paired check boxes act as mutually exclusive choices: each handler clears its partner
' and then restyles, enables or moves related controls. Combo box handlers store text into one of
' five slots picked by the last selected index. Several handlers restart Timer4 and invalidate
' PictureBox1 so the preview is redrawn after a change. The FTP helpers list a remote directory
' and upload a local file, using the shared ftpCredential when it is set.
Imports System.IO
Imports System.Net


Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Picks the stacked layout. CheckBox8 and CheckBox9 work as a pair. This only runs on a real
    ''' mouse click, so setting CheckBox9.Checked here does not run CheckBox9's handler in turn.
    ''' </summary>
    Private Sub CheckBox8_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox8.MouseClick

      
        '-----------------------------------
        CheckBox9.Checked = False
        Try
            '----
            CheckBox8.ForeColor = Color.Red
            Label61.ForeColor = Color.Red
            '----

            CheckBox8.ForeColor = Color.Red
            CheckBox9.ForeColor = Color.Black

            CheckBox9.ForeColor = Color.Black

            '++++++++++++++++++++++++++++++++++++++++++++++
            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y

            PictureBox13.Location = New Point(Pic12X, Pic12Y + 30)


            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y

            PictureBox15.Location = New Point(Pic14X, Pic14Y + 30)

            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            PictureBox17.Location = New Point(Pic16X, Pic16Y + 30)

            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y

            PictureBox21.Location = New Point(Pic20X, Pic20Y + 30)

            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y

            PictureBox23.Location = New Point(Pic22X, Pic22Y + 30)


        Catch ex As Exception
            ' The message still says CheckedChanged even though this is the MouseClick handler, so
            ' search for both names when tracing a reported error.
            MessageBox.Show("Error !! CheckBox8.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try



    End Sub
    ''' <summary>
    ''' Picks the side-by-side layout. It undoes CheckBox8's stacking by moving each follower
    ''' picture box to the right of its partner on the same row.
    ''' </summary>
    Private Sub CheckBox9_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox9.MouseClick

        
        '--------------------------------------------

        CheckBox8.Checked = False
        Try
            '----

            CheckBox9.ForeColor = Color.Red
            CheckBox8.ForeColor = Color.Black
            Label61.ForeColor = Color.Black
            '----
            Pic12X = PictureBox12.Location.X
            Pic12Y = PictureBox12.Location.Y

            ' X is the partner's right edge plus a 3-pixel gap. For example, PictureBox12 at (10,
            ' 40) with width 100 puts PictureBox13 at (113, 40).
            PictureBox13.Location = New Point((Pic12X + PictureBox12.Width + 3), (Pic12Y))


            Pic14X = PictureBox14.Location.X
            Pic14Y = PictureBox14.Location.Y

            PictureBox15.Location = New Point((Pic14X + PictureBox14.Width + 3), (Pic14Y))

            Pic16X = PictureBox16.Location.X
            Pic16Y = PictureBox16.Location.Y
            PictureBox17.Location = New Point((Pic16X + PictureBox16.Width + 3), (Pic16Y))

            Pic20X = PictureBox20.Location.X
            Pic20Y = PictureBox20.Location.Y

            PictureBox21.Location = New Point((Pic20X + PictureBox20.Width + 3), (Pic20Y))

            Pic22X = PictureBox22.Location.X
            Pic22Y = PictureBox22.Location.Y

            PictureBox23.Location = New Point((Pic22X + PictureBox22.Width + 3), (Pic22Y))

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox9.CheckedChanged " & vbCrLf & "Error:" & ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Keeps CheckBox11 and Qth_CheckBox3 in step: both get the same checked state, the same "DX -
    ''' ON/OFF" text and the same colour.
    ''' </summary>
    Private Sub CheckBox11_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox11.MouseClick

        Dim str As String

        Try
            ' The Boolean is turned into a String here, so str holds "True" or "False" before the
            ' empty test.
            str = CheckBox11.Checked
            If str = "" Then
                CheckBox11.Checked = False
            End If


            If CheckBox11.Checked = True Then
                Qth_CheckBox3.Checked = True
                CheckBox11.Text = "DX - ON"
                CheckBox11.ForeColor = Color.Red
                Qth_CheckBox3.Text = "DX - ON"
                Qth_CheckBox3.ForeColor = Color.Red

            Else
                Qth_CheckBox3.Checked = False
                CheckBox11.Text = "DX - OFF"
                CheckBox11.ForeColor = Color.Black
                Qth_CheckBox3.Text = "DX - OFF"
                Qth_CheckBox3.ForeColor = Color.Black
            End If

        Catch ex As Exception
            ' On any error, both boxes fall back to the OFF state so they never show different
            ' states.
            CheckBox11.Checked = False
            Qth_CheckBox3.Checked = False
            CheckBox11.Text = "DX - OFF"
            CheckBox11.ForeColor = Color.Black
            Qth_CheckBox3.Text = "DX - OFF"
            Qth_CheckBox3.ForeColor = Color.Black

        End Try

    End Sub
    ''' <summary>
    ''' Selects the landscape sample (its file names end in Yoko) and clears the portrait choice.
    ''' Checked is forced to True, so clicking an already selected box cannot leave both boxes
    ''' unchecked.
    ''' </summary>
    Private Sub CheckBox13_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox13.MouseClick

        Try
            CheckBox13.Checked = True

            CheckBox14.Checked = False


            If CheckBox13.Checked = True Then
                ' LoadAsync returns before the image arrives, so the preview appears later. The
                ' other preview box is cleared so only one sample shows.
                PictureBox18.LoadAsync(MyPath_exe & "\YokoQSLp.jpg")
                PictureBox19.Image = Nothing

            End If
            ' The sample path is stored in the shared QSLpLoadAD field before the parameterless
            ' QSLp_LOAD_A is called, so this order must stay.
            QSLpLoadAD = MyPath_exe & "\QSLp\Sample_Yoko.QSLp"
            QSLp_LOAD_A()
            QSLp_LOAD_A()

            JARL_CALL_SET()
            ' Timer4 is restarted with a 1000 ms interval, and the invalidate asks PictureBox1 to
            ' repaint with the newly loaded layout.
            Timer4.Interval = 1000
            Timer4.Enabled = True
            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox13.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' The mirror of CheckBox13 for the portrait sample (file names ending in Tate). It forces its
    ''' own check, clears CheckBox13, and loads the other image and sample file.
    ''' </summary>
    Private Sub CheckBox14_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox14.MouseClick

        Try
            CheckBox14.Checked = True

            CheckBox13.Checked = False

            If CheckBox14.Checked = True Then
                PictureBox19.LoadAsync(MyPath_exe & "\TateQSLp.jpg")
                PictureBox18.Image = Nothing

            End If

            QSLpLoadAD = MyPath_exe & "\QSLp\Sample_Tate.QSLp"
            QSLp_LOAD_A()
            QSLp_LOAD_A()

            JARL_CALL_SET()
            Timer4.Interval = 1000
            Timer4.Enabled = True
            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox14.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Switches between two sets of controls. When ON, ComboBox3, Buttons 42, 43 and 64 and
    ''' TextBox162 are enabled and GroupBox24 is disabled. When OFF, the reverse holds, so only one
    ''' set is ever editable.
    ''' </summary>
    Private Sub CheckBox17_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox17.MouseClick


        Try

            If CheckBox17.Checked = True Then
                CheckBox17.Text = "ON"
                CheckBox17.ForeColor = Color.Red

                ComboBox3.Enabled = True
                Button42.Enabled = True
                Button43.Enabled = True
                Button64.Enabled = True
                TextBox162.Enabled = True

                GroupBox24.Enabled = False

            Else
                CheckBox17.Text = "OFF"
                CheckBox17.ForeColor = Color.Black

                ComboBox3.Enabled = False
                Button42.Enabled = False
                Button43.Enabled = False
                Button64.Enabled = False
                TextBox162.Enabled = False

                GroupBox24.Enabled = True

            End If

            ' An empty TextBox213 gets the default text "Red". Existing text is left unchanged.
            If TextBox213.Text = "" Then
                TextBox213.Text = "Red"
            End If

        Catch ex As Exception

        End Try
        ' These lines sit outside the Try, so the 500 ms timer restart and the repaint happen even
        ' when an exception was swallowed above.
        Timer4.Interval = 500
        Timer4.Enabled = True
        PictureBox1.Invalidate()
    End Sub
    ''' <summary>
    ''' Shows and enables TabControl3 only while CheckBox24 is checked. The catch falls back to the
    ''' hidden, unchecked state.
    ''' </summary>
    Private Sub CheckBox24_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox24.MouseClick


        Try
            If CheckBox24.Checked = True Then

                TabControl3.Enabled = True

                CheckBox24.Text = "Email-1_ON"
                CheckBox24.ForeColor = Color.Red
                TabControl3.Visible = True


            Else

                TabControl3.Enabled = False

                CheckBox24.Text = "Email-1_OFF"
                CheckBox24.ForeColor = Color.Black
                TabControl3.Visible = False

            End If
        Catch ex As Exception
            CheckBox24.Checked = False
            TabControl3.Enabled = False

            CheckBox24.Text = "Email-1_OFF"
            CheckBox24.ForeColor = Color.Black
            TabControl3.Visible = False
        End Try

    End Sub
    ''' <summary>
    ''' Like CheckBox24, but for TabControl2. It also shows or hides CheckBox11, so the DX toggle is
    ''' only reachable while this option is on.
    ''' </summary>
    Private Sub CheckBox25_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox25.MouseClick


        Try

            If CheckBox25.Checked = True Then

                TabControl2.Enabled = True

                CheckBox25.Text = "Email-2_ON"
                CheckBox25.ForeColor = Color.Red
                TabControl2.Visible = True
                CheckBox11.Visible = True
            Else

                TabControl2.Enabled = False

                CheckBox25.Text = "Email-2_OFF"
                CheckBox25.ForeColor = Color.Black
                TabControl2.Visible = False

                CheckBox11.Visible = False
            End If
        Catch ex As Exception
            CheckBox25.Checked = False
            TabControl2.Enabled = False

            CheckBox25.Text = "Email-2_OFF"
            CheckBox25.ForeColor = Color.Black
            TabControl2.Visible = False

            CheckBox11.Visible = False
        End Try
    End Sub
    ''' <summary>
    ''' Enables TextBox169 and ComboBox9 together. A pale green background marks them editable and
    ''' white marks them disabled.
    ''' </summary>
    Private Sub CheckBox31_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox31.MouseClick


        Dim str As String

        Try
            str = CheckBox31.Checked

            If str = "" Then
                CheckBox31.Checked = True
            End If

            If CheckBox31.Checked = True Then
                TextBox169.BackColor = Color.PaleGreen
                TextBox169.Enabled = True

                ComboBox9.BackColor = Color.PaleGreen
                ComboBox9.Enabled = True
            Else
                TextBox169.BackColor = Color.White
                TextBox169.Enabled = False

                ComboBox9.BackColor = Color.White
                ComboBox9.Enabled = False

            End If

        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox31.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Turns on the first of two mutually exclusive modes, each tied to its own button (Button23
    ''' here, Button28 for CheckBox47). Both modes need TextBox25 to hold the program location. If
    ''' it is empty, both boxes are cleared and both buttons are greyed out, whatever was clicked.
    ''' </summary>
    Private Sub CheckBox46_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox46.MouseClick

        Try
            If TextBox25.Text = "" Then
                MessageBox.Show("Hamlogw.exe のアドレスが未登録です。" & vbCrLf & vbCrLf & "Hamlog Data を使います、Hamlogw.exeの登録をお願いします。")
                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black

                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black

                Button23.Enabled = False
                Button28.Enabled = False
                Button23.BackColor = Color.LightGray
                Button28.BackColor = Color.LightGray
            Else


                ' The only enabled action button is painted red, and the partner box and its
                ' button are reset to black and light grey.
                CheckBox46.Checked = True
                CheckBox46.ForeColor = Color.Red

                Button23.Enabled = True
                Button23.BackColor = Color.Red


                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black

                Button28.Enabled = False
                Button28.BackColor = Color.LightGray


            End If
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox46.MouseClick " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' The mirror of CheckBox46. It checks the same TextBox25 condition, then enables Button28 and
    ''' disables Button23.
    ''' </summary>
    Private Sub CheckBox47_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox47.MouseClick


        Try
            If TextBox25.Text = "" Then
                MessageBox.Show("Hamlogw.exe のアドレスが未登録です。" & vbCrLf & vbCrLf & "Hamlog Data を使います、Hamlogw.exeの登録をお願いします。")


                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black

                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black

                Button23.Enabled = False
                Button28.Enabled = False
                Button23.BackColor = Color.LightGray
                Button28.BackColor = Color.LightGray
            Else

                CheckBox47.Checked = True
                CheckBox47.ForeColor = Color.Red

                Button28.Enabled = True
                Button28.BackColor = Color.Red


                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black

                Button23.Enabled = False
                Button23.BackColor = Color.LightGray
            End If

        Catch ex As Exception

            MessageBox.Show("Error !! CheckBox47.MouseClick " & vbCrLf & "Error:" & ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Changes colour only: red when checked, blue when not. The catch forces the unchecked blue
    ''' state.
    ''' </summary>
    Private Sub CheckBox48_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox48.MouseClick

        Try

            If CheckBox48.Checked = True Then

                CheckBox48.ForeColor = Color.Red


            Else
                CheckBox48.ForeColor = Color.Blue

            End If

        Catch ex As Exception
            CheckBox48.Checked = False

            CheckBox48.ForeColor = Color.Blue
        End Try

    End Sub
    ''' <summary>
    ''' One of three mutually exclusive boxes (60, 61, 62). A click paints this box red and clears
    ''' and blackens the other two. Its own Checked value is left to the normal click toggle.
    ''' </summary>
    Private Sub CheckBox60_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox60.MouseClick

        Try

            CheckBox60.ForeColor = Color.Red
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black

            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
            '----


        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox60.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    Private Sub CheckBox61_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox61.MouseClick

        Try

            CheckBox61.ForeColor = Color.Red
            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black

            CheckBox62.Checked = False
            CheckBox62.ForeColor = Color.Black
            '----


        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox61.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    Private Sub CheckBox62_MouseClick(sender As Object, e As MouseEventArgs) Handles CheckBox62.MouseClick

        Try

            CheckBox62.ForeColor = Color.Red
            CheckBox61.Checked = False
            CheckBox61.ForeColor = Color.Black

            CheckBox60.Checked = False
            CheckBox60.ForeColor = Color.Black

            '----
        Catch ex As Exception
            MessageBox.Show("Error !! CheckBox62.CheckedChanged " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Keeps the selected slot number for the KeyUp handler below. A cleared selection stores -1.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        HamlogQSL = ComboBox1.SelectedIndex
    End Sub
    ''' <summary>
    ''' Copies the typed text into the slot chosen by the last SelectedIndexChanged. For example,
    ''' with index 2 selected, typing "abc" sets HamlogQSL_2 to "abc". An index of -1 or above 4
    ''' matches no branch, so the text is not stored.
    ''' </summary>
    Private Sub ComboBox1_KeyUp(sender As Object, e As EventArgs) Handles ComboBox1.KeyUp

        Try
            If HamlogQSL = 0 Then
                HamlogQSL_0 = ComboBox1.Text
            End If

            If HamlogQSL = 1 Then
                HamlogQSL_1 = ComboBox1.Text
            End If

            If HamlogQSL = 2 Then
                HamlogQSL_2 = ComboBox1.Text
            End If
            If HamlogQSL = 3 Then
                HamlogQSL_3 = ComboBox1.Text
            End If
            If HamlogQSL = 4 Then
                HamlogQSL_4 = ComboBox1.Text
            End If

        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox1.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Records which of the five SMTP port slots is being edited, for ComboBox2_KeyUp.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        SmtpPortNo = ComboBox2.SelectedIndex
    End Sub
    ''' <summary>
    ''' Same slot pattern as ComboBox1_KeyUp: the edited text goes into SmtpPortNo_0 to SmtpPortNo_4
    ''' based on the stored index.
    ''' </summary>
    Private Sub ComboBox2_KeyUp(sender As Object, e As EventArgs) Handles ComboBox2.KeyUp

        Try
            If SmtpPortNo = 0 Then
                SmtpPortNo_0 = ComboBox2.Text
            End If

            If SmtpPortNo = 1 Then
                SmtpPortNo_1 = ComboBox2.Text
            End If

            If SmtpPortNo = 2 Then
                SmtpPortNo_2 = ComboBox2.Text
            End If
            If SmtpPortNo = 3 Then
                SmtpPortNo_3 = ComboBox2.Text
            End If
            If SmtpPortNo = 4 Then
                SmtpPortNo_4 = ComboBox2.Text
            End If

        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox2.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' A new selection only restarts Timer4 at 500 ms. Any later effect comes from the timer's
    ''' handler.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Timer4.Interval = 500
        Timer4.Enabled = True
    End Sub
    ''' <summary>
    ''' Records the POP3 port slot index that ComboBox9_KeyUp uses.
    ''' </summary>
    Private Sub ComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox9.SelectedIndexChanged
        Pop3PortNo = ComboBox9.SelectedIndex
    End Sub
    ''' <summary>
    ''' Stores the typed text into Pop3PortNo_0 to Pop3PortNo_4 by the stored index. Indexes outside
    ''' 0 to 4 store nothing.
    ''' </summary>
    Private Sub ComboBox9_KeyUp(sender As Object, e As EventArgs) Handles ComboBox9.KeyUp

        Try
            If Pop3PortNo = 0 Then
                Pop3PortNo_0 = ComboBox9.Text
            End If

            If Pop3PortNo = 1 Then
                Pop3PortNo_1 = ComboBox9.Text
            End If

            If Pop3PortNo = 2 Then
                Pop3PortNo_2 = ComboBox9.Text
            End If
            If Pop3PortNo = 3 Then
                Pop3PortNo_3 = ComboBox9.Text
            End If

            If Pop3PortNo = 4 Then
                Pop3PortNo_4 = ComboBox9.Text
            End If

        Catch ex As Exception
            MessageBox.Show("Error !! ComboBox9.KeyUp " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the number into TextBox123 and then repaints PictureBox1.
    ''' </summary>
    Private Sub NumericUpDown11_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown11.ValueChanged

        Try

            ' The Decimal value is turned into text implicitly, so 12.5 shows as "12.5".
            TextBox123.Text = NumericUpDown11.Value

            ' Thread.Sleep blocks the calling thread for THW_Get_CALL milliseconds before the
            ' repaint is requested.
            Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error !! NumericUpDown11.ValueChanged " & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Each value change reapplies the allowed range of 0 to 999 in steps of 1.
    ''' </summary>
    Private Sub NumericUpDown15_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown15.ValueChanged
        Try
            NumericUpDown15.Maximum = 999
            NumericUpDown15.Minimum = 0
            NumericUpDown15.Increment = 1

        Catch ex As Exception
            MessageBox.Show("Error !! NumericUpDown15.ValueChanged " & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Process.Start hands the web address to the xdg-open helper, which opens it with the
        ' desktop's default handler.
        Try
            'ブラウザとかメーラー、ファイルなど関連付けが可能
            System.Diagnostics.Process.Start("xdg-open", "https://www.jarl.com/Page/Email/EmailSearch.aspx")

            '訪問したリンクの色を変える
            LinkLabel1.LinkVisited = True

        Catch ex As Exception
            ' The link is marked visited only when the start call did not throw, because an
            ' exception skips straight to this message.
            MessageBox.Show("Error:LinkLabel1.LinkClicked" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Same pattern as LinkLabel1: it opens a fixed web address through the desktop handler and
    ''' marks the link visited on success.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Try
            'ブラウザとかメーラー、ファイルなど関連付けが可能
            System.Diagnostics.Process.Start("xdg-open", "http://www.qrz.com/")

            '訪問したリンクの色を変える
            LinkLabel2.LinkVisited = True

        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel2.LinkClicked" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Opens the station web page through the desktop handler. The link is marked visited only on
    ''' success.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        Try
            'ブラウザとかメーラー、ファイルなど関連付けが可能
            System.Diagnostics.Process.Start("xdg-open", "http://www.ham-station.example")

            '訪問したリンクの色を変える
            LinkLabel3.LinkVisited = True

        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel3.LinkClicked" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Passes a mailto address to the desktop handler, which opens a new message in the default
    ''' mail program.
    ''' </summary>
    Private Sub LinkLabel4_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked

        Try
            Process.Start("xdg-open", "mailto:operator@ham-station.example")
            LinkLabel4.LinkVisited = True
        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel4.LinkClicked" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a fixed page on the station site. The visited flag is set only if the start call
    ''' succeeds.
    ''' </summary>
    Private Sub LinkLabel5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked

        Try
            'ブラウザとかメーラー、ファイルなど関連付けが可能
            System.Diagnostics.Process.Start("xdg-open", "http://www.ham-station.example/New0928_1010p.html")

            '訪問したリンクの色を変える
            LinkLabel5.LinkVisited = True

        Catch ex As Exception
            MessageBox.Show("Error: LinkLabel5.LinkClicked" & ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Returns one raw text line per entry of the remote directory, in whatever format the server
    ''' sends. The lines are not parsed.
    ''' </summary>
    Friend Function GetFtpDirectoryList(ByVal dirUri As String) As String()

        Dim lines As List(Of String) = New List(Of String)()

        Try
            Dim request As FtpWebRequest = CType(WebRequest.Create(dirUri), FtpWebRequest)

            ' When ftpCredential is Nothing, the request is sent with FtpWebRequest's default
            ' credentials.
            If Not ftpCredential Is Nothing Then

                request.Credentials = ftpCredential

            End If

            ' ListDirectoryDetails asks for full entries, not just names, and passive mode makes
            ' the client open the data connection.
            request.Method = WebRequestMethods.Ftp.ListDirectoryDetails

            request.UsePassive = True
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)

                Using reader As StreamReader = New StreamReader(response.GetResponseStream())
                    Dim line As String

                    ' ReadLine returns Nothing at the end of the stream, which ends the loop.
                    ' Empty lines are still added.
                    While True
                        line = reader.ReadLine()

                        If line Is Nothing Then
                            Exit While
                        End If

                        lines.Add(line)
                    End While
                End Using
            End Using
        Catch ex As Exception
            'NOP
        End Try

        ' Errors are swallowed, so this returns only the lines read before a failure. A failed
        ' connection gives an empty array, and a failure after three lines gives three entries.
        ' Callers cannot tell an empty directory from an error.
        Return lines.ToArray()

    End Function

    ''' <summary>
    ''' Copies the local file at upfilePath to fileUri over FTP. Any exception is discarded, so the
    ''' caller gets no sign of whether the upload worked.
    ''' </summary>
    Private Sub UploadFtpFile(ByVal upfilePath As String, ByVal fileUri As String)

        Try

            Dim request As FtpWebRequest = CType(WebRequest.Create(fileUri), FtpWebRequest)

            If Not ftpCredential Is Nothing Then

                request.Credentials = ftpCredential

            End If

            request.Method = WebRequestMethods.Ftp.UploadFile

            ' The request stream must be written and closed before GetResponse below, because
            ' closing it ends the upload.
            Using requestStream As Stream = request.GetRequestStream()
            Using fileStream As FileStream = New FileStream(upfilePath, FileMode.Open, FileAccess.Read)
            ' The file is copied in chunks of 1024 bytes. For a 2500-byte file, the loop writes
            ' 1024, 1024 and then 452 bytes, and the next Read returns 0.
            Dim buffer() As Byte = New Byte(1023) {}
            Dim readSize As Integer

            While True
                readSize = fileStream.Read(buffer, 0, buffer.Length)

                If readSize = 0 Then
                    Exit While
                End If

                ' Only readSize bytes are written, so the last partial chunk does not send stale
                ' bytes left in the buffer.
                requestStream.Write(buffer, 0, readSize)
            End While

            fileStream.Close()
            requestStream.Close()
            End Using
            End Using

            ' GetResponse finishes the exchange and takes the server's reply, and the empty Using
            ' body just disposes it. Any error the server reports is thrown here and swallowed by
            ' the catch.
            Using response As FtpWebResponse = CType(request.GetResponse(), FtpWebResponse)
            End Using
        Catch ex As Exception

            'NOP

        End Try

    End Sub

  
End Class
