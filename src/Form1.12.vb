' Restores a saved card layout on Form1 in two stages. QSLp_LOAD_A builds five bitmap paths from
' the base name of QSLpLoadAD, shows the bitmaps in PictureBox1, 2, 3, 40 and 42, and copies them
' over fixed working files beside the executable. Display and copy each sit in their own Try, so a
' failure in one does not stop the other. It then calls QSLp_LOAD_ini_SET, which reparents the
' overlay controls into PictureBox1 and reconciles paired checkboxes so that at least one of each
' pair is checked. That method also sets the visibility, enabled state, text and colour of many
' controls from checkbox states, TabControl4's selected tab and WakuABC, and runs its layout calls
' and Me.Refresh only after all of that is settled.
Imports System.IO
Imports System.Drawing.Drawing2D


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads a saved card layout: reads its settings, shows its five bitmaps, copies them to fixed
    ''' working files, then applies the saved control states. The old image of PictureBox1 is
    ''' disposed only once the new card bitmap is open, so a missing one leaves the card drawable.
    ''' </summary>
    Private Sub QSLp_LOAD_A()

        ' These two ini loaders run before anything else here, so QSLpLoadAD and every checkbox or
        ' value read later in this method and in QSLp_LOAD_ini_SET is taken as it stands after
        ' them.
        LOAD_ini_File()
        QSLp_LOAD_ini()

        Try

            ' The base name drops folder and extension and is the key for all five bitmaps; for
            ' example, QSLpLoadAD = "C:\x\Card7.ini" gives NametxtQ = "Card7" and NametxtA =
            ' "Card7.ini", so the first path becomes MyPath_exe & "\QSLp\Card7M.bmp".
            Dim NametxtQ As String = System.IO.Path.GetFileNameWithoutExtension(QSLpLoadAD)
            Dim NametxtA As String = System.IO.Path.GetFileName(QSLpLoadAD)
            ' The title shows the file name with its extension (NametxtA), while the bitmap paths
            ' use the name without it (NametxtQ).
            Me.Text = "0928-1010p                    QSLpFile =  " & NametxtA

            ' FileMode.Open throws if the file does not exist, and the jump to the catch skips
            ' every later bitmap in this block. For example, if Card7T.bmp is missing, PictureBox1
            ' gets the new M image while PictureBox2, 3, 40 and 42 keep whatever they showed
            ' before.
            Dim MyFileStream1 As New FileStream(MyPath_exe & "\QSLp\" & NametxtQ & "M.bmp", FileMode.Open)
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Image.FromStream(MyFileStream1)
            MyFileStream1.Close()

            ' The four remaining bitmaps follow the same open, load, close pattern with the
            ' suffixes T, H, D40 and D42, each going to its own PictureBox.
            Dim MyFileStream2 As New FileStream(MyPath_exe & "\QSLp\" & NametxtQ & "T.bmp", FileMode.Open)
            PictureBox2.Image = Image.FromStream(MyFileStream2)
            MyFileStream2.Close()

            Dim MyFileStream3 As New FileStream(MyPath_exe & "\QSLp\" & NametxtQ & "H.bmp", FileMode.Open)
            PictureBox3.Image = Image.FromStream(MyFileStream3)
            MyFileStream3.Close()

            Dim MyFileStream40 As New FileStream(MyPath_exe & "\QSLp\" & NametxtQ & "D40.bmp", FileMode.Open)
            PictureBox40.Image = Image.FromStream(MyFileStream40)
            MyFileStream40.Close()

            Dim MyFileStream42 As New FileStream(MyPath_exe & "\QSLp\" & NametxtQ & "D42.bmp", FileMode.Open)
            PictureBox42.Image = Image.FromStream(MyFileStream42)
            MyFileStream42.Close()

        Catch myE As Exception

            ' The message says which block failed (No1, display) and carries the exception text;
            ' execution then continues with the copy block below.
            MessageBox.Show("QSL_LOAD_A   No1              Error !!           " & vbCrLf & "Error:" & myE.Message)

        End Try

        ' The copy runs whether or not the display block succeeded. NametxtQ is derived again
        ' because the variable declared in the first Try is scoped to that block.
        Try

            Dim NametxtQ As String = System.IO.Path.GetFileNameWithoutExtension(QSLpLoadAD)

            ' Each copy overwrites a fixed file in the executable's folder (overwrite = True), so
            ' after a load those working files hold the chosen card's bitmaps; for "Card7",
            ' Card7M.bmp becomes 1010pM.bmp. A failed copy stops the remaining ones, leaving the
            ' later working files as they were.
            System.IO.File.Copy(MyPath_exe & "\QSLp\" & NametxtQ & "M.bmp", MyPath_exe & "\1010pM.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\QSLp\" & NametxtQ & "T.bmp", MyPath_exe & "\1010pT.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\QSLp\" & NametxtQ & "H.bmp", MyPath_exe & "\1010pH.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\QSLp\" & NametxtQ & "D40.bmp", MyPath_exe & "\1010pD40.bmp", True)
            System.IO.File.Copy(MyPath_exe & "\QSLp\" & NametxtQ & "D42.bmp", MyPath_exe & "\1010pD42.bmp", True)

        Catch myE As Exception

            MessageBox.Show("QSL_LOAD_A      No2            Error ! !         " & vbCrLf & "Error:" & myE.Message)

        End Try

        ' Control states are applied only after both file blocks, so it also runs when the bitmaps
        ' failed to load or copy; the text colour step follows it.
        QSLp_LOAD_ini_SET()

        QSLp_LOAD_FreeRigQthTXT_TxtColor()

    End Sub


    ''' <summary>
    ''' Applies the loaded settings to the form: reparents overlay controls, reconciles paired
    ''' checkboxes, sets visibility, enabled state, text and colour from each checkbox, maps WakuABC
    ''' to ComboBox3, then calls the per-picture, scroll, orientation and location routines and
    ''' refreshes. Most sections read checkbox states, so it must run after those states are loaded.
    ''' </summary>
    Private Sub QSLp_LOAD_ini_SET()

        Try

            ' Adding these controls to PictureBox1.Controls makes PictureBox1 their parent, so
            ' they draw over the card image and their Location is measured from its top-left
            ' corner. A control has one parent, so adding moves it out of its previous container.
            ' All adds share one Try, so an exception stops the rest.
            PictureBox1.Controls.Add(PictureBox2)
            PictureBox1.Controls.Add(PictureBox3)
            PictureBox1.Controls.Add(PictureBox4)
            PictureBox1.Controls.Add(PictureBox5)
            PictureBox1.Controls.Add(PictureBox6)

            PictureBox1.Controls.Add(PictureBox10)
            PictureBox1.Controls.Add(PictureBox11)
            PictureBox1.Controls.Add(PictureBox12)
            PictureBox1.Controls.Add(PictureBox13)
            PictureBox1.Controls.Add(PictureBox14)
            PictureBox1.Controls.Add(PictureBox15)
            PictureBox1.Controls.Add(PictureBox16)
            PictureBox1.Controls.Add(PictureBox17)

            PictureBox1.Controls.Add(PictureBox20)
            PictureBox1.Controls.Add(PictureBox21)
            PictureBox1.Controls.Add(PictureBox22)
            PictureBox1.Controls.Add(PictureBox23)
            PictureBox1.Controls.Add(PictureBox24)
            PictureBox1.Controls.Add(PictureBox25)

            PictureBox1.Controls.Add(PictureBox26)
            PictureBox1.Controls.Add(PictureBox27)
            PictureBox1.Controls.Add(PictureBox28)
            PictureBox1.Controls.Add(PictureBox29)

            PictureBox1.Controls.Add(PictureBox30)
            PictureBox1.Controls.Add(PictureBox31)
            PictureBox1.Controls.Add(PictureBox32)
            PictureBox1.Controls.Add(PictureBox33)
            PictureBox1.Controls.Add(PictureBox34)
            PictureBox1.Controls.Add(PictureBox35)

            PictureBox1.Controls.Add(PictureBox36)
            PictureBox1.Controls.Add(PictureBox37)
            PictureBox1.Controls.Add(PictureBox38)

            PictureBox1.Controls.Add(PictureBox47)
            PictureBox1.Controls.Add(PictureBox48)
            PictureBox1.Controls.Add(PictureBox49)
            PictureBox1.Controls.Add(PictureBox50)
            PictureBox1.Controls.Add(PictureBox51)
            PictureBox1.Controls.Add(PictureBox52)
            PictureBox1.Controls.Add(PictureBox53)

            PictureBox1.Controls.Add(PictureBox40)
            PictureBox1.Controls.Add(PictureBox42)

            PictureBox1.Controls.Add(PictureBox61)
            PictureBox1.Controls.Add(PictureBox62)
            PictureBox1.Controls.Add(PictureBox63)
            PictureBox1.Controls.Add(PictureBox64)
            PictureBox1.Controls.Add(PictureBox65)
            PictureBox1.Controls.Add(PictureBox66)
            PictureBox1.Controls.Add(Label45)

        Catch myE As Exception

            MessageBox.Show(" Error !!   QSLp_LOAD_ini_SET()      " & vbCrLf & "Error:" & myE.Message)

        End Try

        Try

            ' If neither checkbox of the 13/14 pair is checked, 13 is forced on and coloured red;
            ' if 14 is already checked, this block leaves both checkboxes and their colours
            ' unchanged.
            If CheckBox13.Checked = False Then

                If CheckBox14.Checked = False Then

                    CheckBox13.Checked = True
                    CheckBox13.ForeColor = Color.Red
                    CheckBox14.ForeColor = Color.Black

                End If

            End If

        Catch
            ' If reading or setting the pair throws, the same default as above is applied: 13 on
            ' and red, 14 black.
            CheckBox13.Checked = True
            CheckBox13.ForeColor = Color.Red
            CheckBox14.ForeColor = Color.Black

        End Try

        Try

            ' If neither 28 nor 29 is checked, 28 becomes the default; the block below then makes
            ' the pair exclusive.
            If CheckBox28.Checked = False Then

                If CheckBox29.Checked = False Then

                    CheckBox28.Checked = True

                End If

            End If

        Catch
            CheckBox28.Checked = True

        End Try

        ' After this block exactly one of 28 and 29 is checked, and Button54 shows the matching
        ' extension and colour. If both were checked, 28 wins and 29 is cleared; if only 29 was
        ' checked, the Else re-checks it and clears 28.
        If CheckBox28.Checked = True Then

            CheckBox29.Checked = False

            Button54.Text = "_QSL.jpg"
            Button54.BackColor = Color.GreenYellow

        Else

            CheckBox29.Checked = True
            CheckBox28.Checked = False

            Button54.Text = "_QSL.bmp"
            Button54.BackColor = Color.Violet

        End If

        ' CheckBox17 switches between two groups: when ON, ComboBox3, Button42, Button43, Button64
        ' and TextBox162 are enabled and GroupBox24 is disabled; when OFF, it is the reverse.
        ' Invalidate queues a repaint of the card in both cases.
        If CheckBox17.Checked = True Then
            CheckBox17.Text = "ON"
            CheckBox17.ForeColor = Color.Red
            ComboBox3.Enabled = True
            Button42.Enabled = True
            Button43.Enabled = True
            Button64.Enabled = True
            TextBox162.Enabled = True
            GroupBox24.Enabled = False
            PictureBox1.Invalidate()
        Else
            CheckBox17.Text = "OFF"
            CheckBox17.ForeColor = Color.Black
            ComboBox3.Enabled = False
            Button42.Enabled = False
            Button43.Enabled = False
            Button64.Enabled = False
            TextBox162.Enabled = False
            GroupBox24.Enabled = True
            PictureBox1.Invalidate()
        End If

        ' These three toggles share one pattern: the checkbox text reads ON or OFF, it turns red
        ' when on and black when off, and a single overlay picture follows the state.
        If Conf_CheckBox1.Checked = True Then
            Conf_CheckBox1.Text = "ON"
            Conf_CheckBox1.ForeColor = Color.Red
            PictureBox4.Visible = True
        Else
            Conf_CheckBox1.Text = "OFF"
            Conf_CheckBox1.ForeColor = Color.Black
            PictureBox4.Visible = False
        End If

        If Ur_CheckBox1.Checked = True Then
            Ur_CheckBox1.Text = "ON"
            Ur_CheckBox1.ForeColor = Color.Red
            PictureBox6.Visible = True
        Else
            Ur_CheckBox1.Text = "OFF"
            Ur_CheckBox1.ForeColor = Color.Black
            PictureBox6.Visible = False
        End If

        If F1_CheckBox1.Checked = True Then
            F1_CheckBox1.Text = "ON"
            F1_CheckBox1.ForeColor = Color.Red
            PictureBox38.Visible = True
        Else
            F1_CheckBox1.Text = "OFF"
            F1_CheckBox1.ForeColor = Color.Black
            PictureBox38.Visible = False
        End If

        ' The Rig state is mirrored into CheckBox2 and shows or hides the two Rig overlay
        ' pictures.
        If Rig_CheckBox1.Checked = True Then
            CheckBox2.Checked = True
            PictureBox26.Visible = True
            PictureBox27.Visible = True

            ' The selected tab of TabControl4 picks which one of TextBoxRig1A to TextBoxRig10A is
            ' visible; tab index n shows TextBoxRig(n+1)A and hides the other nine. For example,
            ' index 3 shows TextBoxRig4A. An index outside 0 to 9, such as -1 with no tab
            ' selected, matches no branch and leaves all ten as they were.
            If TabControl4.SelectedIndex = 0 Then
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
            If TabControl4.SelectedIndex = 1 Then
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
            If TabControl4.SelectedIndex = 2 Then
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
            If TabControl4.SelectedIndex = 3 Then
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
            If TabControl4.SelectedIndex = 4 Then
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
            If TabControl4.SelectedIndex = 5 Then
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
            If TabControl4.SelectedIndex = 6 Then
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
            If TabControl4.SelectedIndex = 7 Then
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
            If TabControl4.SelectedIndex = 8 Then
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
            If TabControl4.SelectedIndex = 9 Then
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
            ' With Rig off, all ten TextBoxRigNA boxes are hidden whatever tab is selected.
            CheckBox2.Checked = False
            PictureBox26.Visible = False
            PictureBox27.Visible = False
            TextBoxRig1A.Visible = False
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

        If Rig_CheckBox3.Checked = True Then
            Rig_CheckBox3.ForeColor = Color.Red
        Else
            Rig_CheckBox3.ForeColor = Color.Black
        End If

        ' The Qth state is mirrored into CheckBox3 and drives its two overlay pictures, like the
        ' Rig pair above but without per-tab text boxes.
        If Qth_CheckBox1.Checked = True Then
            CheckBox3.Checked = True
            PictureBox28.Visible = True
            PictureBox29.Visible = True
        Else
            CheckBox3.Checked = False
            PictureBox28.Visible = False
            PictureBox29.Visible = False
        End If

        If Rem_CheckBox1.Checked = True Then
            Rem_CheckBox1.Text = "ON"
            Rem_CheckBox1.ForeColor = Color.Red
            PictureBox24.Visible = True
            PictureBox25.Visible = True
        Else
            Rem_CheckBox1.Text = "OFF"
            Rem_CheckBox1.ForeColor = Color.Black
            PictureBox24.Visible = False
            PictureBox25.Visible = False
        End If

        ' For P2, P3, Obi1 and Obi2, one checkbox controls both the picture and the NumericUpDown
        ' beside it, so the numeric control is hidden whenever its picture is.
        If P2_CheckBox1.Checked = True Then
            P2_NumericUpDown1.Visible = True
            PictureBox2.Visible = True
        Else
            PictureBox2.Visible = False
            P2_NumericUpDown1.Visible = False
        End If

        If P3_CheckBox1.Checked = True Then
            P3_NumericUpDown1.Visible = True
            PictureBox3.Visible = True
        Else
            PictureBox3.Visible = False
            P3_NumericUpDown1.Visible = False
        End If

        If Obi1_CheckBox1.Checked = True Then
            Obi1_NumericUpDown1.Visible = True
            PictureBox40.Visible = True
        Else
            Obi1_NumericUpDown1.Visible = False
            PictureBox40.Visible = False
        End If

        If Obi2_CheckBox1.Checked = True Then
            Obi2_NumericUpDown1.Visible = True
            PictureBox42.Visible = True
        Else
            Obi2_NumericUpDown1.Visible = False
            PictureBox42.Visible = False
        End If

        ' These three checkboxes show the on state only through colour (red or black) and their
        ' overlay pictures; unlike the toggles above, their text is not changed.
        If Qsl_CheckBox1.Checked = True Then
            Qsl_CheckBox1.ForeColor = Color.Red
            PictureBox30.Visible = True
            PictureBox31.Visible = True
        Else
            Qsl_CheckBox1.ForeColor = Color.Black
            PictureBox30.Visible = False
            PictureBox31.Visible = False
        End If

        If Jcc_CheckBox1.Checked = True Then
            Jcc_CheckBox1.ForeColor = Color.Red
            PictureBox34.Visible = True
            PictureBox35.Visible = True
        Else
            Jcc_CheckBox1.ForeColor = Color.Black
            PictureBox34.Visible = False
            PictureBox35.Visible = False
        End If

        If GL_CheckBox1.Checked = True Then
            GL_CheckBox1.ForeColor = Color.Red
            PictureBox37.Visible = True
        Else
            GL_CheckBox1.ForeColor = Color.Black
            PictureBox37.Visible = False
        End If

        ' For each group, its CheckBox2 chooses which pair of numeric controls and which button
        ' are visible: checked shows NumericUpDown3 and 4 with the second button, unchecked shows
        ' NumericUpDown1 and 2 with the first. The catch below is empty, so an exception silently
        ' skips every later group in this block.
        Try

            If My_CheckBox2.Checked = True Then
                My_NumericUpDown3.Visible = True
                My_NumericUpDown4.Visible = True
                My_NumericUpDown1.Visible = False
                My_NumericUpDown2.Visible = False
                My_Button3.Visible = True
                My_Button2.Visible = False
            Else
                My_NumericUpDown1.Visible = True
                My_NumericUpDown2.Visible = True
                My_NumericUpDown3.Visible = False
                My_NumericUpDown4.Visible = False
                My_Button2.Visible = True
                My_Button3.Visible = False
            End If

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

            ' Unlike the TextBoxRigNA boxes above, this only shows the box for the selected tab
            ' (index n shows TextBoxRig(n+1)) and never hides the others, so boxes that are
            ' already visible stay visible.
            If TabControl4.SelectedIndex = 0 Then
                TextBoxRig1.Visible = True
            End If
            If TabControl4.SelectedIndex = 1 Then
                TextBoxRig2.Visible = True
            End If
            If TabControl4.SelectedIndex = 2 Then
                TextBoxRig3.Visible = True
            End If
            If TabControl4.SelectedIndex = 3 Then
                TextBoxRig4.Visible = True
            End If
            If TabControl4.SelectedIndex = 4 Then
                TextBoxRig5.Visible = True
            End If
            If TabControl4.SelectedIndex = 5 Then
                TextBoxRig6.Visible = True
            End If
            If TabControl4.SelectedIndex = 6 Then
                TextBoxRig7.Visible = True
            End If
            If TabControl4.SelectedIndex = 7 Then
                TextBoxRig8.Visible = True
            End If
            If TabControl4.SelectedIndex = 8 Then
                TextBoxRig9.Visible = True
            End If
            If TabControl4.SelectedIndex = 9 Then
                TextBoxRig10.Visible = True
            End If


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

            If Conf_CheckBox2.Checked = True Then
                Conf_NumericUpDown3.Visible = True
                Conf_NumericUpDown4.Visible = True
                Conf_NumericUpDown1.Visible = False
                Conf_NumericUpDown2.Visible = False
                Button52.Visible = True
                Button16.Visible = False
            Else
                Conf_NumericUpDown1.Visible = True
                Conf_NumericUpDown2.Visible = True
                Conf_NumericUpDown3.Visible = False
                Conf_NumericUpDown4.Visible = False
                Button16.Visible = True
                Button52.Visible = False
            End If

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

            If Rem_CheckBox2.Checked = True Then
                Rem_NumericUpDown3.Visible = True
                Rem_NumericUpDown4.Visible = True
                Rem_NumericUpDown1.Visible = False
                Rem_NumericUpDown2.Visible = False
                Button71.Visible = True
                Button55.Visible = False
            Else
                Rem_NumericUpDown1.Visible = True
                Rem_NumericUpDown2.Visible = True
                Rem_NumericUpDown3.Visible = False
                Rem_NumericUpDown4.Visible = False
                Button55.Visible = True
                Button71.Visible = False
            End If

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

            If ALL_CheckBox2.Checked = True Then
                ALL_NumericUpDown3.Visible = True
                ALL_NumericUpDown4.Visible = True
                ALL_NumericUpDown1.Visible = False
                ALL_NumericUpDown2.Visible = False
                Button65.Visible = True
                Button26.Visible = False
            Else
                ALL_NumericUpDown1.Visible = True
                ALL_NumericUpDown2.Visible = True
                ALL_NumericUpDown3.Visible = False
                ALL_NumericUpDown4.Visible = False
                Button26.Visible = True
                Button65.Visible = False
            End If

        Catch

        End Try

        Try
            ' Convert.ToInt32 rounds a fractional Decimal to the nearest integer, with halves
            ' going to the even one. A Value outside the Int32 range makes it throw
            ' OverflowException, which lands in this block's catch with the No18 message and
            ' leaves NumericUpDown11 and TextBox123 untouched.
            QSLpNo = Convert.ToInt32(NumericUpDown11.Value) '(0～9999999999)

            ' Out-of-range numbers fall back to 1 rather than being clamped; for example, -5
            ' becomes 1, not 0.
            If QSLpNo < 0 Then
                QSLpNo = 1
            End If

            If QSLpNo > 9999999999 Then
                QSLpNo = 1
            End If

            ' The checked number is written back to the control and also shown as text in
            ' TextBox123, so both display the same value.
            NumericUpDown11.Value = QSLpNo
            TextBox123.Text = QSLpNo

        Catch myE As Exception

            MessageBox.Show("QSLp_LOAD_B_SET   No18                Error !!         " & vbCrLf & "Error:" & myE.Message)
        End Try

        Try

            ' Makes the 8/9 pair exclusive, with 8 winning: if 8 is checked, 9 is cleared;
            ' otherwise 9 is forced on. Label61 takes the same colour as CheckBox8.
            If CheckBox8.Checked = True Then
                Label61.ForeColor = Color.Red
                CheckBox8.ForeColor = Color.Red
                CheckBox9.Checked = False
                CheckBox9.ForeColor = Color.Black
            Else
                CheckBox9.Checked = True
                CheckBox9.ForeColor = Color.Red
                CheckBox8.Checked = False
                Label61.ForeColor = Color.Black
                CheckBox8.ForeColor = Color.Black
            End If

        Catch
            ' On an exception the pair falls back to 8 on and 9 off, the opposite of the
            ' non-exception default when 8 is unchecked.
            CheckBox8.Checked = True
            Label61.ForeColor = Color.Red
            CheckBox8.ForeColor = Color.Red
            CheckBox9.Checked = False
            CheckBox9.ForeColor = Color.Black
        End Try

        ' WakuABC is matched against six fixed strings, and each selects ComboBox3 index 0 to 5
        ' with matching text. Any other value, including an empty one, leaves ComboBox3 unchanged.
        ' These statements are outside any Try, so a ComboBox3 with fewer items than the index set
        ' here throws out of the method.
        If WakuABC = "Type_A" Then
            ComboBox3.SelectedIndex = 0
            ComboBox3.Text = "Type_A"
        End If

        If WakuABC = "Type_B" Then
            ComboBox3.SelectedIndex = 1
            ComboBox3.Text = "Type_B"
        End If

        If WakuABC = "Type_C" Then
            ComboBox3.SelectedIndex = 2
            ComboBox3.Text = "Type_C"
        End If

        If WakuABC = "Type_D" Then
            ComboBox3.SelectedIndex = 3
            ComboBox3.Text = "Type_D"
        End If

        If WakuABC = "Type_E" Then
            ComboBox3.SelectedIndex = 4
            ComboBox3.Text = "Type_E"
        End If

        If WakuABC = "Type_F" Then
            ComboBox3.SelectedIndex = 5
            ComboBox3.Text = "Type_F"
        End If


        ' Each of the four picture checkboxes chooses between its LabelPic_ routine and its
        ' LabelPicX_ routine. All four share one Try, so an exception in one skips the ones after
        ' it.
        Try
            If P2_CheckBox1.Checked = True Then
                LabelPic_2()
            Else
                LabelPicX_2()
            End If
            If P3_CheckBox1.Checked = True Then
                LabelPic_3()
            Else
                LabelPicX_3()
            End If
            If Obi1_CheckBox1.Checked = True Then
                LabelPic_40()
            Else
                LabelPicX_40()
            End If
            If Obi2_CheckBox1.Checked = True Then
                LabelPic_42()
            Else
                LabelPicX_42()
            End If

        Catch myE As Exception
            MessageBox.Show("P2 / P3 / Obi1 / Obi2 / QRA / QTH     SET             Error !!         " & vbCrLf & "Error:" & myE.Message)
        End Try

        ' The scroll routines run only for the Obi pictures that are enabled, and only after the
        ' LabelPic calls above have run.
        If Obi1_CheckBox1.Checked = True Then
            Pic40T1_Scroll()
        End If

        If Obi2_CheckBox1.Checked = True Then
            Pic42T2_Scroll()
        End If


        ' The orientation routine runs after every visibility and state change above, so it sees
        ' the final settings before the location step that follows.
        QSLp_Tate_Yoko_SET()

        ' Places the controls from the loaded values before the repaint below reads them back.
        QSLp_LOAD_Location_SET()

        ' Refresh repaints the form and its child controls immediately rather than waiting for the
        ' queued Invalidate calls above, so the card appears with the final positions.
        Me.Refresh()


    End Sub


End Class 'Form1
