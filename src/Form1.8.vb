' Reads the settings file kept next to the executable, line by line, and applies each key=value
' pair to the form's position and size, its controls, and fields shared with the rest of Form1. A
' Select Case matches each key. Any line that matches no key is treated as a continuation line of
' the message-template blocks, which are gathered in Amoji and handed to a text box when the next
' template key begins. After reading, the stored Version text is compared with EndVer; on a
' mismatch the old file is renamed to a backup name and SAVE_ini_File is called. If the file is
' missing, the form gets default sizes and check states, the user is prompted, and SAVE_ini_File
' is called.
Imports System.IO
Imports System.Data.OleDb
Imports System.Net.Mail
Imports TKMP.Word

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and always reads the same fixed file name. Any failure other than a
    ''' missing file ends the load silently at the failing line, and every value applied before that
    ''' line stays in effect.
    ''' </summary>
    Private Sub LOAD_ini_File()
        ' Holds the backup file name that the current settings file is moved to when the versions
        ' differ.
        Dim default_Dir As String = "0928-1010p_Ver2xxxxxxx.ini"
        Dim r As System.IO.StreamReader = Nothing
        ' Split replaces this 257-slot array before it is ever indexed, so each line's array has
        ' one or two elements.
        Dim aryString(256) As String
        Dim Sp As String = "="
        Dim lline As String
        Try
            ' MyPath_ini is a shared field. It is set again to this same path before each
            ' SAVE_ini_File call below.
            MyPath_ini = MyPath_exe & "\0928-1010p.ini"
            r = New System.IO.StreamReader(MyPath_ini)

            ' Peek returns -1 only at end of stream, so the loop runs once per line, blank lines
            ' included.
            While r.Peek() > -1
                ' 1行読み込む 
                lline = r.ReadLine()
                ' Only lines starting with "[" are skipped. Keys are matched the same way whatever
                ' section they sit in, and an empty line yields "" here and goes on to the Select.
                If Mid(lline, 1, 1) <> "[" Then
                    ' A line with no "=" gives a one-element array. Such a line can only reach
                    ' Case Else, which joins the elements again.
                    aryString = lline.Split(Sp.ToCharArray(), 2)


                    'ｉｎｉファイルを読む
                    Select Case aryString(0)

                        '	'「Version=XX」,１の部分が文字列「XX」
                        Case "Version"
                            ' A line holding only a known key such as "Version" with no "=" makes
                            ' aryString(1) out of range, which ends the load through the Catch. If
                            ' the file has no Version line at all, Label45 keeps its earlier text,
                            ' and that text goes into the EndVer comparison.
                            Label45.Text = aryString(1)
                        Case "Left"
                            ' A string is assigned to an Integer property through implicit
                            ' conversion. Non-numeric text throws InvalidCastException, whose
                            ' Err.Number is 13, not 53, so the Catch ignores it and the remaining
                            ' lines are never read.
                            Me.Left = aryString(1)
                        Case "Top"
                            Me.Top = aryString(1)
                        Case "MaxLeft"
                            MaxFormL = aryString(1)
                        Case "MaxTop"
                            MaxFormT = aryString(1)
                        Case "Width"
                            Me.Width = aryString(1)
                        Case "Height"
                            Me.Height = aryString(1)

                        Case "HamlogAD"
                            TextBox25.Text = aryString(1)
                        Case "Form2_Left"
                            TextBox119.Text = aryString(1)
                        Case "Form2_Top"
                            TextBox35.Text = aryString(1)
                        Case "Form3_Left"
                            TextBox175.Text = aryString(1)
                        Case "Form3_Top"
                            TextBox176.Text = aryString(1)
                        Case "Form3_Hagaki_W"
                            TextBox125.Text = aryString(1)
                        Case "Form3_Hagaki_H"
                            TextBox130.Text = aryString(1)

                        Case "Form2_Left"
                            TextBox170.Text = aryString(1)
                        Case "Form2_Top"
                            TextBox171.Text = aryString(1)

                        Case "MyCALL"
                            MyT_TextBox1.Text = aryString(1)
                        Case "EmailAD"
                            TextBox22.Text = aryString(1)

                        Case "EmailSMTP"
                            TextBox21.Text = aryString(1)
                        Case "EmailPOP3"
                            TextBox169.Text = aryString(1)
                        Case "EmailPort"
                            ComboBox2.Text = aryString(1)
                        Case "POP3Port"
                            ComboBox9.Text = aryString(1)
                        Case "EmailUser"
                            TextBox28.Text = aryString(1)
                        Case "Pass"
                            TextBox23.Text = aryString(1)
                        Case "PassXX"
                            ' CBool accepts "True" or "False" in any case, and numeric text where
                            ' zero is False and anything else is True. Any other text throws and
                            ' ends the load.
                            CheckBox5.Checked = CBool(aryString(1))
                        Case "Pop3CH"
                            CheckBox31.Checked = CBool(aryString(1))


                        Case "ABCD"
                            Button36.Text = aryString(1)
                        Case "MKm"
                            Button14.Text = aryString(1)
                        Case "GL"
                            TextBox27.Text = aryString(1)
                        Case "JCC_JCG"
                            TextBox33.Text = aryString(1)
                        Case "JCC_JCG_No"
                            TextBox26.Text = aryString(1)
                        Case "Tab1_Page"
                            ' Tab1_Page is only stored here. No page is selected from it in this
                            ' method.
                            Tab1_Page = aryString(1)
                        Case "Teikei_M"
                            TabControl2.SelectedIndex = aryString(1)
                        Case "Free_M"
                            TabControl3.SelectedIndex = aryString(1)
                        Case "Mail_M"
                            TabControl6.SelectedIndex = aryString(1)

                        Case "HamlogQSL"
                            HamlogQSL = aryString(1)

                        Case "HamlogQSL_0"
                            HamlogQSL_0 = aryString(1)
                        Case "HamlogQSL_1"
                            HamlogQSL_1 = aryString(1)
                        Case "HamlogQSL_2"
                            HamlogQSL_2 = aryString(1)
                        Case "HamlogQSL_3"
                            HamlogQSL_3 = aryString(1)
                        Case "HamlogQSL_4"
                            HamlogQSL_4 = aryString(1)

                        Case "SmtpPortNo"
                            SmtpPortNo = aryString(1)
                        Case "SmtpPortNo_0"
                            SmtpPortNo_0 = aryString(1)
                        Case "SmtpPortNo_1"
                            SmtpPortNo_1 = aryString(1)
                        Case "SmtpPortNo_2"
                            SmtpPortNo_2 = aryString(1)
                        Case "SmtpPortNo_3"
                            SmtpPortNo_3 = aryString(1)
                        Case "SmtpPortNo_4"
                            SmtpPortNo_4 = aryString(1)

                        Case "Pop3PortNo"
                            Pop3PortNo = aryString(1)
                        Case "Pop3PortNo_0"
                            Pop3PortNo_0 = aryString(1)
                        Case "Pop3PortNo_1"
                            Pop3PortNo_1 = aryString(1)
                        Case "Pop3PortNo_2"
                            Pop3PortNo_2 = aryString(1)
                        Case "Pop3PortNo_3"
                            Pop3PortNo_3 = aryString(1)
                        Case "Pop3PortNo_4"
                            Pop3PortNo_4 = aryString(1)

                        Case "Pic1_AD"
                            Pic1_AD = aryString(1)
                        Case "Pic1_Jpg"
                            Pic1_Jpg = aryString(1)
                        Case "Pic2_AD"
                            Pic2_AD = aryString(1)
                        Case "Pic2_Jpg"
                            Pic2_Jpg = aryString(1)
                        Case "Pic3_AD"
                            Pic3_AD = aryString(1)
                        Case "Pic3_Jpg"
                            Pic3_Jpg = aryString(1)

                        Case "Pic40_AD"
                            Pic40_AD = aryString(1)
                        Case "Pic40_Jpg"
                            Pic40_Jpg = aryString(1)

                        Case "Pic42_AD"
                            Pic42_AD = aryString(1)
                        Case "Pic42_Jpg"
                            Pic42_Jpg = aryString(1)

                        Case "RigAuto1"
                            TextBoxRig1A.Text = aryString(1)
                        Case "RigAuto2"
                            TextBoxRig2A.Text = aryString(1)
                        Case "RigAuto3"
                            TextBoxRig3A.Text = aryString(1)
                        Case "RigAuto4"
                            TextBoxRig4A.Text = aryString(1)
                        Case "RigAuto5"
                            TextBoxRig5A.Text = aryString(1)
                        Case "RigAuto6"
                            TextBoxRig6A.Text = aryString(1)
                        Case "RigAuto7"
                            TextBoxRig7A.Text = aryString(1)
                        Case "RigAuto8"
                            TextBoxRig8A.Text = aryString(1)
                        Case "RigAuto9"
                            TextBoxRig9A.Text = aryString(1)
                        Case "RigAuto10"
                            TextBoxRig10A.Text = aryString(1)

                        Case "RigAuto"
                            Rig_CheckBox3.Checked = CBool(aryString(1))
                        Case "HamlogCopy"
                            CheckBox47.Checked = CBool(aryString(1))
                        Case "HamlogData"
                            CheckBox46.Checked = CBool(aryString(1))
                        Case "QSLp_jpg"
                            CheckBox28.Checked = CBool(aryString(1))
                        Case "QSLp_bmp"
                            CheckBox29.Checked = CBool(aryString(1))
                        Case "JiyuuTXT"
                            CheckBox24.Checked = CBool(aryString(1))
                        Case "TeikeiTXT"
                            CheckBox25.Checked = CBool(aryString(1))
                        Case "JARLcom"
                            CheckBox6.Checked = CBool(aryString(1))
                        Case "MyMAIL"
                            CheckBox48.Checked = CBool(aryString(1))
                        Case "DX"
                            CheckBox11.Checked = CBool(aryString(1))
                        Case "Mail_H"
                            CheckBox60.Checked = CBool(aryString(1))
                        Case "Mail_N"
                            CheckBox61.Checked = CBool(aryString(1))
                        Case "Mail_L"
                            CheckBox62.Checked = CBool(aryString(1))

                        Case "QSLpNo"
                            ' The text is converted to Decimal implicitly. A value outside the
                            ' control's Minimum to Maximum range throws
                            ' ArgumentOutOfRangeException and ends the load.
                            NumericUpDown11.Value = aryString(1)

                        Case "QSLpSaveMAX"
                            NumericUpDown15.Value = CInt(aryString(1))

                        Case "UrQRA"
                            CheckBox4.Checked = CBool(aryString(1))


                        Case "Pic33X"
                            Pic33X = aryString(1)
                        Case "Pic33Y"
                            Pic33Y = aryString(1)
                        Case "UrQTH"
                            CheckBox10.Checked = CBool(aryString(1))

                        Case "Pic36X"
                            Pic36X = aryString(1)
                        Case "Pic36Y"
                            Pic36Y = aryString(1)

                        Case "QSL"
                            CheckBox7.Checked = CBool(aryString(1))


                        Case "TeikeiText1"
                            ' Each TeikeiText or FreeText key starts a new block in Amoji with its
                            ' value and a newline, and Case Else appends continuation lines. The
                            ' next key hands the finished block to a text box. Example: lines
                            ' "TeikeiText1=Hi", "73", "TeikeiText2=Yo" leave TextBox41 holding
                            ' "Hi" CRLF "73" CRLF and Amoji holding "Yo" CRLF.
                            Amoji = aryString(1) & vbNewLine
                        Case "TeikeiText2"
                            ' Because of this one-step lag, TextBox41 receives TeikeiText1's
                            ' block, TextBox42 receives TeikeiText2's, and so on, up to
                            ' FreeText4's block going into TextBox48.
                            TextBox41.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "TeikeiText3"
                            TextBox42.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "TeikeiText4"
                            TextBox43.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "FreeText1"
                            TextBox44.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "FreeText2"
                            TextBox45.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "FreeText3"
                            TextBox46.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "FreeText4"
                            TextBox47.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case "FreeText5"
                            TextBox48.Text = Amoji
                            Amoji = aryString(1) & vbNewLine
                        Case Else
                            ' FreeText5's block has no following key, so it reaches TextBox49 only
                            ' here. The assignment happens before the current line is appended.
                            ' Every line that matches no Case lands here, including blank lines
                            ' and unknown keys, and they become text of whichever block is open.
                            TextBox49.Text = Amoji
                            ' The line is rebuilt whole, so a template line that contains "="
                            ' keeps its text after the "=".
                            lline = String.Join(Sp, aryString)
                            ' A blank line adds just a newline, so empty lines inside a template
                            ' are kept.
                            Amoji = Amoji & lline & vbNewLine
                    End Select
                End If
            End While
            '終了処理 
            r.Close()
            ' The reader is released before the version check because the file is moved below, and
            ' an open stream would keep it locked.
            r.Dispose()
            ' When the versions are equal, the empty Then branch leaves the file exactly as it was
            ' read.
            If Label45.Text = EndVer Then
            Else
                Dim NVer As String
                NVer = Label45.Text

                If NVer = Label45.Text Then
                    default_Dir = "0928-1010p_Ver2xxxxxxx.ini"
                Else
                    default_Dir = "0928-1010p_Ver2xxxxxxx.ini"
                End If
                ' Label45 is set to EndVer before the save is called, so the form shows the
                ' running version from here on.
                Label45.Text = EndVer

                ' Tells the user that the settings file is being updated and that the old file
                ' will be renamed to default_Dir.
                MsgBox("0928-1010p の バージョンアップに伴い 設定ファイルを更新します。" & vbCrLf &
                      "古いファイルを " & default_Dir & " に変更します。")
                ' File.Delete does nothing when the backup is absent. Removing an earlier backup
                ' first is needed because File.Move throws IOException when the target already
                ' exists.
                File.Delete(MyPath_exe & "\" & default_Dir)
                File.Move(MyPath_exe & "\0928-1010p.ini", MyPath_exe & "\" & default_Dir)
                MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                ' All values loaded above are still in the controls and fields when SAVE_ini_File
                ' runs.
                SAVE_ini_File()
            End If

        Catch ex As Exception
            ' The VB Err object is filled from the caught exception, and a FileNotFoundException
            ' from the StreamReader constructor maps to 53, so this branch handles the
            ' missing-file case. Any other error falls to the empty Else, leaving settings applied
            ' up to the failing line.
            If Err.Number = 53 Then
                ' First-run defaults: CheckBox13 checked and shown in red, CheckBox14 cleared and
                ' shown in black, and the window sized 1300 by 575.
                CheckBox13.Checked = True
                CheckBox13.ForeColor = Color.Red
                CheckBox14.Checked = False
                CheckBox14.ForeColor = Color.Black
                Me.Width = 1300
                Me.Height = 575

                ' Asks the user to enter a call sign in the basic settings and to register with
                ' the Save SET button after setting up Email.
                MsgBox("基本設定でコールサイン の記入が必要です。" & vbCrLf & vbCrLf &
                        "FTPupはEmail の設定は不要です。" & vbCrLf &
                        "Emailの設定登録後 「Save SET」のボタンで登録をしてください。")
                ' Shows the sixth page of TabControl1 so the user can fill in those settings.
                TabControl1.SelectedIndex = 5
                MyPath_ini = MyPath_exe & "\0928-1010p.ini"
                ' SAVE_ini_File is called with the defaults just set and with whatever had been
                ' applied before the exception.
                SAVE_ini_File()
            Else
            End If
        Finally
            'readerがnullでないときにCloseする
            If Not r Is Nothing Then
                ' r is Nothing when the constructor threw, hence the check. On the normal path the
                ' reader was already closed, and closing it again has no effect.
                r.Close()
            End If
        End Try
    End Sub


End Class
