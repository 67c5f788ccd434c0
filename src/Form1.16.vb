' Saves the QSL picture shown on the form as JPEG or BMP files in a QSLpSave folder beside the
' executable. It also stores and reloads one e-mail address per callsign in an Email_AD folder,
' and swaps "=" with "≒" in a set of text fields and back again. Other handlers launch the
' external program named in TextBox25 unless its process already runs, clear or rebuild the QSLp
' and QSLpSave folders, and run the open and save dialogs for design files. Form fields carry
' shared state: QSLpSaveAD is set to the QSLpSave folder by the two picture-save routines but to a
' chosen file path by SaveDialog, so each routine sets it before use. Email_AD_Save and
' EmailAD_QSLpIN work as a pair over the same file and the same TextBox115 "ON"/"OFF" flag.
Imports System.IO
Imports TKMP.Win32
Imports System.Text
Imports System.Threading
Imports TKMP
Imports TKMP.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes PictureBox1's image under up to three names: the TextBox214 and dated TextBox216
    ''' names when Button50 is white, and the TextBox14 name when Button51 is white. CheckBox28
    ''' selects JPEG and CheckBox29 selects BMP, and both may be on. E_QSLp_Name and F_QSLp_Name
    ''' keep the last name written, so with both formats chosen they end in ".bmp".
    ''' </summary>
    Private Sub QSLp_SAVE_SET()
        '10.QSLp.SAVE SET QSLpSave Directory----------------------------------------------------------
        ProgressBar1.Value = 8
        ProgressBar1.Refresh()
        Thread.Sleep(THW_Get_CALL)

        Try


            Dim ret As Boolean


            ' The folder is created first so the Image.Save calls below do not fail on a missing
            ' directory.
            ret = Directory.Exists(MyPath_exe & "\QSLpSave")
            If ret = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If
            ' The trailing separator lets file names be appended directly to QSLpSaveAD.
            QSLpSaveAD = MyPath_exe & "\QSLpSave\"
            ' Example: "CALL" in TextBox29 and "0123" in TextBox17 give "CALL-0123_QSLp" here,
            ' "0123_QSLp" in TextBox214, and "CALL_" followed by TimYMD and "_QSLp" in TextBox216.
            TextBox14.Text = TextBox29.Text & "-" & TextBox17.Text & "_QSLp"
            '-------------------------------------------------------------------------------------------------
            TextBox214.Text = TextBox17.Text & "_QSLp"
            TextBox216.Text = TextBox29.Text & "_" & TimYMD & "_QSLp"

            If Button50.BackColor = Color.White Then
                If CheckBox28.Checked = True Then
                    ' Backslashes are turned into forward slashes before each save, and the dated
                    ' copy and the undated copy get identical content.
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox216.Text & ".jpg").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".jpg").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    E_QSLp_Name = TextBox214.Text & ".jpg"
                End If
                If CheckBox29.Checked = True Then
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox216.Text & ".bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox214.Text & ".bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
                    E_QSLp_Name = TextBox214.Text & ".bmp"
                End If
            End If
            If Button51.BackColor = Color.White Then
                If CheckBox28.Checked = True Then
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox14.Text & ".jpg").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Jpeg)
                    F_QSLp_Name = TextBox14.Text & ".jpg"
                End If
                If CheckBox29.Checked = True Then
                    PictureBox1.Image.Save((QSLpSaveAD & TextBox14.Text & ".bmp").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Bmp)
                    F_QSLp_Name = TextBox14.Text & ".bmp"
                End If
            End If

            Refresh()
        Catch ex As System.Exception
            ' Any failure, such as PictureBox1 holding no image, ends the routine here, so the
            ' saves after the failing one are not made.
            MessageBox.Show("QSLp_SAVE_SET          Error ! !       " & vbCrLf & "Error:" & ex.Message)
        End Try
        '---------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Selects the TabControl4 page whose TextBoxRigNA text contains the value in TextBox10,
    ''' comparing only the first three characters when that value has a dot. The ten checks run in
    ''' order and each match overwrites the index, so the last match wins: if Rig2 and Rig5 both
    ''' match, page 4 is selected. With no match, the current page stays selected.
    ''' </summary>
    Private Sub MusenSetubiTAB()

        Try

            Dim Text1, Text2, Ref_Text, Rig_Text As String
            Dim Text1_contains, Text2_contains, Rig1_contains, Rig2_contains, Rig3_contains, Rig4_contains, Rig5_contains, Rig6_contains, Rig7_contains, Rig8_contains, Rig9_contains, Rig10_contains As Boolean

            Text1 = TextBox10.Text

            ' Example: "7.100" gives Ref_Text "7.1". A dotted value shorter than three characters,
            ' such as "7.", makes Substring throw, and the catch shows the error box instead.
            If Text1.Contains(".") Then
                Text2 = TextBox10.Text
                Ref_Text = Text2.Substring(0, 3)

                Rig1_contains = TextBoxRig1A.Text.Contains(Ref_Text)
                Rig2_contains = TextBoxRig2A.Text.Contains(Ref_Text)
                Rig3_contains = TextBoxRig3A.Text.Contains(Ref_Text)
                Rig4_contains = TextBoxRig4A.Text.Contains(Ref_Text)
                Rig5_contains = TextBoxRig5A.Text.Contains(Ref_Text)
                Rig6_contains = TextBoxRig6A.Text.Contains(Ref_Text)
                Rig7_contains = TextBoxRig7A.Text.Contains(Ref_Text)
                Rig8_contains = TextBoxRig8A.Text.Contains(Ref_Text)
                Rig9_contains = TextBoxRig9A.Text.Contains(Ref_Text)
                Rig10_contains = TextBoxRig10A.Text.Contains(Ref_Text)

                If Rig1_contains = True Then
                    TabControl4.SelectedIndex = 0
                End If
                If Rig2_contains = True Then
                    TabControl4.SelectedIndex = 1
                End If
                If Rig3_contains = True Then
                    TabControl4.SelectedIndex = 2
                End If
                If Rig4_contains = True Then
                    TabControl4.SelectedIndex = 3
                End If
                If Rig5_contains = True Then
                    TabControl4.SelectedIndex = 4
                End If
                If Rig6_contains = True Then
                    TabControl4.SelectedIndex = 5
                End If
                If Rig7_contains = True Then
                    TabControl4.SelectedIndex = 6
                End If
                If Rig8_contains = True Then
                    TabControl4.SelectedIndex = 7
                End If
                If Rig9_contains = True Then
                    TabControl4.SelectedIndex = 8
                End If
                If Rig10_contains = True Then
                    TabControl4.SelectedIndex = 9
                End If

            Else
                ' An empty TextBox10 is contained in every string, so all ten tests are true and
                ' page 9 ends up selected.
                Text1 = TextBox10.Text
                Rig1_contains = TextBoxRig1A.Text.Contains(Text1)
                Rig2_contains = TextBoxRig2A.Text.Contains(Text1)
                Rig3_contains = TextBoxRig3A.Text.Contains(Text1)
                Rig4_contains = TextBoxRig4A.Text.Contains(Text1)
                Rig5_contains = TextBoxRig5A.Text.Contains(Text1)
                Rig6_contains = TextBoxRig6A.Text.Contains(Text1)
                Rig7_contains = TextBoxRig7A.Text.Contains(Text1)
                Rig8_contains = TextBoxRig8A.Text.Contains(Text1)
                Rig9_contains = TextBoxRig9A.Text.Contains(Text1)
                Rig10_contains = TextBoxRig10A.Text.Contains(Text1)

                If Rig1_contains = True Then
                    TabControl4.SelectedIndex = 0
                End If
                If Rig2_contains = True Then
                    TabControl4.SelectedIndex = 1
                End If
                If Rig3_contains = True Then
                    TabControl4.SelectedIndex = 2
                End If
                If Rig4_contains = True Then
                    TabControl4.SelectedIndex = 3
                End If
                If Rig5_contains = True Then
                    TabControl4.SelectedIndex = 4
                End If
                If Rig6_contains = True Then
                    TabControl4.SelectedIndex = 5
                End If
                If Rig7_contains = True Then
                    TabControl4.SelectedIndex = 6
                End If
                If Rig8_contains = True Then
                    TabControl4.SelectedIndex = 7
                End If
                If Rig9_contains = True Then
                    TabControl4.SelectedIndex = 8
                End If
                If Rig10_contains = True Then
                    TabControl4.SelectedIndex = 9
                End If

            End If

        Catch ex As System.Exception
            MessageBox.Show("MusenSetubi_TAB                 Error !!       " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same folder set-up as QSLp_SAVE_SET, then writes a single JPEG of PictureBox46
    ''' named after the text in MyT_TextBox1.
    ''' </summary>
    Private Sub HybridQSLp_SAVE_SET()
        '10.Hybrid_QSLp.SAVE SET QSLpSave Directory--------------------------------------------------------
        Try
            Dim ret0 As Boolean

            ret0 = Directory.Exists(MyPath_exe & "\QSLpSave")
            If ret0 = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If
            QSLpSaveAD = MyPath_exe & "\QSLpSave\"
            PictureBox46.Image.Save((QSLpSaveAD & MyT_TextBox1.Text & ".jpg").Replace("\", "/"), System.Drawing.Imaging.ImageFormat.Jpeg)
            '-------------------------------------------------------------------------------------------------
        Catch ex As System.Exception
            MessageBox.Show("HybridQSLp_SAVE_SET          Error ! !       " & vbCrLf & "Error:" & ex.Message)
        End Try
        '---------------------------------------------------------------------------------------------------
    End Sub
    ''' <summary>
    ''' Writes the address to a file in Email_AD named after the callsign in TextBox29, as Shift_JIS
    ''' text that replaces any earlier content; EmailAD_QSLpIN reads this file back.
    ''' </summary>
    Private Sub Email_AD_Save()

        ' The progress bar takes the value THW_DUP, then the thread pauses THW_Get_CALL
        ' milliseconds.
        ProgressBar1.Value = THW_DUP
        ProgressBar1.Refresh()
        Thread.Sleep(THW_Get_CALL)

        ' Empty fields get placeholders rather than stopping the save. With no callsign the file
        ' is named "No_CALL"; with no address, "No_Address" is written, which holds no "@" and so
        ' is deleted by EmailAD_QSLpIN on the next read.
        If TextBox29.Text = "" Then
            MessageBox.Show("Pse CALL !  " & vbCrLf & "コールサインが記入されていません ！！")
            TextBox29.Text = "No_CALL"
        End If
        If TextBox16.Text = "" Then
            MessageBox.Show("Pse Email Address !  " & vbCrLf & "メールアドレスが記入されていません ！！")
            TextBox16.Text = "No_Address"
        End If

        Try

            Dim EmailAD_A As String = MyPath_exe & "\Email_AD\"
            Dim Email_AD As String

            ' With CheckBox6 checked, only the part before "@" is typed and a fixed "@" domain is
            ' appended to it.
            If CheckBox6.Checked = True Then
                Email_AD = TextBox16.Text + "@jarl.com"
            Else
                Email_AD = TextBox16.Text
            End If

            ' The Email_AD folder is not created here; if it is missing, the constructor throws
            ' and the catch reports it.
            Dim sw As New StreamWriter(EmailAD_A & TextBox29.Text, _
                                       False, _
                                       System.Text.Encoding.GetEncoding("shift_jis"))
            sw.Write(Email_AD)
            sw.Close()

            ' Restores CheckBox6 from the TextBox115 flag that EmailAD_QSLpIN set, and calls CH6ch
            ' in both branches.
            If TextBox115.Text = "ON" Then
                CheckBox6.Checked = True
                CH6ch()
            Else
                CheckBox6.Checked = False
                CH6ch()
            End If

        Catch ex As System.Exception
            MessageBox.Show("Email SAVE    Error !!   " & vbCrLf & "Error:" & ex.Message)

        End Try



    End Sub

    ''' <summary>
    ''' Loads the address stored by Email_AD_Save for the callsign in TextBox29; nothing changes
    ''' when no such file exists. A stored text containing "@" goes into TextBox16, and the
    ''' CheckBox6 state is recorded in TextBox115 as "ON" or "OFF", with the box unchecked if it was
    ''' checked. A text without "@" counts as bad: the file is deleted, and TextBox16 gets either
    ''' the callsign (box checked, red label) or "Error Address".
    ''' </summary>
    Public Sub EmailAD_QSLpIN()

        Try
            Dim ftp01 As String
            Dim EmailAD As Boolean
            Dim Reader As String


            ' The two half-second sleeps block the calling thread for one second in total before
            ' the file is checked.
            System.Threading.Thread.Sleep(500)

            ftp01 = MyPath_exe & "\Email_AD\" & TextBox29.Text


            System.Threading.Thread.Sleep(500)
            Dim ret3 = System.IO.File.Exists(ftp01)

            If ret3 = True Then
                Reader = My.Computer.FileSystem.ReadAllText(ftp01, System.Text.Encoding.GetEncoding("Shift_JIS"))

                ' Only the presence of "@" is tested. For example, "abc" saved with CheckBox6
                ' unchecked fails this test and its file is deleted below.
                EmailAD = Reader.Contains("@")

                If EmailAD = True Then

                    If CheckBox6.Checked = True Then
                        CheckBox6.Checked = False
                        CheckBox6.ForeColor = Color.Black
                        TextBox115.Text = "ON"
                        TextBox16.Text = Reader
                    Else
                        TextBox115.Text = "OFF"
                        TextBox16.Text = Reader
                    End If

                Else
                    System.IO.File.Delete(ftp01)
                    If CheckBox6.Checked = True Then
                        CheckBox6.ForeColor = Color.Red
                        TextBox115.Text = "ON"
                        TextBox16.Text = TextBox29.Text
                    Else
                        CheckBox6.ForeColor = Color.Black
                        TextBox115.Text = "OFF"
                        TextBox16.Text = "Error Address"
                    End If
                End If
            End If
        Catch ex As System.Exception
            MessageBox.Show("Email Address ? ?         [EmailAD_QSLpIN()]    " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Replaces every "=" with "≒" in Free_TextBox1 and TextBox41 to TextBox48, and Text_SearchB
    ''' reverses it. The round trip restores the text exactly only if it held no "≒" beforehand:
    ''' "a≒b=c" becomes "a≒b≒c" and comes back as "a=b=c".
    ''' </summary>
    Private Sub Text_SearchA()

        Try
            Dim myTextBox01 As String

            myTextBox01 = Free_TextBox1.Text
            Free_TextBox1.Text = (myTextBox01.Replace("=", "≒"))

            Dim TX_A45, TX_A46, TX_A47, TX_A48, TX_A41, TX_A42, TX_A43, TX_A44 As String
            Dim rep_A45, rep_A46, rep_A47, rep_A48, rep_A41, rep_A42, rep_A43, rep_A44 As String

            TX_A45 = TextBox45.Text
            TX_A46 = TextBox46.Text
            TX_A47 = TextBox47.Text
            TX_A48 = TextBox48.Text
            TX_A41 = TextBox41.Text
            TX_A42 = TextBox42.Text
            TX_A43 = TextBox43.Text
            TX_A44 = TextBox44.Text

            rep_A45 = TX_A45.Replace("=", "≒")
            TextBox45.Text = rep_A45

            rep_A46 = TX_A46.Replace("=", "≒")
            TextBox46.Text = rep_A46

            rep_A47 = TX_A47.Replace("=", "≒")
            TextBox47.Text = rep_A47

            rep_A48 = TX_A48.Replace("=", "≒")
            TextBox48.Text = rep_A48

            rep_A41 = TX_A41.Replace("=", "≒")
            TextBox41.Text = rep_A41

            rep_A42 = TX_A42.Replace("=", "≒")
            TextBox42.Text = rep_A42

            rep_A43 = TX_A43.Replace("=", "≒")
            TextBox43.Text = rep_A43

            rep_A44 = TX_A44.Replace("=", "≒")
            TextBox44.Text = rep_A44

        Catch ex As System.Exception
            MessageBox.Show("Error:Text_SearchA()" & ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Undoes Text_SearchA over the same nine boxes by turning each "≒" back into "=".
    ''' </summary>
    Private Sub Text_SearchB()


        Try
            Dim myTextBox02 As String

            myTextBox02 = Free_TextBox1.Text
            Free_TextBox1.Text = (myTextBox02.Replace("≒", "="))

            Dim TX_B45, TX_B46, TX_B47, TX_B48, TX_B41, TX_B42, TX_B43, TX_B44 As String
            Dim rep_B45, rep_B46, rep_B47, rep_B48, rep_B41, rep_B42, rep_B43, rep_B44 As String

            TX_B45 = TextBox45.Text
            TX_B46 = TextBox46.Text
            TX_B47 = TextBox47.Text
            TX_B48 = TextBox48.Text
            TX_B41 = TextBox41.Text
            TX_B42 = TextBox42.Text
            TX_B43 = TextBox43.Text
            TX_B44 = TextBox44.Text

            rep_B45 = TX_B45.Replace("≒", "=")
            TextBox45.Text = rep_B45

            rep_B46 = TX_B46.Replace("≒", "=")
            TextBox46.Text = rep_B46

            rep_B47 = TX_B47.Replace("≒", "=")
            TextBox47.Text = rep_B47

            rep_B48 = TX_B48.Replace("≒", "=")
            TextBox48.Text = rep_B48

            rep_B41 = TX_B41.Replace("≒", "=")
            TextBox41.Text = rep_B41

            rep_B42 = TX_B42.Replace("≒", "=")
            TextBox42.Text = rep_B42

            rep_B43 = TX_B43.Replace("≒", "=")
            TextBox43.Text = rep_B43

            rep_B44 = TX_B44.Replace("≒", "=")
            TextBox44.Text = rep_B44

        Catch ex As System.Exception
            MessageBox.Show("Error:Text_SearchB()" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the name of each file the watcher reports as created. Nothing here clears the list, so
    ''' a name created twice appears twice.
    ''' </summary>
    Private Sub FilesystemWatcher1_Created(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created
        ListBox1.Items.Add(e.Name)
    End Sub
    ''' <summary>
    ''' Loads the clicked file from QSLpSave into PictureBox46 and then shows Form3.
    ''' </summary>
    Private Sub ListBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick

        Dim File2 As String

        File2 = ""
        ' TextBox222 is cleared first and gets "List1_Click" only after the image has loaded, so a
        ' failed load leaves it empty.
        TextBox222.Text = ""

        Try
            If Not (ListBox1.SelectedItem Is Nothing) Then '選択されていない場合を除外
                File2 = ListBox1.SelectedItem.ToString '選択された項目を取得

                Dim pic2 As New FileStream(MyPath_exe & "\QSLpSave\" & File2, FileMode.Open, FileAccess.Read)
                PictureBox46.Image = Image.FromStream(pic2)

                pic2.Close()
                TextBox222.Text = ("List1_Click")
                Form3.Show()
            End If

        Catch ex As System.Exception
            MessageBox.Show("Error:ListBox1.MouseClick" & ex.Message)
        End Try


    End Sub

    Private Sub Button1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseClick
        HamlogwEXE()
    End Sub
    ''' <summary>
    ''' Starts the program whose path is in TextBox25 unless a process for it already runs. Example:
    ''' a path ending "/x/prog.exe" gives FileNameA "prog", FileNameB "prog.exe" and FileNameC "/x".
    ''' HamlogOnOff is reset to "OFF" before the scan and ends "ON" if any process matches.
    ''' </summary>
    Private Sub HamlogwEXE()

        Try
            ' With no path set, the user is sent to tab 5 to enter one.
            If TextBox25.Text = "" Then
                MsgBox("0928-1010p は Turbo HAMLOG/Win の交信情報が必要です。　　　　　" & vbCrLf & vbCrLf & "TurboHamlogw.exe のアドレスを記入お願いします。", MsgBoxStyle.OkOnly, Nothing)
                TabControl1.SelectedIndex = 5
            Else
                HamlogOnOff = "OFF"
                'Turbo HAMLOG/Win.exe -------------------------------------------------------------------------
                FileNameA = System.IO.Path.GetFileNameWithoutExtension(TextBox25.Text)
                FileNameB = System.IO.Path.GetFileName(TextBox25.Text)
                FileNameC = System.IO.Path.GetDirectoryName(TextBox25.Text)

            End If

            ' ProcessName carries no extension, hence FileNameA from GetFileNameWithoutExtension.
            ' The comparison is case-sensitive. Mono runs a .exe in a process named mono-sgen;
            ' only its modules name the exe. A process that ends during the check is passed over.
            For Each myProcess In Process.GetProcesses
                Try
                    ' AndAlso binds tighter than OrElse, so a process matches either by name alone
                    ' or by being a mono process that has loaded a module named FileNameB.
                    If myProcess.ProcessName = FileNameA OrElse myProcess.ProcessName Like "mono*" AndAlso myProcess.Modules.Cast(Of ProcessModule).Any(Function(m) m.ModuleName = FileNameB) Then
                        HamlogOnOff = "ON"
                    Else

                    End If
                Catch ex As InvalidOperationException
                End Try
            Next

            If HamlogOnOff = "ON" Then
                MsgBox("Turbo HAMLOG/Win はすでに起動されています。", MsgBoxStyle.OkOnly, Nothing)
            Else
                ' Changes the current directory of the whole application to the program's folder,
                ' then starts the program by its bare file name. Any failure here falls to the
                ' catch, which asks the user to set the file location.
                System.IO.Directory.SetCurrentDirectory(System.IO.Path.GetDirectoryName(FileNameC & "\"))
                System.Diagnostics.Process.Start(FileNameB)
            End If

        Catch ex As System.Exception
            MessageBox.Show("0928-1010p は Turbo HAMLOG/Win の交信情報が必要です。　　　　　" & vbCrLf & vbCrLf & _
                            "基本設定の Turbo HAMLOG/Win.exe のファイル場所の指定お願いします。　　　" & vbCrLf & vbCrLf & "Error:" & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Empties QSLpSave by deleting it along with every saved picture, then recreates it after a
    ''' three-second pause that holds the UI thread for that long.
    ''' </summary>
    Private Sub Button2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseClick
        Try
            Dim ret As Boolean
            Dim ret2 As Boolean

            ret2 = Directory.Exists(MyPath_exe & "\QSLpSave")
            If ret2 = True Then
                Directory.Delete(MyPath_exe & "\QSLpSave", True)

            End If
            Thread.Sleep(3000)
            ret = Directory.Exists(MyPath_exe & "\QSLpSave")
            If ret = False Then
                Directory.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If
        Catch ex As System.Exception
            MessageBox.Show("QSLpSave_Directory         Delete           Error !!       " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: the dialog sets QSLpLoadAD, then QSLp_LOAD_A and JARL_CALL_SET run. After
    ''' that the first tab is shown, Timer4 starts at 500 ms and PictureBox1 is repainted.
    ''' </summary>
    Private Sub Button5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseClick
        Try
            LoadDialog()                '= MyPath_exe & "\QSLp\"
            QSLp_LOAD_A()               ' = QSLp File IN
            JARL_CALL_SET()
            TabControl1.SelectedIndex = 0
            Timer4.Interval = 500
            Timer4.Enabled = True
            PictureBox1.Invalidate()


        Catch ex As System.Exception
            MessageBox.Show("Handles Button5.MouseClick " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only OK updates QSLpLoadAD. A cancel keeps the earlier path, and Button5 still calls
    ''' QSLp_LOAD_A afterwards.
    ''' </summary>
    Private Sub LoadDialog()
        Try
            Dim result As DialogResult
            Dim AD As String
            OpenFileDialog1.InitialDirectory = MyPath_exe & "\QSLp\"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "QSLp File (*.QSLp)|*.QSLp"
            result = OpenFileDialog1.ShowDialog
            OpenFileDialog1.Multiselect = True

            If result = DialogResult.OK Then
                AD = OpenFileDialog1.FileName
                QSLpLoadAD = AD
            ElseIf result = DialogResult.Cancel Then
            End If
        Catch ex As System.Exception
            MessageBox.Show("QSLp LOAD_OpenFileDialog        Error !!   " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button6_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseClick
        Try
            SaveDialog()  '  = MyPath_exe & "\QSLp\"
        Catch ex As System.Exception
            MessageBox.Show("QSLp SAVE                      Error !!               " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation with No as the default, then shows a save dialog in the QSLp folder.
    ''' On OK, the chosen path goes to QSLpSaveAD and QSLp_SAVE_A copies the design files.
    ''' </summary>
    Private Sub SaveDialog() '  MyPath_exe & "\QSLp\"

        Try

            Dim result As DialogResult
            Dim result2 As DialogResult
            Dim filename4 As String

            result = MessageBox.Show("QSLp SAVE Pse Name  [2012_08_TateA or YokoA]" & vbCrLf & vbCrLf & "オリジナルＱＳＬｐのデザインを名前を付けて保存します。" & vbCrLf & _
           "(例-） 2012_08_TateA" & vbCrLf & _
           "Tate/Yoko等の表記することで「縦QSLp」" & vbCrLf & _
           "「横QSLp」の区別をすると便利です。" & vbCrLf & _
           "QSLp File を呼び出す時に自動で" & vbCrLf & _
           "「縦」「横」を認識するようにプログラムしてありますので" & vbCrLf & _
           "自動的にデザインを「縦」「横」してLoadできます。", "QSLp_SAVE", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If result = DialogResult.No Then
                MsgBox("中止しました。", MsgBoxStyle.OkOnly, Nothing)
            Else
                SaveFileDialog1.InitialDirectory = MyPath_exe & "\QSLp\"
                SaveFileDialog1.Filter = "QSLp形式 (*.QSLp)|*.QSLp"
                SaveFileDialog1.OverwritePrompt = True
                result2 = SaveFileDialog1.ShowDialog()
                If result2 = DialogResult.OK Then

                    QSLpSaveAD = SaveFileDialog1.FileName
                    filename4 = QSLpSaveAD
                    ' Example: ".../QSLp/2012_08_TateA.QSLp" gives QSLpFileName
                    ' ".../QSLp/2012_08_TateA", to which QSLp_SAVE_A appends suffixes such as
                    ' "M.bmp". Replace removes every ".QSLp" in the path and is case-sensitive.
                    QSLpFileName = filename4.Replace(".QSLp", "")
                    QSLp_SAVE_A()

                ElseIf result2 = DialogResult.Cancel Then
                    MessageBox.Show("中止しました。")
                End If
            End If
        Catch ex As System.Exception
            MessageBox.Show("QSLp SAVE_Dialog                     Error !!            " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Button21_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseClick
        Try
            ' Timer1 is stopped while the user is asked and the folder is removed, then restarted
            ' afterwards.
            Timer1.Enabled = False
            Dim result As DialogResult
            Dim ret3 As Boolean

            result = MessageBox.Show("QSLp の構成ファイルを全部削除します。。いいですか？", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If result = DialogResult.Yes Then
                ' Deletes QSLp with everything inside it and creates it again empty, so LoadDialog
                ' and SaveDialog still find their starting folder.
                Directory.Delete(MyPath_exe & "\QSLp", True)
                ret3 = Directory.Exists(MyPath_exe & "\QSLp")
                If ret3 = False Then
                    Directory.CreateDirectory(MyPath_exe & "\QSLp")
                End If
            End If

            Timer1.Enabled = True

        Catch ex As System.Exception

            MessageBox.Show("Error !!    Button21.MouseClick        " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Calls QSLp_SAVE_ini first, then copies the five working bitmaps from beside the executable
    ''' to files next to the chosen design name, overwriting earlier copies. Example: QSLpFileName
    ''' ".../2012_08_TateA" yields "2012_08_TateAM.bmp", "2012_08_TateAT.bmp", "2012_08_TateAH.bmp",
    ''' "2012_08_TateAD40.bmp" and "2012_08_TateAD42.bmp". A missing source stops at that file, so
    ''' later copies are skipped.
    ''' </summary>
    Private Sub QSLp_SAVE_A()
        '書き込みロックされてるファイルをコピー

        Try
            '10.QSLp.SAVE SET QSLpSave Directory----------------------------------------------------------
            QSLp_SAVE_ini()

            File.Copy(MyPath_exe & "\1010pM.bmp", QSLpFileName & "M.bmp", True)
            File.Copy(MyPath_exe & "\1010pT.bmp", QSLpFileName & "T.bmp", True)
            File.Copy(MyPath_exe & "\1010pH.bmp", QSLpFileName & "H.bmp", True)
            File.Copy(MyPath_exe & "\1010pD40.bmp", QSLpFileName & "D40.bmp", True)
            File.Copy(MyPath_exe & "\1010pD42.bmp", QSLpFileName & "D42.bmp", True)

        Catch ex As Exception
            MessageBox.Show("QSLp_SAVE_A                    Error !!                " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub

    Private Sub Button7_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseClick
        'PicOpen
        Try
            OpenFileDialog1.InitialDirectory = MyPath_exe & "\QSLpSave\"
            OpenFileDialog1.Filter = "Picture Files (jpg/bmp/png) |*.*"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""
            '[OK]ボタンがクリックされたとき、選択されたファイルを開く
            Dim btn = OpenFileDialog1.ShowDialog()
            If btn = DialogResult.OK Then
                Dim file = OpenFileDialog1.FileName
                ' This opens the chosen file with its associated program. The filter admits any
                ' file. Mono starts no program for a document itself: xdg-open does.
                System.Diagnostics.Process.Start("xdg-open", """" & file.Replace("\", "/") & """")
            End If
        Catch ex As System.Exception
            MessageBox.Show("Error:Button7.MouseClick" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Works like Button7 but starts in the folder named in Form2's TextBox2.
    ''' </summary>
    Private Sub Button3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseClick
        'PicOpen
        Try
            OpenFileDialog1.InitialDirectory = Form2.TextBox2.Text
            OpenFileDialog1.Filter = "Picture Files (jpg/bmp/png) |*.*"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""
            '[OK]ボタンがクリックされたとき、選択されたファイルを開く
            Dim btn = OpenFileDialog1.ShowDialog()
            If btn = DialogResult.OK Then
                Dim file = OpenFileDialog1.FileName
                ' Backslashes become slashes and the path is wrapped in quotes, so a path with
                ' spaces reaches xdg-open as one argument.
                System.Diagnostics.Process.Start("xdg-open", """" & file.Replace("\", "/") & """")
            End If
        Catch ex As System.Exception
            MessageBox.Show("Error:Button7.MouseClick" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Button10 and Button11 clear TextBox45 and TextBox46, two of the fields that Text_SearchA and
    ''' Text_SearchB rewrite.
    ''' </summary>
    Private Sub Button10_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseClick
        TextBox45.Text = ""
    End Sub

    Private Sub Button11_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseClick
        TextBox46.Text = ""
    End Sub

    ''' <summary>
    ''' Lets the user pick the program's .exe file for HamlogwEXE.
    ''' </summary>
    Private Sub Button12_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseClick

        Try
            OpenFileDialog1.InitialDirectory = ("C:\Hamlog\")
            OpenFileDialog1.Filter = "Hamlogw.exe  Files (*.exe)|*.exe"
            OpenFileDialog1.Multiselect = False
            OpenFileDialog1.FileName = ""
            '[OK]ボタンがクリックされたとき、選択されたファイルを読み込む
            Dim btn As DialogResult = OpenFileDialog1.ShowDialog()
            ' TextBox25 is cleared before the result is checked, so cancelling removes any stored
            ' path and the next HamlogwEXE call asks for one again.
            TextBox25.Text = ""
            If btn = DialogResult.OK Then
                TextBox25.Text = OpenFileDialog1.FileName
            End If
        Catch ex As System.Exception
            MessageBox.Show("Hamlog_EXE         Error !!  Button12.MouseClick     " & vbCrLf & "Error:" & ex.Message)
        End Try

    End Sub
End Class
