Imports System.IO
Imports System.Net.Mail
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies the date from TextBox166 into TextBox6 and rewrites it in the layout chosen by
    ''' Button36's caption: "A" keeps yyyy/mm/dd, "B" gives mm/dd/yyyy, "C" gives yyyy/Mmm/dd and
    ''' "D" gives Mmm/dd/yyyy. Any other caption leaves the copied text as it is. It then resets the
    ''' rig-related buttons and pictures. The two Try blocks are independent, so a bad date still
    ''' lets the button and picture reset run.
    ''' </summary>
    Private Sub HamData2()
        Try
            Me.TextBox6.Text = Me.TextBox166.Text

            Dim Datestring, Datestring2, Datestring3, Datestring4 As String

            ' The source must be in fixed positions: year in characters 0-3, month in 5-6 and day
            ' in 8-9. For example, month "07" and day "15" under "D" become "Jul/15/yyyy". Text
            ' shorter than ten characters makes Substring throw, which the first Catch reports.
            Datestring = Me.TextBox6.Text
            Datestring2 = Datestring.Substring(0, 4)
            Datestring3 = Datestring.Substring(5, 2)
            Datestring4 = Datestring.Substring(8, 2)
            '　選択  yyyy/mm/dd
            If Me.Button36.Text = "A" Then
                Me.TextBox6.Text = Datestring
            End If
            ' 選択 mm/dd/yyyy
            If Me.Button36.Text = "B" Then
                Me.TextBox6.Text = Datestring3 + "/" + Datestring4 + "/" + Datestring2
            End If
            ' 選択 yyyy/mmm/dd
            If Me.Button36.Text = "C" Then
                ' Only the month values "01" to "12" match. Any other month text leaves TextBox6
                ' holding the unconverted copy.
                If Datestring3 = "01" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Jan/" + Datestring4
                End If
                If Datestring3 = "02" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Feb/" + Datestring4
                End If
                If Datestring3 = "03" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Mar/" + Datestring4
                End If
                If Datestring3 = "04" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Apr/" + Datestring4
                End If
                If Datestring3 = "05" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "May/" + Datestring4
                End If
                If Datestring3 = "06" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Jun/" + Datestring4
                End If
                If Datestring3 = "07" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Jul/" + Datestring4
                End If
                If Datestring3 = "08" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Aug/" + Datestring4
                End If
                If Datestring3 = "09" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Sep/" + Datestring4
                End If
                If Datestring3 = "10" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Oct/" + Datestring4
                End If
                If Datestring3 = "11" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Nov/" + Datestring4
                End If
                If Datestring3 = "12" Then
                    Me.TextBox6.Text = Datestring2 + "/" + "Dec/" + Datestring4
                End If

            End If
            ' 選択 mmm/dd/yyyy
            If Me.Button36.Text = "D" Then
                If Datestring3 = "01" Then
                    Me.TextBox6.Text = "Jan/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "02" Then
                    Me.TextBox6.Text = "Feb/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "03" Then
                    Me.TextBox6.Text = "Mar/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "04" Then
                    Me.TextBox6.Text = "Apr/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "05" Then
                    Me.TextBox6.Text = "May/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "06" Then
                    Me.TextBox6.Text = "Jun/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "07" Then
                    Me.TextBox6.Text = "Jul/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "08" Then
                    Me.TextBox6.Text = "Aug/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "09" Then
                    Me.TextBox6.Text = "Sep/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "10" Then
                    Me.TextBox6.Text = "Oct/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "11" Then
                    Me.TextBox6.Text = "Nov/" + Datestring4 + "/" + Datestring2
                End If
                If Datestring3 = "12" Then
                    Me.TextBox6.Text = "Dec/" + Datestring4 + "/" + Datestring2
                End If

            End If
            ' Blocks the UI thread for THW_Get_CALL milliseconds before PictureBox13 is asked to
            ' repaint with the new date text.
            Threading.Thread.Sleep(THW_Get_CALL)

            PictureBox13.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error:HamData2()" & ex.Message)
        End Try
        Try
            '----------------機器設定オン---------------------------------
            If Rig_CheckBox3.Checked = True Then
                MusenSetubiTAB()
            End If
            '-----------------PTT\OFF---------------------------------------
            Button50.BackColor = Color.LightGray
            Button50.Enabled = False
            Button51.BackColor = Color.LightGray
            Button51.Enabled = False
            '-----------------MICミュート-\OFF-----------------------------
            Button23.BackColor = Color.LightGray
            Button23.Enabled = False
            Button28.BackColor = Color.LightGray
            Button28.Enabled = False
            '--------------------RIGからＦ情報を取り込み------------
            If CheckBox4.Checked = True Then
                PictureBox33.Visible = True
                PictureBox33.Invalidate()
            Else
                PictureBox33.Visible = False
            End If
            If CheckBox10.Checked = True Then
                PictureBox36.Visible = True
                PictureBox36.Invalidate()
            Else
                PictureBox36.Visible = False
            End If

            PictureBox1.Invalidate()
        Catch ex As Exception
            MessageBox.Show("Error:HamData2()_2" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a WM_COPYDATA message to the top-level window of class "TThwin", then brings that
    ''' window forward and sends it an Escape keystroke. It records HamlogEditON = "ON" so other
    ''' code can tell this step ran.
    ''' </summary>
    Private Sub HamlogwEdit_END()
        ' Waits half a second before looking the window up.
        Threading.Thread.Sleep(500)
        Dim iRtn As Integer
        Dim Tx() As String
        Dim rtn As String
        Dim retn As String
        Dim wH As Integer
        Dim vSendData As COPYDATASTRUCT
        Dim lMSGCommand As Integer
        Dim So As Integer
        Try
            Dim cName As String = "TThwin"                 'Class名
            Dim wName As String = Nothing
            ' A Nothing window name makes the lookup match on class name alone, whatever the
            ' window title.
            wH = FindWindow32(cName, wName)
            retn = " "
            rtn = vbCr & vbLf
            ReDim Tx(32)
            TextBox127.Text = "20"
            TextBox128.Text = "0"
            ' Splitting "20" on a space leaves the single element "20", so lMSGCommand becomes 20
            ' and is passed as dwData. The cbData value is taken from TextBox128, which was just
            ' set to "0".
            Tx = TextBox127.Text.Split(retn)
            lMSGCommand = Convert.ToInt32(Tx(0))
            vSendData.dwData = lMSGCommand
            vSendData.cbData = Convert.ToInt32(TextBox128.Text)
            vSendData.lpData = TextBox19.Text
            ' The form's own handle is passed as the sending window, as WM_COPYDATA expects.
            So = Me.Handle
            iRtn = SendMessage(wH, WM_COPYDATA, So, vSendData)
            SetForegroundWindow(wH)
            ' SendKeys targets whichever window has focus, so it relies on SetForegroundWindow
            ' having just succeeded.
            SendKeys.Send("{ESC}")
            HamlogEditON = "ON"
        Catch ex As Exception
            MessageBox.Show("Error:HamlogwEdit_END()" & ex.Message)
        End Try
    End Sub
