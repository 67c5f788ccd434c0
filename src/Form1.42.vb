' Handles four form events that keep the QSL card editor's display in step with its controls. The
' help check box registers balloon tooltips on a long list of controls, or deactivates them.
' Timer1 keeps a running timestamp in form-level fields, builds the issuing name from it, and
' stores the chosen message and QTH tab indices unless CheckBox11 freezes them. Timer2 and Timer3
' each run once per enable. Timer2 splits the text of TextBox5 into six single-character boxes,
' calls JARL_CALL_SET and repaints PictureBox1. Timer3 switches the enabled Obi image check boxes
' off and back on, then refreshes their picture boxes.
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal

Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports Microsoft.Win32
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "一般関数"

    ''' <summary>
    ''' Runs whenever the box changes, whether by mouse, keyboard or code, so help always follows
    ''' the box.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox12.CheckedChanged
        ' Checked is read after the change, so True here means help was just turned on.
        If CheckBox12.Checked Then

            ' Active must be True for any registered tip to appear. IsBalloon gives the
            ' speech-bubble style instead of the plain rectangle.
            ToolTip1.Active = True
            ToolTip1.IsBalloon = True
            ' AutoPopDelay is in milliseconds, so each tip stays visible for 4 seconds while the
            ' pointer rests on a control.
            ToolTip1.AutoPopDelay = 4000
            ' InitialDelay and ReshowDelay both take the value returned by THW_Get_CALL. The first
            ' tip and any tip shown when moving between controls therefore wait the same time.
            ToolTip1.InitialDelay = THW_Get_CALL
            ToolTip1.ReshowDelay = THW_Get_CALL

            ' SetToolTip replaces any text already set for that control. Turning help on again
            ' re-registers the same tips without creating duplicates.
            ToolTip1.SetToolTip(Button4, "TOP画像外枠=色")
            ToolTip1.SetToolTip(NumericUpDown1, "TOP画像外枠=太さ")
            ToolTip1.SetToolTip(CheckBox18, "TOP画像外枠=ON/OFF")
            ' vbCrLf splits the tip into two lines. The second line tells the user that a
            ' right-click opens the editor for that element.
            ToolTip1.SetToolTip(PictureBox51, "RIG/ANT=移動" & vbCrLf & "右クリックで編集")
            ToolTip1.SetToolTip(CheckBox2, "RIG/ANT=ON/OFF")
            ToolTip1.SetToolTip(PictureBox53, "QTH/QRA=移動" & vbCrLf & "右クリックで編集")
            ToolTip1.SetToolTip(CheckBox3, "QTH/QRA=ON/OFF")
            ToolTip1.SetToolTip(PictureBox48, "P2画像=移動")
            ToolTip1.SetToolTip(P2_CheckBox1, "P2画像=ON/OFF")
            ToolTip1.SetToolTip(P2_NumericUpDown1, "P2画像外枠=太さ( 無し=0 )")
            ToolTip1.SetToolTip(PictureBox49, "P3画像 = 移動")
            ToolTip1.SetToolTip(P3_CheckBox1, "P3画像=ON/OFF")
            ToolTip1.SetToolTip(P3_NumericUpDown1, "P3画像外枠=太さ( 無し=0 )")
            ToolTip1.SetToolTip(PictureBox50, "Obi-1画像=移動" & vbCrLf & "右クリックで編集")
            ToolTip1.SetToolTip(Obi1_CheckBox1, "Obi-1画像=ON/OFF")
            ToolTip1.SetToolTip(Obi1_NumericUpDown1, "Obi-1透明度=UP/Down")
            ToolTip1.SetToolTip(PictureBox52, "Obi-2画像=移動" & vbCrLf & "右クリックで編集")
            ToolTip1.SetToolTip(Obi2_CheckBox1, "Obi-2画像=ON/OFF")
            ToolTip1.SetToolTip(Obi2_NumericUpDown1, "Obi-2透明度=UP/Down")
            ToolTip1.SetToolTip(PictureBox47, "交信情報枠=移動" & vbCrLf & "右クリックで編集")

            ToolTip1.SetToolTip(Button54, "QSL 画像 jpg/bmp 切り替え")

            ' The tip says the issuing name cannot be changed. Timer1 overwrites TextBox17 on
            ' every tick, so any edit made there would not survive.
            ToolTip1.SetToolTip(TextBox17, "QSL 発行の名前" & vbCrLf & "変更できません！！")
            ToolTip1.SetToolTip(TextBox16, "Email アドレス記入" & vbCrLf & "FTPアップ時は不要")
            ToolTip1.SetToolTip(CheckBox6, "##@jarl.com のQSL発行時にチェック付ける")
            ToolTip1.SetToolTip(Button22, "Email アドレス削除")
            ToolTip1.SetToolTip(Button33, "Email アドレス = ペースト")
            ToolTip1.SetToolTip(Button66, "次回のQSL発行のためにEmailアドレスを保存")
            ToolTip1.SetToolTip(CheckBox48, "確認用のQSLを自分宛てにも送る")
            ToolTip1.SetToolTip(CheckBox46, "Hamlog から交信情報をGET = Hamlog青マーク後１クリックGET")
            ToolTip1.SetToolTip(Button23, "Hamlog青マーク後１クリックGET")
            ToolTip1.SetToolTip(CheckBox47, "Hamlog から交信情報をGET = Hamlog右クリック Dataコピー GET")
            ToolTip1.SetToolTip(Button28, "Hamlog右クリック Dataコピー GET")
            ToolTip1.SetToolTip(Button37, "Hamlog 交信情報ゲット操作をリセット")

            ToolTip1.SetToolTip(CheckBox7, "QSLのJARL経由用マーク添付 ON/OFF")
            ToolTip1.SetToolTip(Button50, "QSL をEmail で発行")
            ToolTip1.SetToolTip(Button51, "QSL を FTPアップで発行(FTPサーバーに預ける)")
            ToolTip1.SetToolTip(CheckBox1, "強制的にQSLの発行できる状態にする")
            ToolTip1.SetToolTip(Button53, "FTPアップされたQSLをダウンロードする")
            ToolTip1.SetToolTip(Button3, "FTPダウンロードされた自分のQSLを確認")
            ToolTip1.SetToolTip(Button25, "QSL発行マークをHamlogに送る")
            ToolTip1.SetToolTip(ComboBox1, "QSL発行マーク")
            ToolTip1.SetToolTip(ProgressBar1, "QSL発行インジケータ")
            ' TabControl6 and TabControl4 get the same text, so both tab sets describe the two
            ' messages that can be attached to the email.
            ToolTip1.SetToolTip(TabControl6, "QSL発行時にEmail に２個のメッセージが添付できます。")
            ' The six title boxes share one tip text, and so do the six QSO data boxes below them.
            ' Changing one wording means changing all six lines.
            ToolTip1.SetToolTip(TextBox100, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox102, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox104, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox106, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox110, "QSOデーターのタイトル")
            ToolTip1.SetToolTip(TextBox112, "QSOデーターのタイトル")

            ToolTip1.SetToolTip(TextBox4, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox5, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox6, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox7, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox8, "QSOデーター HamlogからGET(手入力も可)")
            ToolTip1.SetToolTip(TextBox11, "QSOデーター HamlogからGET(手入力も可)")

            ToolTip1.SetToolTip(Button36, "時間表示パターンを変更")
            ToolTip1.SetToolTip(Button14, "周波数表示パターンを変更")

            ToolTip1.SetToolTip(ALL_CheckBox2, "QSOデータのフォント形式変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(ALL_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button27, "QSOデータのフォント変更/色")
            ' Button65 and Button26 get the same back-colour text. The same pairing repeats for
            ' each text element below (Ur, Conf, Rem, F1, Rig, Qth, My).
            ToolTip1.SetToolTip(Button65, "QSOデータのフォントバック色変更")
            ToolTip1.SetToolTip(Button26, "QSOデータのフォントバック色変更")

            ToolTip1.SetToolTip(Qsl_CheckBox1, "QSL発行ナンバーの添付 ON/OFF")
            ToolTip1.SetToolTip(NumericUpDown11, "QSL発行ナンバー")

            ToolTip1.SetToolTip(Jcc_CheckBox1, "JCCコード等の添付 ON/OFF")
            ToolTip1.SetToolTip(TextBox33, "JCCコード等の記入")
            ToolTip1.SetToolTip(TextBox26, "JCCコード等の記入")

            ToolTip1.SetToolTip(GL_CheckBox1, "GL: の添付 ON/OFF")
            ToolTip1.SetToolTip(TextBox27, "GL ナンバー")


            ToolTip1.SetToolTip(CheckBox17, "交信データ枠の添付 ON/OFF")
            ToolTip1.SetToolTip(ComboBox3, "交信データ枠パターン A/B/C/D/E/F")
            ToolTip1.SetToolTip(Button42, "交信データ枠を太く")
            ToolTip1.SetToolTip(Button43, "交信データ枠を細く")
            ToolTip1.SetToolTip(Button64, "交信データ枠の色変更")
            ToolTip1.SetToolTip(CheckBox8, "交信データの表示 上下")
            ToolTip1.SetToolTip(CheckBox9, "交信データの表示 右左")

            ToolTip1.SetToolTip(Ur_CheckBox1, "Ur CALL ON/OFF")
            ToolTip1.SetToolTip(Ur_CheckBox2, "Ur CALL フォント形式変更")
            ToolTip1.SetToolTip(Ur_CheckBox3, "Ur CALL に To を添付　ON/OFF")
            ToolTip1.SetToolTip(Ur_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Ur_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button15, "Ur CALL のフォント変更/色")
            ToolTip1.SetToolTip(Button17, "Ur CALL のフォントバック色変更")
            ToolTip1.SetToolTip(Button34, "Ur CALL のフォントバック色変更")

            ToolTip1.SetToolTip(Conf_CheckBox1, "Confiming ON/OFF")
            ToolTip1.SetToolTip(Conf_CheckBox2, "Confiming フォント形式変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Conf_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button8, "Confiming のフォント変更/色")
            ToolTip1.SetToolTip(Button16, "Confiming のフォントバック色変更")
            ToolTip1.SetToolTip(Button52, "Confiming のフォントバック色変更")

            ToolTip1.SetToolTip(Rem_CheckBox1, "Remarks ON/OFF")
            ToolTip1.SetToolTip(Rem_CheckBox2, "Remarks フォント形式変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Rem_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button56, "Remarks のフォント変更/色")
            ToolTip1.SetToolTip(Button55, "Remarks のフォントバック色変更")
            ToolTip1.SetToolTip(Button71, "Remarks のフォントバック色変更")
            ToolTip1.SetToolTip(TextBox118, "Remarks")
            ToolTip1.SetToolTip(TextBox15, "Remarks メッセージ")
            ToolTip1.SetToolTip(RadioButton1, "Hamlog = Remarks1 GET")
            ToolTip1.SetToolTip(RadioButton2, "Hamlog = Remarks2 GET")
            ToolTip1.SetToolTip(RadioButton3, "Hamlog = Remarks GET 無し")

            ToolTip1.SetToolTip(F1_CheckBox1, "Free Text  ON/OFF")
            ToolTip1.SetToolTip(F1_CheckBox2, "Free Text  フォント形式変更")
            ToolTip1.SetToolTip(F1_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(F1_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(F1_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(F1_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button30, "Free Text のフォント変更/色")
            ToolTip1.SetToolTip(Button29, "Free Text のフォントバック色変更")
            ToolTip1.SetToolTip(Button67, "Free Text のフォントバック色変更")


            ToolTip1.SetToolTip(CheckBox13, "QSL 横")
            ToolTip1.SetToolTip(CheckBox14, "QSL 縦")

            ' The help check box gets a tip of its own, so after help is on it also explains how
            ' to switch help off.
            ToolTip1.SetToolTip(CheckBox12, "Help (各部品説明) ON/OFF")

            ToolTip1.SetToolTip(Rig_CheckBox1, "RIG/ANT ON/OFF")
            ToolTip1.SetToolTip(Rig_CheckBox2, "RIG/ANT  フォント形式変更")
            ToolTip1.SetToolTip(Rig_CheckBox3, "RIG/ANT の運用周波数による自動登録")

            ToolTip1.SetToolTip(Rig_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Rig_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button57, "RIG/ANT のフォント変更/色")
            ToolTip1.SetToolTip(Button59, "RIG/ANT のフォントバック色変更")
            ToolTip1.SetToolTip(Button69, "RIG/ANT のフォントバック色変更")

            ToolTip1.SetToolTip(TabControl4, "QSL発行時にEmail に２個のメッセージが添付できます。")
            ' Each of the ten RIG/ANT frequency boxes shows an example entry: frequencies
            ' separated by '#', with a trailing '#'.
            ToolTip1.SetToolTip(TextBoxRig1A, "RIG/ANT-1 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig2A, "RIG/ANT-2 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig3A, "RIG/ANT-3 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig4A, "RIG/ANT-4 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig5A, "RIG/ANT-5 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig6A, "RIG/ANT-6 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig7A, "RIG/ANT-7 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig8A, "RIG/ANT-8 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig9A, "RIG/ANT-9 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")
            ToolTip1.SetToolTip(TextBoxRig10A, "RIG/ANT-10 自動登録周波数記入(記入例ー3.5#7.0#7.1#144#)")


            ToolTip1.SetToolTip(Qth_CheckBox1, "QTH/QRA  ON/OFF")
            ToolTip1.SetToolTip(Qth_CheckBox2, "QTH/QRA  フォント形式変更")
            ToolTip1.SetToolTip(Qth_CheckBox3, "DX局のMy QTH/QRA 表示　ON/OFF")

            ToolTip1.SetToolTip(Qth_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(Qth_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(Button58, "QTH/QRA のフォント変更/色")
            ToolTip1.SetToolTip(Button60, "QTH/QRA のフォントバック色変更")
            ToolTip1.SetToolTip(Button70, "QTH/QRA のフォントバック色変更")

            ToolTip1.SetToolTip(CheckBox4, "Hamlog から交信相手の QRAゲット  ON/OFF")
            ToolTip1.SetToolTip(CheckBox10, "Hamlog から交信相手の QTHゲット  ON/OFF")

            ToolTip1.SetToolTip(TextBox12, "交信相手のQRA")
            ToolTip1.SetToolTip(TextBox13, "交信相手のQTH")

            ToolTip1.SetToolTip(TabControl5, "My QTH  ５個登録  DX=海外局用")

            ToolTip1.SetToolTip(My_CheckBox2, "MyCALL  フォント形式変更")
            ToolTip1.SetToolTip(My_CheckBox3, "MyCALL に de を添付  ON/OFF")
            ToolTip1.SetToolTip(My_CheckBox4, "MyCALL の後ろに移動地等の添付  ON/OFF")

            ToolTip1.SetToolTip(My_NumericUpDown1, "フォントズレ変更")
            ToolTip1.SetToolTip(My_NumericUpDown2, "フォントズレ変更")
            ToolTip1.SetToolTip(My_NumericUpDown3, "フォント縁取り幅変更")
            ToolTip1.SetToolTip(My_NumericUpDown4, "フォント縁取りズレ変更")
            ToolTip1.SetToolTip(My_Button1, "MyCALL のフォント変更/色")
            ToolTip1.SetToolTip(My_Button2, "MyCALLのフォントバック色変更")
            ToolTip1.SetToolTip(My_Button3, "MyCALL のフォントバック色変更")

            ToolTip1.SetToolTip(Button5, "オリジナルQSL の呼び出し")
            ToolTip1.SetToolTip(Button6, "オリジナルQSLを名前を付けて保存")
            ToolTip1.SetToolTip(Button21, "オリジナルQSLを全部削除")
            ToolTip1.SetToolTip(Button7, "発行済みのQSL 確認")
            ToolTip1.SetToolTip(Button2, "発行済みのQSL 削除")
            ' The tip documents the range used for the retention days: up to 999, with 0 meaning
            ' the card is kept permanently.
            ToolTip1.SetToolTip(NumericUpDown15, "発行済みのQSL保存期間 Max=999日 / 永久保存=0")

            ToolTip1.SetToolTip(Button1, "Hamlog 起動テスト")
            ToolTip1.SetToolTip(Button12, "Hamlog 場所 確認")
            ToolTip1.SetToolTip(TextBox25, "Hamlog インストール場所")
            ToolTip1.SetToolTip(Button13, "Email 転送設定 保存")
            ToolTip1.SetToolTip(CheckBox31, "POP3  ON/OFF")
            ToolTip1.SetToolTip(CheckBox5, "パスワード目隠し  ON/OFF")
            ToolTip1.SetToolTip(CheckBox60, "Email Priorito  High  ON")
            ToolTip1.SetToolTip(CheckBox61, "Email Priorito  Nomal  ON")
            ToolTip1.SetToolTip(CheckBox62, "Email Priorito  Low  ON")

            ToolTip1.SetToolTip(ComboBox2, "Email SMTP Port")
            ToolTip1.SetToolTip(ComboBox9, "Email  POP3 Port")

            ToolTip1.SetToolTip(TextBox22, "自分のメールアドレス")
            ToolTip1.SetToolTip(TextBox21, "SMTP メールアドレス")
            ToolTip1.SetToolTip(TextBox169, "POP3 メールアドレス")
            ToolTip1.SetToolTip(TextBox28, "ユーザー名/アカウント名")
            ToolTip1.SetToolTip(TextBox23, "メールパスワード")

        Else

            ' Turning help off only deactivates the component. Every SetToolTip registration stays
            ' in place and shows again when help is turned back on.
            ToolTip1.Active = False
            ToolTip1.IsBalloon = False

        End If

    End Sub


    ''' <summary>
    ''' Refreshes the timestamp fields and the issuing name on every tick, plus the DX tab
    ''' selections when they are not frozen. Any exception is swallowed, so a single failed tick
    ''' does not stop the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick

        Try
            ' String.Format with no arguments returns the pattern unchanged. ToString then yields
            ' 14 digits: a four-digit year, then month, day, 24-hour hour, minute and second, each
            ' two digits.
            TimYMDHMS = DateTime.Now.ToString(String.Format("yyyyMMddHHmmss"))
            ' The issuing name is the text of MyT_TextBox1, an underscore, then the 14-digit
            ' stamp. For example, "ABC" gives "ABC_" followed by 14 digits.
            TextBox17.Text = MyT_TextBox1.Text & "_" & TimYMDHMS
            ' TimYMD receives the full 14-character stamp, the same value as TimYMDHMS, not just
            ' the date part.
            TimYMD = TimYMDHMS

            ' While CheckBox11 is unchecked, DX_Msg and DX_QTH follow the currently selected tabs.
            ' Once it is checked they keep the last indices captured, whatever tabs the user
            ' selects afterwards.
            If CheckBox11.Checked = False Then
                DX_Msg = TabControl2.SelectedIndex
                DX_QTH = TabControl5.SelectedIndex
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs once per enable. It mirrors the text of TextBox5 into TextBox20, then spreads its
    ''' leading characters across six one-character boxes, one character per box.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        TextBox20.Text = TextBox5.Text
        Try
            Dim hamM As String = TextBox5.Text
            Dim hamMlen As Integer = hamM.Length
            ' These branches cover every length from 0 up. Only the first six characters are ever
            ' placed. For example, "ABCDEFG" (length 7) fills the boxes with A to F, and G is
            ' dropped.
            If hamMlen > 5 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = hamM(1)
                TextBox263.Text = hamM(2)
                TextBox264.Text = hamM(3)
                TextBox265.Text = hamM(4)
                TextBox266.Text = hamM(5)
            End If
            ' At length 5 the sixth box is blanked. This clears any character left over from a
            ' longer earlier value.
            If hamMlen = 5 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = hamM(1)
                TextBox263.Text = hamM(2)
                TextBox264.Text = hamM(3)
                TextBox265.Text = hamM(4)
                TextBox266.Text = ""
            End If
            If hamMlen = 4 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = hamM(1)
                TextBox263.Text = hamM(2)
                TextBox264.Text = hamM(3)
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If
            ' For a 3-character value such as "XYZ", the boxes get X, Y and Z, and the last three
            ' are emptied.
            If hamMlen = 3 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = hamM(1)
                TextBox263.Text = hamM(2)
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If
            If hamMlen = 2 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = hamM(1)
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If
            If hamMlen = 1 Then
                TextBox261.Text = hamM(0)
                TextBox262.Text = ""
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If
            ' Empty text clears all six boxes. None of the branches indexes into the string, so
            ' nothing goes out of range.
            If hamMlen = 0 Then
                TextBox261.Text = ""
                TextBox262.Text = ""
                TextBox263.Text = ""
                TextBox264.Text = ""
                TextBox265.Text = ""
                TextBox266.Text = ""
            End If

            ' JARL_CALL_SET is called only after the six boxes hold the new split. It therefore
            ' sees the current characters, not the previous ones.
            Call JARL_CALL_SET()

            ' Invalidate only queues a repaint. PictureBox1 redraws with the new text at the next
            ' paint, not immediately.
            Me.PictureBox1.Invalidate()
        Catch ex As Exception
        End Try
        ' This line sits outside the Try. The timer is disabled whether or not the body succeeded,
        ' so each enable produces exactly one run.
        Timer2.Enabled = False
    End Sub

    ''' <summary>
    ''' Forces the Obi image layers to redraw by switching their check boxes off and back on. It
    ''' runs once per enable.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As System.EventArgs) Handles Timer3.Tick
        ' Disabling happens first. The body sleeps, and without this another tick could queue up
        ' and repeat the toggle.
        Timer3.Enabled = False

        Try
            ' Setting Checked to False and then True raises CheckedChanged twice. Any handler
            ' attached to the box therefore runs once for off and once for on.
            If Obi1_CheckBox1.Checked Then
                Obi1_CheckBox1.Checked = False
                ' Sleep blocks the UI thread for 500 ms. With both Obi boxes checked, the form
                ' stops responding for about one second in total.
                System.Threading.Thread.Sleep(500)
                Obi1_CheckBox1.Checked = True
                ' Refresh repaints PictureBox40 at once instead of waiting for the next paint
                ' cycle. PictureBox42 is handled the same way for Obi-2.
                PictureBox40.Refresh()
            End If
            ' Obi-2 is checked separately from Obi-1, so only the layers that are currently on get
            ' toggled.
            If Obi2_CheckBox1.Checked Then
                Obi2_CheckBox1.Checked = False
                System.Threading.Thread.Sleep(500)
                Obi2_CheckBox1.Checked = True
                PictureBox42.Refresh()
            End If
        Catch ex As Exception
        End Try

    End Sub

#End Region
End Class