#Region "QSLP TX"

    ''' <summary>
    ''' Validation step for QSLpEmai_SET. An empty TextBox28, which later becomes the SMTP user
    ''' name, vetoes sending by setting MailTX_NO to "NO".
    ''' </summary>
    Private Sub SMTP_CH()
        If Me.TextBox28.Text = "" Then
            MsgBox("基本設定タブでＳＭＴＰの登録をしてください。")
            MailTX_NO = "NO"
        End If
    End Sub
    ''' <summary>
    ''' Vetoes sending when the sender field TextBox16 is empty. None of the three checks ever sets
    ''' MailTX_NO back to "Yes", so the caller must reset it first.
    ''' </summary>
    Private Sub Mail_CH1()
        If Me.TextBox16.Text = "" Then
            MsgBox("メールアドレス記入枠（緑色枠）に送信者のアドレスを記入してください。" + vbCrLf + "@jarl.com にチェックがある時は @jarl.com を省略することが出来ます。")
            MailTX_NO = "NO"
        End If
    End Sub
    ''' <summary>
    ''' When CheckBox6 is ticked, QSLpEmailStart appends a fixed domain suffix to TextBox16. An
    ''' entry that already contains "@" would then get a second domain, so it is rejected here.
    ''' </summary>
    Private Sub Mail_CH2()
        Dim KANOUCH As String
        Dim KANOUCH2 As Boolean
        If CheckBox6.Checked = True Then
            KANOUCH = Me.TextBox16.Text
            KANOUCH2 = KANOUCH.Contains("@")
            If KANOUCH2 = True Then
                MsgBox("[xxxxxx@jarl.com ]でメール送信用のアドレスが指定されています。" + vbCrLf + "xxxxx@jarl.com でメール送る場合「@」以降の @jarl.com 記入は不要です。" + vbCrLf + "xxxxx@jarl.com でメールを送らない時は @jarl.com のチェックを外してください。")
                MailTX_NO = "NO"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uploads the QSL card by FTP. It first keeps references to the five preview images in spare
    ''' picture boxes and puts them back afterwards. Whatever FTP_QSLpUP and its print and save
    ''' helpers leave in the visible boxes is therefore replaced by the images held beforehand.
    ''' </summary>
    Private Sub QSLpFTP_SET()
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)

        Try
            PictureBox7.Image = PictureBox1.Image       ' 自局ＱＳＬ
            PictureBox8.Image = PictureBox2.Image       ' QＳＯサイン
            PictureBox9.Image = PictureBox3.Image       ' 交信時QTH
            PictureBox41.Image = PictureBox40.Image     ' 交信相手サイン
            PictureBox43.Image = PictureBox42.Image     ' 相手QTH
            ProgressBar1.Value = 3
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
            FTP_QSLpUP()

            ' 自局ＱＳＬ　記録ＰＣへ設定
            PictureBox1.Image = PictureBox7.Image
            ' QＳＯサイン
            PictureBox2.Image = PictureBox8.Image
            '交信時QTH
            PictureBox3.Image = PictureBox9.Image
            ' 交信相手サイン
            PictureBox40.Image = PictureBox41.Image
            ' 相手QTH
            PictureBox42.Image = PictureBox43.Image
            ProgressBar1.Value = THW_QTH
            Me.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show("QSLp FTP      TX       Error !! QSLpFTP_SET()  " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the QSL card by mail. MailTX_NO is set to "Yes" and then exposed to the three checks,
    ''' so any one failing check skips the send. The tab restore below runs whether or not mail was
    ''' sent.
    ''' </summary>
    Private Sub QSLpEmai_SET()
        ProgressBar1.Value = 2
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
        MailTX_NO = "Yes"

        SMTP_CH()
        Mail_CH1()
        Mail_CH2()

        Try
            If MailTX_NO = "Yes" Then
                PictureBox7.Image = PictureBox1.Image       ' 自局ＱＳＬ
                PictureBox8.Image = PictureBox2.Image       ' QＳＯサイン
                PictureBox9.Image = PictureBox3.Image       ' 交信時QTH
                PictureBox41.Image = PictureBox40.Image     ' 交信相手サイン
                PictureBox43.Image = PictureBox42.Image     ' 相手QTH
                ProgressBar1.Value = 3
                ProgressBar1.Refresh()
                Threading.Thread.Sleep(THW_Get_CALL)
                QSLpEmailStart()
                ' 自局ＱＳＬ　記録ＰＣへ設定
                PictureBox1.Image = PictureBox7.Image
                ' QＳＯサイン
                PictureBox2.Image = PictureBox8.Image
                '交信時QTH
                PictureBox3.Image = PictureBox9.Image
                ' 交信相手サイン
                PictureBox40.Image = PictureBox41.Image
                ' 相手QTH
                PictureBox42.Image = PictureBox43.Image
            End If

            ' Reselects the QSL tab given by DX_QTH and the fixed-message tab given by DX_Msg.
            ' Only the values 0 to 3 change the selection; anything else keeps the current tab.
            If DX_QTH = 0 Then
                ' タブ選択　自局ＱＳＬ　１タブめ
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                ' タブ選択　QＳＯサイン　2タブめ
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                ' タブ選択　交信時QTH　3タブめ
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                ' タブ選択　相手ＱＳＬ　４タブめ
                TabControl5.SelectedTab = TabPage19
            End If

            If DX_Msg = 0 Then
                ' タブ選択　定型　１タブめ
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                ' タブ選択　定型　２タブめ
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                ' タブ選択　定型　３タブめ
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                ' タブ選択　定型　４タブめ
                TabControl2.SelectedTab = TabPage7
            End If
            ProgressBar1.Value = 16
            Me.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)

        Catch ex As Exception
            MessageBox.Show("2-QSLp Mail TX       Error !!  QSLpEmai_SET() " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the mail body and recipient, then sends. The print and save helpers run first so the
    ''' attachment file exists. The selected tab of TabControl2 supplies TeikeiTabText, and the
    ''' selected tab of TabControl3 supplies FreeTabText. With no tab selected (index -1), the
    ''' earlier text is kept.
    ''' </summary>
    Private Sub QSLpEmailStart()
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
        QSLp_Print_SET()
        QSLp_SAVE_SET()
        ' FreeTXT   定型TXT 添付Ａ－４）3tab目／４ｔａｂめとする
        Try
            If TabControl2.SelectedIndex = 0 Then
                ' タブ選択　定型　１タブめ
                TeikeiTabText = TextBox41.Text
            End If
            If TabControl2.SelectedIndex = 1 Then
                ' タブ選択　定型　２タブめ
                TeikeiTabText = TextBox42.Text
            End If
            If TabControl2.SelectedIndex = 2 Then
                ' タブ選択　定型　３タブめ
                TeikeiTabText = TextBox43.Text
            End If
            If TabControl2.SelectedIndex = 3 Then
                ' タブ選択　定型　４タブめ
                TeikeiTabText = TextBox44.Text
            End If
            If TabControl3.SelectedIndex = 0 Then
                ' タブ選択　フリー　１タブめ
                FreeTabText = TextBox45.Text
            End If
            If TabControl3.SelectedIndex = 1 Then
                ' タブ選択　フリー　２タブめ
                FreeTabText = TextBox46.Text
            End If
            If TabControl3.SelectedIndex = 2 Then
                ' タブ選択　フリー　３タブめ
                FreeTabText = TextBox47.Text
            End If
            If TabControl3.SelectedIndex = 3 Then
                ' タブ選択　フリー　４タブめ
                FreeTabText = TextBox48.Text
            End If
            ProgressBar1.Value = THW_REMARKS1
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
            ' Starts empty so that "" means neither box is ticked. When both are ticked, "JT"
            ' overrides the single-letter codes set just above.
            MailTenpTXT = ""
            If CheckBox24.Checked = True Then
                ' 定型Mail送信
                MailTenpTXT = "J"
            End If
            If CheckBox25.Checked = True Then
                ' フリーテキスト送信 
                MailTenpTXT = "T"
            End If

            If CheckBox24.Checked = True AndAlso CheckBox25.Checked = True Then
                ' 定型Mail送信+フリーテキスト送信 
                MailTenpTXT = "JT"
            End If

            ' For example, with "JT", free text "Hi" and fixed text "73", the body is "Hi", a
            ' blank line, "===" followed by EndVer and " ===", a blank line, then "73". Note that
            ' "T" (CheckBox25) takes the fixed-tab text and "J" (CheckBox24) takes the free-tab
            ' text.
            If MailTenpTXT = "JT" Then
                ' TenpuTXT=FreeTXT　＋　定型

                TenpuTXT = FreeTabText + vbCrLf + vbCrLf + "===" + EndVer + " ===" + vbCrLf + vbCrLf + TeikeiTabText
            End If 'MailTenpTXT = "JT"

            If MailTenpTXT = "T" Then
                ' TenpuTXT=定型
                TenpuTXT = TeikeiTabText + vbCrLf + vbCrLf + "=== " + EndVer + " ==="
            End If 'MailTenpTXT = "T"

            If MailTenpTXT = "J" Then
                ' TenpuTXT=FreeTXT
                TenpuTXT = FreeTabText + vbCrLf + vbCrLf + "=== " + EndVer + " ==="
            End If
            If MailTenpTXT = "" Then
                TenpuTXT = "===" + EndVer + " ==="
            End If

            ProgressBar1.Value = THW_REMARKS2
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
            ' TextBox18 becomes the recipient used by SMTP_MAIL. With CheckBox6 ticked, the domain
            ' suffix is added to the bare name typed in TextBox16.
            If CheckBox6.Checked = True Then
                TextBox18.Text = TextBox16.Text + "@jarl.com"
            Else
                TextBox18.Text = TextBox16.Text
            End If


        Catch ex As Exception
            MessageBox.Show("QSLp Email START            Error ! !QSLpEmailStart()" & vbCrLf & "Error:" & ex.Message)
        End Try
        ' This sits outside the Try, so a send is still attempted after an error while building
        ' the text. CheckBox31 chooses a POP3 logon before the SMTP send, rather than sending
        ' directly.
        If CheckBox31.Checked = True Then
            POP3_MAIL()
        Else
            SMTP_MAIL()
        End If
        ProgressBar1.Value = THW_ALL
        Me.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
    End Sub

    Private Sub POP3_MAIL()
        Try
            '------------------------------------------------------------------------------------------net.tkmp.pop3 名前空間のclassを利用します。
            'http://tkmp.codeplex.com/
            ' TKMP.dll
            '---上記リンク先　ライブラリのダウンロードＨＰ-------------------------------------ＳＣＳの参照／追加から（bin内に　TKMP.dll)ファイルパステ登録

            ' あらかじめ AddReference で、TKMP.dll への参照を追加しておきます。
            ' 使用するメール サーバーの情報を設定します
            Dim strPopServer As String = TextBox169.Text
            ' The port combo's text is converted implicitly to Integer. Non-numeric text throws,
            ' and the Catch below reports it.
            Dim strPopPort As Integer = ComboBox9.Text
            ' The POP3 logon reuses the SMTP user name and password fields.
            Dim strSmtpUser As String = TextBox28.Text
            Dim strSmtpPass As String = TextBox23.Text

            ' 接続する POP3 サーバー情報を収集します
            Dim addr As System.Net.IPAddress = System.Net.Dns.GetHostEntry(strPopServer).AddressList(0)
            Dim logon As TKMP.Net.BasicPopLogon = New TKMP.Net.BasicPopLogon(strSmtpUser, strSmtpPass)

            ' 接続する POP3 サーバー情報を登録します
            Dim newPcl As New TKMP.Net.PopClient(logon, addr, strPopPort)

            ' ログインを試行します
            If newPcl.Connect() = False Then
                ' A failed logon ends here, so no mail is sent on this path.
                MessageBox.Show("[POP3 Error ] 接続失敗")
                newPcl.Close()
                Exit Sub
            End If

            'コマンド実行後はクローズ
            newPcl.Close()
            Threading.Thread.Sleep(500)
            SMTP_MAIL()
        Catch ex As Exception
            MessageBox.Show("POP3_Mail             Error ! !POP3_MAIL() " & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the message from TextBox22 to TextBox18 with subject TextBox214 and body TenpuTXT. It
    ''' attaches the saved QSL file and optionally mails a copy back to the sender. Afterwards it
    ''' removes the saved item under QSLpSave, whether or not the send worked.
    ''' </summary>
    Private Sub SMTP_MAIL()
        My.Application.DoEvents()
        Try
            ' プロジェクト、MailMessageクラスは本当に必要なようです。
            Dim attachement As System.Net.Mail.Attachment
            Dim Message As System.Net.Mail.MailMessage

            Message = New System.Net.Mail.MailMessage(TextBox22.Text, TextBox18.Text, TextBox214.Text, TenpuTXT)
            'QSLpSave+E_QSLp_Name　をＭｙパソコンに保存してもらい　それを添付して送信する
            Dim qslp As String
            qslp = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
            ' The attachment file must already have been written under QSLpSave by QSLp_SAVE_SET.
            ' If it cannot be opened, the outer Catch reports it and nothing is sent.
            attachement = New System.Net.Mail.Attachment(qslp)
            Message.Attachments.Add(attachement)

            '------------- 重要度の設定在り----------------------------
            If CheckBox60.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.High
            End If
            '------------- 重要度の設定中通常----------------------------
            If CheckBox61.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.Normal
            End If
            '------------- 重要度の設定在り----------------------------
            If CheckBox62.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.Low
            End If

            '---------------------------------------------------------
            Message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure Or DeliveryNotificationOptions.Delay

            Dim mySmtp As System.Net.Mail.SmtpClient
            'クライアント作る
            mySmtp = New System.Net.Mail.SmtpClient()
            'プロバイダのSMTPホストを書いてね
            mySmtp.Host = TextBox21.Text
            'プロバイダのSPMTポートを書いてね
            mySmtp.Port = ComboBox2.Text
            ' The credentials come from the same fields that SMTP_CH and POP3_MAIL use.
            Dim Cred As System.Net.NetworkCredential
            Cred = New System.Net.NetworkCredential(TextBox28.Text, TextBox23.Text)
            '上記2変数に値が入れてあればそれを渡すぜ
            mySmtp.Credentials = Cred
            'SSL使うならTrue
            mySmtp.EnableSsl = False
            'タイムアウトを20秒自動設定
            mySmtp.Timeout = 20000
            'メール送信実行
            Try
                ' A failed send is reported without its exception text, and execution carries on.
                ' The message is still disposed and the copy to the sender still attempted.
                mySmtp.Send(Message)
            Catch ex As Exception
                MessageBox.Show("SMTP Mail Error ! !  SMTP_MAIL()")
            End Try
            ' Disposing the message also releases the attachment's file stream, so the saved file
            ' is no longer held open.
            Message.Dispose()
            Threading.Thread.Sleep(500)
            ' CheckBox48 sends a second mail, with the same content, to the sender's own address.
            If CheckBox48.Checked = True Then
                TO_MAIL()
            End If
        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !SMTP_MAIL()" & vbCrLf & "Error:" & ex.Message)
        End Try

        ' 送信済みの場合は、添付したファイルは送信済みの目的を達成したので
        ' ファイルを削除する。
        Try
            ' Directory.Exists is true only when this path names a folder, so the deletion, with
            ' its contents, happens only in that case.
            If Directory.Exists(MyPath_exe & "\QSLpSave\" & E_QSLp_Name) = True Then
                Directory.Delete(MyPath_exe & "\QSLpSave\" & E_QSLp_Name, True)
            End If
        Catch ex As Exception
            MessageBox.Show("SMTP MAIL()          Error ! !SMTP_MAIL()" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a copy of the QSL mail addressed from and to the sender address in TextBox22, with
    ''' display name "My Check". It uses the same subject, body, attachment, priority rules and
    ''' server settings as SMTP_MAIL.
    ''' </summary>
    Private Sub TO_MAIL()
        My.Application.DoEvents()
        Try
            ' プロジェクト、MailMessageクラスは本当に必要なようです。
            Dim attachement As System.Net.Mail.Attachment
            '１／２のメール
            Dim Message As System.Net.Mail.MailMessage
            'メールメッセージオブジェクト作る
            Message = New System.Net.Mail.MailMessage()
            '送信アドレス、送り元アドレスをMailAddressで generate する

            Message.From = New System.Net.Mail.MailAddress(TextBox22.Text)
            '同上受信アドレス
            Message.To.Add(New System.Net.Mail.MailAddress(TextBox22.Text, "My Check")) '作成者のメールアドレスがＴＯとなる
            'メール件名
            ' TextBox214
            Dim mtext As String = TextBox214.Text
            Message.Subject = mtext
            'QSLpSave+E_QSLp_Name　をＭｙパソコンに保存してもらい　それを添付して送信する
            Message.Body = TenpuTXT
            Dim qslp As String
            qslp = MyPath_exe & "\QSLpSave\" & E_QSLp_Name
            attachement = New System.Net.Mail.Attachment(qslp)
            Message.Attachments.Add(attachement)
            '------------- 重要度の設定在り----------------------------
            If CheckBox60.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.High
            End If
            '------------- 重要度の設定中通常----------------------------
            If CheckBox61.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.Normal
            End If
            '------------- 重要度の設定在り----------------------------
            If CheckBox62.Checked = True Then
                Message.Priority = System.Net.Mail.MailPriority.Low
            End If

            '配信できないときの設定
            Message.DeliveryNotificationOptions = DeliveryNotificationOptions.OnFailure Or DeliveryNotificationOptions.Delay

            Dim mySmtp1 As System.Net.Mail.SmtpClient
            'クライアント作る
            mySmtp1 = New System.Net.Mail.SmtpClient()
            'プロバイダのSMTPホストを書いてね
            mySmtp1.Host = TextBox21.Text
            'プロバイダのSPMTポートを書いてね
            mySmtp1.Port = ComboBox2.Text
            Dim Cred1 As System.Net.NetworkCredential
            Cred1 = New System.Net.NetworkCredential(TextBox28.Text, TextBox23.Text)
            '上記2変数に値が入れてあればそれを渡すぜ
            mySmtp1.Credentials = Cred1
            'SSL使うならTrue
            mySmtp1.EnableSsl = False
            'タイムアウトを30秒自動設定
            mySmtp1.Timeout = 30000
            'メール送信実行
            Try

                mySmtp1.Send(Message)
            Catch ex As Exception
                ' As in SMTP_MAIL, the send failure is shown without exception detail, and the
                ' message is still disposed below.
                MessageBox.Show("1/2_QSLp MyMail       Error ! ! TO_MAIL() ")
            End Try
            Threading.Thread.Sleep(500)
            Message.Dispose()
        Catch ex As Exception
            MessageBox.Show("Error:TO_MAIL()" & ex.Message)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Runs the print and save helpers so the card file exists, then uploads it under F_QSLp_Name.
    ''' Mail uses E_QSLp_Name instead. The progress bar is advanced between steps, with a pause of
    ''' THW_Get_CALL after each.
    ''' </summary>
    Private Sub FTP_QSLpUP()
        ProgressBar1.Value = 4
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
        QSLp_Print_SET()
        ProgressBar1.Value = 7
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
        QSLp_SAVE_SET()
        Try
            My.Application.DoEvents()
            ' The shared ftpCredential field is rebuilt on every upload, so edits to FtpUserName
            ' or FtpPassword take effect on the next call.
            ftpCredential = New System.Net.NetworkCredential(FtpUserName, FtpPassword)
            ' The remote path is FtpUrl, FtpDir and the file name joined with no separator added,
            ' so FtpUrl and FtpDir must carry their own slashes.
            UploadFtpFile(MyPath_exe & "\QSLpSave\" & F_QSLp_Name, FtpUrl & FtpDir & F_QSLp_Name)
            DisconnectFtp(FtpUrl)
            ProgressBar1.Value = THW_QSL
            Me.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
        Catch ex As Exception
            MessageBox.Show(" FTP_QSLpUP  Error" & vbCrLf & "Error: FTP_QSLpUP() " & ex.Message)
        End Try
    End Sub

End Class
