' Loads and reshapes state that Form1 keeps in its own controls for the card-printing screen. One
' routine cuts the free, rig and QTH texts at a '#' marker. It then gives empty colour-name boxes
' a default and paints each box in its named colour. Another switches the form between landscape
' and portrait card layouts. HamData fills the contact fields from a record of CRLF-separated
' lines, which it gets either by a WM_COPYDATA request to the window of class TThwin or from the
' clipboard, and then calls HamData2. TextBox115 carries the lowercase-call setting from one
' import to the next.
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System
Imports System.Runtime
Imports System.Runtime.InteropServices
Imports System.Security.Permissions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'APIの定数を宣言

    Private Sub QSLp_LOAD_FreeRigQthTXT_TxtColor()
        '         QSLp Load時に QSL の Free_disp、Rig、Qth に使用するテキストをロードする.....開始　（QSL.DATには入っていません）
        Try
            '   データの取り込み部分    （データ最後にごみ対策用に＃マークを付加して取り込む）
            Free_TextBox1.Text = Free_TextBox1.Text + "#"
            ' Every box, Free_TextBox1 above included, first gets a '#' on the end so that the
            ' IndexOf below always finds one and Substring never receives -1. Text that already
            ' held a '#' is cut at its first one: "ABC#xyz" becomes "ABC#xyz#" and then "ABC".
            ' Text without one, including an empty box, comes back unchanged.
            TextBoxRig1.Text = TextBoxRig1.Text + "#"
            TextBoxRig2.Text = TextBoxRig2.Text + "#"
            TextBoxRig3.Text = TextBoxRig3.Text + "#"
            TextBoxRig4.Text = TextBoxRig4.Text + "#"
            TextBoxRig5.Text = TextBoxRig5.Text + "#"
            TextBoxRig6.Text = TextBoxRig6.Text + "#"
            TextBoxRig7.Text = TextBoxRig7.Text + "#"
            TextBoxRig8.Text = TextBoxRig8.Text + "#"
            TextBoxRig9.Text = TextBoxRig9.Text + "#"
            TextBoxRig10.Text = TextBoxRig10.Text + "#"
            ' TextBox54 to TextBox57 get the same marker and are cut the same way further down.
            TextBox54.Text = TextBox54.Text + "#"
            TextBox55.Text = TextBox55.Text + "#"
            TextBox56.Text = TextBox56.Text + "#"
            TextBox57.Text = TextBox57.Text + "#"

            ' データの#マーク前までを取り出す
            Dim Free_TextBox1_msname As String
            Free_TextBox1_msname = Free_TextBox1.Text
            Dim Free_TextBox1_pos As Integer
            ' This finds the first '#'. That is the one just appended unless the stored text
            ' already contained one.
            Free_TextBox1_pos = Free_TextBox1_msname.IndexOf("#")
            Dim Free_TextBox1_tks As String
            Free_TextBox1_tks = Free_TextBox1_msname.Substring(0, Free_TextBox1_pos)   ' #の手前までを取り出す
            Free_TextBox1.Text = Free_TextBox1_tks

            ' The ten rig boxes go through the same append, find and cut steps in three batches:
            ' read all, locate all, then write all back. Every box was suffixed above, so each
            ' position found is at least 0.
            Dim TextBoxRig1_msname2 As String
            Dim TextBoxRig2_msname2 As String
            Dim TextBoxRig3_msname2 As String
            Dim TextBoxRig4_msname2 As String
            Dim TextBoxRig5_msname2 As String
            Dim TextBoxRig6_msname2 As String
            Dim TextBoxRig7_msname2 As String
            Dim TextBoxRig8_msname2 As String
            Dim TextBoxRig9_msname2 As String
            Dim TextBoxRig10_msname2 As String

            Dim TextBoxRig1_pos2 As Integer
            Dim TextBoxRig2_pos2 As Integer
            Dim TextBoxRig3_pos2 As Integer
            Dim TextBoxRig4_pos2 As Integer
            Dim TextBoxRig5_pos2 As Integer
            Dim TextBoxRig6_pos2 As Integer
            Dim TextBoxRig7_pos2 As Integer
            Dim TextBoxRig8_pos2 As Integer
            Dim TextBoxRig9_pos2 As Integer
            Dim TextBoxRig10_pos2 As Integer

            Dim TextBoxRig1_tks2 As String
            Dim TextBoxRig2_tks2 As String
            Dim TextBoxRig3_tks2 As String
            Dim TextBoxRig4_tks2 As String
            Dim TextBoxRig5_tks2 As String
            Dim TextBoxRig6_tks2 As String
            Dim TextBoxRig7_tks2 As String
            Dim TextBoxRig8_tks2 As String
            Dim TextBoxRig9_tks2 As String
            Dim TextBoxRig10_tks2 As String
            TextBoxRig1_msname2 = TextBoxRig1.Text
            TextBoxRig2_msname2 = TextBoxRig2.Text
            TextBoxRig3_msname2 = TextBoxRig3.Text
            TextBoxRig4_msname2 = TextBoxRig4.Text
            TextBoxRig5_msname2 = TextBoxRig5.Text
            TextBoxRig6_msname2 = TextBoxRig6.Text
            TextBoxRig7_msname2 = TextBoxRig7.Text
            TextBoxRig8_msname2 = TextBoxRig8.Text
            TextBoxRig9_msname2 = TextBoxRig9.Text
            TextBoxRig10_msname2 = TextBoxRig10.Text

            TextBoxRig1_pos2 = TextBoxRig1_msname2.IndexOf("#")
            TextBoxRig2_pos2 = TextBoxRig2_msname2.IndexOf("#")
            TextBoxRig3_pos2 = TextBoxRig3_msname2.IndexOf("#")
            TextBoxRig4_pos2 = TextBoxRig4_msname2.IndexOf("#")
            TextBoxRig5_pos2 = TextBoxRig5_msname2.IndexOf("#")
            TextBoxRig6_pos2 = TextBoxRig6_msname2.IndexOf("#")
            TextBoxRig7_pos2 = TextBoxRig7_msname2.IndexOf("#")
            TextBoxRig8_pos2 = TextBoxRig8_msname2.IndexOf("#")
            TextBoxRig9_pos2 = TextBoxRig9_msname2.IndexOf("#")
            TextBoxRig10_pos2 = TextBoxRig10_msname2.IndexOf("#")

            TextBoxRig1_tks2 = TextBoxRig1_msname2.Substring(0, TextBoxRig1_pos2)
            TextBoxRig2_tks2 = TextBoxRig2_msname2.Substring(0, TextBoxRig2_pos2)
            TextBoxRig3_tks2 = TextBoxRig3_msname2.Substring(0, TextBoxRig3_pos2)
            TextBoxRig4_tks2 = TextBoxRig4_msname2.Substring(0, TextBoxRig4_pos2)
            TextBoxRig5_tks2 = TextBoxRig5_msname2.Substring(0, TextBoxRig5_pos2)
            TextBoxRig6_tks2 = TextBoxRig6_msname2.Substring(0, TextBoxRig6_pos2)
            TextBoxRig7_tks2 = TextBoxRig7_msname2.Substring(0, TextBoxRig7_pos2)
            TextBoxRig8_tks2 = TextBoxRig8_msname2.Substring(0, TextBoxRig8_pos2)
            TextBoxRig9_tks2 = TextBoxRig9_msname2.Substring(0, TextBoxRig9_pos2)
            TextBoxRig10_tks2 = TextBoxRig10_msname2.Substring(0, TextBoxRig10_pos2)

            TextBoxRig1.Text = TextBoxRig1_tks2
            TextBoxRig2.Text = TextBoxRig2_tks2
            TextBoxRig3.Text = TextBoxRig3_tks2
            TextBoxRig4.Text = TextBoxRig4_tks2
            TextBoxRig5.Text = TextBoxRig5_tks2
            TextBoxRig6.Text = TextBoxRig6_tks2
            TextBoxRig7.Text = TextBoxRig7_tks2
            TextBoxRig8.Text = TextBoxRig8_tks2
            TextBoxRig9.Text = TextBoxRig9_tks2
            TextBoxRig10.Text = TextBoxRig10_tks2

            ' The four numbered boxes are trimmed at '#' exactly like the rig boxes.
            Dim TextBox54_msname As String
            Dim TextBox55_msname As String
            Dim TextBox56_msname As String
            Dim TextBox57_msname As String

            Dim TextBox54_pos As Integer
            Dim TextBox55_pos As Integer
            Dim TextBox56_pos As Integer
            Dim TextBox57_pos As Integer

            Dim TextBox54_tks As String
            Dim TextBox55_tks As String
            Dim TextBox56_tks As String
            Dim TextBox57_tks As String
            TextBox54_msname = TextBox54.Text
            TextBox55_msname = TextBox55.Text
            TextBox56_msname = TextBox56.Text
            TextBox57_msname = TextBox57.Text

            TextBox54_pos = TextBox54_msname.IndexOf("#")
            TextBox55_pos = TextBox55_msname.IndexOf("#")
            TextBox56_pos = TextBox56_msname.IndexOf("#")
            TextBox57_pos = TextBox57_msname.IndexOf("#")

            TextBox54_tks = TextBox54_msname.Substring(0, TextBox54_pos)
            TextBox55_tks = TextBox55_msname.Substring(0, TextBox55_pos)
            TextBox56_tks = TextBox56_msname.Substring(0, TextBox56_pos)
            TextBox57_tks = TextBox57_msname.Substring(0, TextBox57_pos)

            TextBox54.Text = TextBox54_tks
            TextBox55.Text = TextBox55_tks
            TextBox56.Text = TextBox56_tks
            TextBox57.Text = TextBox57_tks

            ' TextColor
            If Conf_TextBox8.Text = "" Then Conf_TextBox8.Text = "Yellow"
            ' Color.FromName turns the stored name into the box's background, so each swatch shows
            ' both the colour name and the colour itself. An empty box is first given the default
            ' name, which then stays in its Text. All nine TextBox8 swatches default to Yellow.
            Conf_TextBox8.BackColor = Color.FromName(Conf_TextBox8.Text)   '  CD_disp /Conf    Color Load(TextColor)
            If My_TextBox8.Text = "" Then My_TextBox8.Text = "Yellow"
            My_TextBox8.BackColor = Color.FromName(My_TextBox8.Text)   '  CD_disp /My    Color Load(TextColor)
            If Ur_TextBox8.Text = "" Then Ur_TextBox8.Text = "Yellow"
            Ur_TextBox8.BackColor = Color.FromName(Ur_TextBox8.Text)   '  CD_disp /Ur    Color Load(TextColor)
            If ALL_TextBox8.Text = "" Then ALL_TextBox8.Text = "Yellow"
            ALL_TextBox8.BackColor = Color.FromName(ALL_TextBox8.Text)  '  CD_disp /ALL   Color Load(TextColor)

            If F1_TextBox8.Text = "" Then F1_TextBox8.Text = "Yellow"
            F1_TextBox8.BackColor = Color.FromName(F1_TextBox8.Text)   '  CD_disp /Free1    Color Load(TextColor)
            If F2_TextBox8.Text = "" Then F2_TextBox8.Text = "Yellow"
            F2_TextBox8.BackColor = Color.FromName(F2_TextBox8.Text)   '  CD_disp /Free2    Color Load(TextColor)

            If Rem_TextBox8.Text = "" Then Rem_TextBox8.Text = "Yellow"
            Rem_TextBox8.BackColor = Color.FromName(Rem_TextBox8.Text)   '  CD_disp /Rem    Color Load(TextColor)
            If Rig_TextBox8.Text = "" Then Rig_TextBox8.Text = "Yellow"
            Rig_TextBox8.BackColor = Color.FromName(Rig_TextBox8.Text)   '  CD_disp /Rig    Color Load(TextColor)
            If Qth_TextBox8.Text = "" Then Qth_TextBox8.Text = "Yellow"
            Qth_TextBox8.BackColor = Color.FromName(Qth_TextBox8.Text)   '  CD_disp /Qth    Color Load(TextColor)

            ' Fontcolor
            If Conf_TextBox3.Text = "" Then Conf_TextBox3.Text = "Red"
            ' The TextBox3 swatches for Conf, My, Ur, ALL, F1 and F2 default to Red.
            Conf_TextBox3.BackColor = Color.FromName(Conf_TextBox3.Text)   '  CD_disp /Conf    Color Load(Fontcolor)
            If My_TextBox3.Text = "" Then My_TextBox3.Text = "Red"
            My_TextBox3.BackColor = Color.FromName(My_TextBox3.Text)   '  CD_disp /My    Color Load(Fontcolor)
            If Ur_TextBox3.Text = "" Then Ur_TextBox3.Text = "Red"
            Ur_TextBox3.BackColor = Color.FromName(Ur_TextBox3.Text)   '  CD_disp /Ur    Color Load(Fontcolor)
            If ALL_TextBox3.Text = "" Then ALL_TextBox3.Text = "Red"
            ALL_TextBox3.BackColor = Color.FromName(ALL_TextBox3.Text)  '  CD_disp /ALL   Color Load(Fontcolor)

            If F1_TextBox3.Text = "" Then F1_TextBox3.Text = "Red"
            F1_TextBox3.BackColor = Color.FromName(F1_TextBox3.Text)   ' CD_disp /Free1   Color Load(Fontcolor)
            If F2_TextBox3.Text = "" Then F2_TextBox3.Text = "Red"
            F2_TextBox3.BackColor = Color.FromName(F2_TextBox3.Text)   ' CD_disp /Free2   Color Load(Fontcolor)

            ' The Rem, Rig and Qth font-colour swatches default to Yellow rather than Red.
            If Rem_TextBox3.Text = "" Then Rem_TextBox3.Text = "Yellow"
            Rem_TextBox3.BackColor = Color.FromName(Rem_TextBox3.Text)   '  CD_disp /rem    Color Load(Fontcolor)
            If Rig_TextBox3.Text = "" Then Rig_TextBox3.Text = "Yellow"
            Rig_TextBox3.BackColor = Color.FromName(Rig_TextBox3.Text)   '  CD_disp /rig    Color Load(Fontcolor)
            If Qth_TextBox3.Text = "" Then Qth_TextBox3.Text = "Yellow"
            Qth_TextBox3.BackColor = Color.FromName(Qth_TextBox3.Text)   '  CD_disp /qth    Color Load(Fontcolor)
        Catch ex As Exception
            ' The whole routine sits inside one Try. An exception at any step therefore leaves
            ' every later box untrimmed or uncoloured, and the message names this routine.
            MessageBox.Show(" Error !!   QSLp_LOAD_FreeRigQthTXT_TxtColor()      " + ControlChars.NewLine + "Error:" + ex.Message)
        End Try
    End Sub
    '  QSLp Load時に QSLの Free_disp、rig、Qth に使用するテキストをロードする.....終了　（QSL.DATには入っていません）
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub QSLp_Tate_Yoko_SET()
        ' Landscape is tested first and clears CheckBox14, so when both boxes are checked only the
        ' landscape layout is applied. When neither is checked nothing is moved, loaded or
        ' resized, though the JARL_CALL_SET step at the end still runs.
        Try
            If CheckBox13.Checked = True Then
                ' Yoko_QSLp
                Me.TabControl1.Location = New Size(589, 2)
                ' The Full Screen checkbox, the spinner and the ReLoad button sit just left of the
                ' tab control. For landscape the tab control is at x 589; portrait moves it to x
                ' 405.
                Me.CheckBox18.Location = New Point(513, 1)   'Full Screenボタン再配置
                Me.NumericUpDown1.Location = New Point(528, 1)   'NumericUpDown1再配置
                Me.Button4.Location = New Point(563, 1)   'ReLoad ボタン再配置
                If CheckBox13.Checked = True Then
                    ' Loaded at once: under Mono a LoadAsync while the caller's own LoadAsync of
                    ' this box is still running throws. Clearing the other picture box leaves only
                    ' one card image shown.
                    Me.PictureBox18.Load((MyPath_exe + "\YokoQSLp.jpg").Replace("\", "/"))
                    Me.PictureBox19.Image = Nothing
                End If
                ' Clearing the other option keeps the two layouts exclusive, and the red fore
                ' colour marks which one is active.
                CheckBox14.Checked = False
                Me.CheckBox13.ForeColor = Color.Red
                Me.CheckBox14.ForeColor = Color.Black
                ' These are the form and card sizes for landscape. The card picture box is 583 by
                ' 398, and the portrait branch swaps these to 398 by 583.
                Me.Width = 1300
                Me.Height = 565
                Me.PictureBox1.Width = 583
                Me.PictureBox1.Height = 398
            End If
            If CheckBox14.Checked = True Then
                ' Tate_QSLp
                Me.TabControl1.Location = New Size(405, 2)
                Me.CheckBox18.Location = New Point(328, 1)   'Full Screenボタン再配置
                Me.NumericUpDown1.Location = New Point(342, 1)   'NumericUpDown1再配置
                Me.Button4.Location = New Point(378, 1)   'ReLoad ボタン再配置
                If CheckBox14.Checked = True Then
                    ' Portrait loads TateQSLp.jpg into PictureBox19 and clears PictureBox18, the
                    ' reverse of the landscape branch.
                    Me.PictureBox19.Load((MyPath_exe + "\TateQSLp.jpg").Replace("\", "/"))
                    Me.PictureBox18.Image = Nothing
                End If
                CheckBox13.Checked = False
                Me.CheckBox14.ForeColor = Color.Red
                Me.CheckBox13.ForeColor = Color.Black
                Me.Width = 1115
                Me.Height = 630
                Me.PictureBox1.Width = 398
                Me.PictureBox1.Height = 583
            End If
            ' This runs after either layout, and also when neither layout box is checked.
            If CheckBox7.Checked = True Then Call JARL_CALL_SET()     '  JARL call名checkの設定　JARLデータを使う時 CheckBox7.Checked = True
        Catch ex As Exception
            MessageBox.Show("QSLp      Tate / Yoko           Error !!   QSLp_Tate_Yoko_SET()" + ControlChars.NewLine + "Error:" + ex.Message)
        End Try
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '  HamlogのWin 7/8での取り込み方法

    Private Sub HamData()
        Try
            ' Every field the import writes is blanked first, so a value from the previous contact
            ' cannot survive. For example, a time line with neither J nor U leaves TextBox7 empty.
            ' Refresh repaints the cleared boxes before the fetch starts.
            TextBox5.Text = ""     ' C/S    = call符号
            TextBox6.Text = ""  'このTextBoxはQTHには不要
            TextBox7.Text = ""     ' JST    = 日時、時刻
            TextBox8.Text = ""     ' MEmo   = signal レポート    
            TextBox10.Text = ""     ' Mhz    = 周波数            
            TextBox4.Text = ""     '        = 周波数 m        
            TextBox11.Text = ""     ' MODE   = 電波型式
            TextBox29.Text = ""     '        = call符号
            TextBox19.Text = ""     '        = full の保存（テンポラリ）
            TextBox12.Text = ""
            TextBox13.Text = ""

            Me.Refresh()

            ' CheckBox46 picks the fetch path. Checked, the routine sends a window message to the
            ' running logging program; unchecked, it pastes the clipboard into TextBox19.
            If CheckBox46.Checked = True Then

                Dim cName10_Hamlog, wName10_Hamlog As String
                Dim IntPtrvalue10_Hamlog As Integer
                cName10_Hamlog = "TThwin"
                wName10_Hamlog = Nothing
                ' FindWindow32 looks the window up by class name only. A result below 1 means no
                ' such window exists, and the routine shows a message and leaves before anything
                ' is sent or parsed.
                IntPtrvalue10_Hamlog = FindWindow32(cName10_Hamlog, wName10_Hamlog)
                If IntPtrvalue10_Hamlog < 1 Then
                    'Hamlogが起動されていない
                    MsgBox("'HamLog が起動されていませんので起動してください。" + ControlChars.CrLf + "このボタンの操作にはHamlogが必要です。")
                    Exit Sub
                End If

                If HamlogEditON = "" Then Call HamlogwEdit_END()   ' Hamlogとデータのやりとりをする

                Dim strMsg10, h_MSG10 As String
                Dim msgdata10 As COPYDATASTRUCT
                Dim param_hh10 As Integer
                Dim return10 As Integer

                h_MSG10 = " "
                strMsg10 = ControlChars.CrLf                ' データー終了を意味する引数
                Dim msgdata10c(32) As String                 ' 送信データを 受け取り

                TextBox127.Text = "118"
                TextBox128.Text = "0"

                ' The request parameters pass through TextBox127 and TextBox128. The text is split
                ' on a single space; "118" holds none, so the array has one element, and
                ' Convert.ToInt32 makes it dwData.
                msgdata10c = TextBox127.Text.Split(CChar(h_MSG10))
                param_hh10 = Convert.ToInt32(msgdata10c(0))

                msgdata10.dwData = param_hh10
                msgdata10.cbData = Convert.ToInt32(TextBox128.Text)
                ' cbData is 0 here, and lpData is the text of TextBox19, which was cleared above.
                ' The form's own handle goes as wParam so the receiver can identify the sender.
                msgdata10.lpData = TextBox19.Text

                '*****
                return10 = SendMessage(IntPtrvalue10_Hamlog, WM_COPYDATA, CType(Me.Handle, Integer), msgdata10)
                '*****
            Else
                '  従来（Vista）の方法
                TextBox19.Paste()
            End If

            ' From here the record in TextBox19 is read as CRLF-terminated lines in a fixed order:
            ' call, a second field, time, report, second report, frequency, mode, five more
            ' fields, remark, rig and QTH. Each step takes the text up to the next CRLF, then
            ' removes it together with the two CRLF characters. If a CRLF is missing, IndexOf
            ' returns -1 and Substring throws. The Catch then shows its message and HamData2 is
            ' never reached.
            Dim HamData00, HamData0_0 As String
            Dim ArrayNo0, MyTime2, MyTime3, MyTime4, ArrayNo5, ArrayNo8, ArrayNo9, ArrayNo10, ArrayNo11, ArrayNo12, ArrayNo13, ArrayNo14, ArrayNo15 As Integer
            Dim Get_MyTime, Get_RST, Get_RST2, Get_Mhz, Get_K, Get_EasyPal, Get_JT65, Get_JT654, Get_FT8, Get_JT9, Get_Rem, Get_Rig, Get_QTH As String
            Dim true_false As Boolean

            '          Call名の取り込み部分
            Dim msgindex, linefeed1 As Integer
            Dim tmp As String
            HamData00 = TextBox19.Text
            HamData00 = HamData00.Remove(0, msgindex)
            ' The first line is the call sign as sent, with any suffix still attached.
            linefeed1 = HamData00.IndexOf(ControlChars.CrLf)
            tmp = HamData00.Substring(0, linefeed1)
            TextBox5.Text = tmp
            HamData00 = HamData00.Remove(0, linefeed1 + 2)  '******   1行目ここまで     ******

            ArrayNo0 = HamData00.IndexOf(ControlChars.CrLf)
            HamData0_0 = HamData00.Substring(0, ArrayNo0)
            ' The second line gets "20" put in front of it, so a value starting "24" reads "2024".
            TextBox166.Text = "20" + HamData0_0
            HamData00 = HamData00.Remove(0, ArrayNo0 + 2)  '*******   2行目ここまで     ******

            ''        JST 時刻の取り込み部分
            MyTime2 = HamData00.IndexOf(ControlChars.CrLf)
            Get_MyTime = HamData00.Substring(0, MyTime2)

            ''        JST 時刻Hamlog　Data 取り込み部分  ( UTCかJSTか判別してそれを取り出し)
            Dim MyTime00UTC, MyTime00JST As Boolean
            Dim zMeasg4_3 As String
            ' A letter J or U in the time is replaced by a label, so "1230J" becomes "1230 JST".
            ' Both tests run on the raw line, so if it held both letters the UTC result would win.
            MyTime00JST = Get_MyTime.Contains("J")
            If MyTime00JST = True Then
                zMeasg4_3 = Get_MyTime.Replace("J", " JST")
                TextBox7.Text = zMeasg4_3  '   JST     = 日時、時刻
            End If

            MyTime00UTC = Get_MyTime.Contains("U")
            If MyTime00UTC = True Then
                zMeasg4_3 = Get_MyTime.Replace("U", " UTC")
                TextBox7.Text = zMeasg4_3  '   JST     = 日時、時刻
            End If

            HamData00 = HamData00.Remove(0, MyTime2 + 2)   '*******   3行目ここまで     ******

            ''          Signal のHamlog　Data 取り込み部分
            MyTime3 = HamData00.IndexOf(ControlChars.CrLf)
            Get_RST = HamData00.Substring(0, MyTime3)
            Dim zMeasg8, zMeasg9_2 As String
            ' Only an uppercase "DB" is rewritten to "dB" in the report.
            zMeasg8 = Get_RST.Replace("DB", "dB")
            TextBox8.Text = zMeasg8  '   MEmo dB     = signal レポート
            HamData00 = HamData00.Remove(0, MyTime3 + 2)
            ' The fifth line, a second report, is read and stepped over without reaching any box.
            MyTime4 = HamData00.IndexOf(ControlChars.CrLf)
            Get_RST2 = HamData00.Substring(0, MyTime4)
            zMeasg9_2 = Get_RST2.Replace("DB", "dB")
            HamData00 = HamData00.Remove(0, MyTime4 + 2)

            '   MHzの取り込み部分
            Dim MhzArray As Integer
            ' The sixth line is the frequency text, shown unchanged in TextBox10.
            MhzArray = HamData00.IndexOf(ControlChars.CrLf)
            Get_Mhz = HamData00.Substring(0, MhzArray)
            TextBox10.Text = Get_Mhz
            Dim zMeasg, Mhz1 As String
            zMeasg = TextBox10.Text    ' MhzをTextBox10から読み込む
            ' Mhz1 is the frequency with " MHz" removed, and Button14's caption picks the unit
            ' shown in TextBox4. For "K" the string is converted and multiplied as a number, so
            ' "7.025" gives "7025 KHz". A caption other than M, K or m leaves TextBox4 empty.
            Mhz1 = zMeasg.Replace(" MHz", "")
            If Button14.Text = "M" Then
                TextBox4.Text = Mhz1 + " MHz"
            End If
            If Button14.Text = "K" Then
                TextBox4.Text = (Mhz1 * 1000) & " KHz"
            End If

            '  MHzから mに変換
            Dim CD_disp_Mhz_Int As Double
            Dim CD_disp_Mhz_Int3 As Integer
            If Button14.Text = "m" Then
                ' Assigning the text to a Double parses it. Non-numeric text throws here and goes
                ' to the Catch.
                CD_disp_Mhz_Int = Mhz1
                ' The wavelength is 300 divided by the MHz, rounded to a whole metre. For example,
                ' 1.8 gives 167 m and 7.025 gives 43 m. A frequency of 0 gives infinity, and
                ' storing that in an Integer throws OverflowException, which lands in the Catch
                ' below.
                CD_disp_Mhz_Int3 = 300 / CD_disp_Mhz_Int
                TextBox4.Text = CStr(CD_disp_Mhz_Int3) + " m"
            End If
            HamData00 = HamData00.Remove(0, MhzArray + 2)
            ArrayNo5 = HamData00.IndexOf(ControlChars.CrLf)
            Get_K = HamData00.Substring(0, ArrayNo5)
            Dim zMeasg5 As String
            ' EASYPAL is shown as EasyPal. For the five exact mode strings tested below, the
            ' report gains a " dB" unit; any other mode, including lowercase spellings, leaves the
            ' report as it was.
            zMeasg5 = Get_K.Replace("EASYPAL", "EasyPal")
            If zMeasg5 = "EasyPal" Then
                TextBox8.Text = TextBox8.Text + " dB"
            End If
            If zMeasg5 = "JT65" Then
                TextBox8.Text = TextBox8.Text + " dB"
            End If
            If zMeasg5 = "JT65A" Then
                TextBox8.Text = TextBox8.Text + " dB"
            End If
            If zMeasg5 = "JT9" Then
                TextBox8.Text = TextBox8.Text + " dB"
            End If
            If zMeasg5 = "JT9-1" Then
                TextBox8.Text = TextBox8.Text + " dB"
            End If
            TextBox11.Text = zMeasg5  '   mode     = 電波型式
            HamData00 = HamData00.Remove(0, ArrayNo5 + 2)

            ' Lines eight to twelve go unchanged into TextBox101, TextBox103, TextBox105,
            ' TextBox12 and TextBox13.
            ArrayNo8 = HamData00.IndexOf(ControlChars.CrLf)
            Get_EasyPal = HamData00.Substring(0, ArrayNo8)
            TextBox101.Text = Get_EasyPal

            HamData00 = HamData00.Remove(0, ArrayNo8 + 2)
            ArrayNo9 = HamData00.IndexOf(ControlChars.CrLf)
            Get_JT65 = HamData00.Substring(0, ArrayNo9)
            TextBox103.Text = Get_JT65
            HamData00 = HamData00.Remove(0, ArrayNo9 + 2)

            ArrayNo10 = HamData00.IndexOf(ControlChars.CrLf)
            Get_JT654 = HamData00.Substring(0, ArrayNo10)
            TextBox105.Text = Get_JT654

            HamData00 = HamData00.Remove(0, ArrayNo10 + 2)
            ArrayNo11 = HamData00.IndexOf(ControlChars.CrLf)
            Get_FT8 = HamData00.Substring(0, ArrayNo11)
            TextBox12.Text = Get_FT8

            HamData00 = HamData00.Remove(0, ArrayNo11 + 2)
            ArrayNo12 = HamData00.IndexOf(ControlChars.CrLf)
            Get_JT9 = HamData00.Substring(0, ArrayNo12)
            TextBox13.Text = Get_JT9

            '         Rem / Rig/Qthの取り込み
            HamData00 = HamData00.Remove(0, ArrayNo12 + 2)
            ' RadioButton1 sends the remark line to TextBox15, otherwise to TextBox109.
            ' RadioButton2 below does the same for the rig line, so if both were checked the rig
            ' would overwrite the remark in TextBox15.
            If RadioButton1.Checked = True Then
                TextBox15.Text = ""
                ArrayNo13 = HamData00.IndexOf(ControlChars.CrLf)
                Get_Rem = HamData00.Substring(0, ArrayNo13)
                TextBox15.Text = Get_Rem

                HamData00 = HamData00.Remove(0, ArrayNo13 + 2)
            Else
                ArrayNo13 = HamData00.IndexOf(ControlChars.CrLf)
                Get_Rem = HamData00.Substring(0, ArrayNo13)
                TextBox109.Text = Get_Rem

                HamData00 = HamData00.Remove(0, ArrayNo13 + 2)
            End If

            ' The rig line goes to TextBox15 when RadioButton2 is checked, otherwise to
            ' TextBox111. Either way the line is consumed.
            If RadioButton2.Checked = True Then
                TextBox15.Text = ""
                ArrayNo14 = HamData00.IndexOf(ControlChars.CrLf)
                Get_Rig = HamData00.Substring(0, ArrayNo14)
                TextBox15.Text = Get_Rig

                HamData00 = HamData00.Remove(0, ArrayNo14 + 2)
            Else
                ArrayNo14 = HamData00.IndexOf(ControlChars.CrLf)
                Get_Rig = HamData00.Substring(0, ArrayNo14)
                TextBox111.Text = Get_Rig

                HamData00 = HamData00.Remove(0, ArrayNo14 + 2)
            End If

            ' The QTH line must also end in CRLF, or Substring throws. Its value in TextBox113
            ' drives the lowercase and tab choices below.
            ArrayNo15 = HamData00.IndexOf(ControlChars.CrLf)
            Get_QTH = HamData00.Substring(0, ArrayNo15)
            TextBox113.Text = Get_QTH
            HamData00 = HamData00.Remove(0, ArrayNo15 + 2)

            ''''    QSLカード送付用の Call名　"/"の処理
            true_false = TextBox5.Text.Contains("/")   ' QSLカード送付用のCall名　を取得
            ' TextBox29 keeps the call only up to the first "/", so "AB1CD/P" becomes "AB1CD". A
            ' call without "/" is copied as it is.
            If true_false = True Then
                Dim position_of_slash As String
                position_of_slash = TextBox5.Text.IndexOf("/")    ' 「/」の位置　（Call名＋「/」　+ m / p等）
                TextBox29.Text = TextBox5.Text.Substring(0, CInt(position_of_slash))  ' "/"  の手前までをTextBox29に入れる
            Else
                TextBox29.Text = TextBox5.Text

            End If

            ' When the QTH field is "8", the lowercase-call option is switched off for this record
            ' and its earlier state is saved in TextBox115 as ON or OFF. TextBox16 is left empty.
            If TextBox113.Text = "8" Then       '  QTHの時  
                If CheckBox6.Checked = True Then
                    CheckBox6.Checked = False
                    CheckBox6.ForeColor = Color.Black
                    TextBox115.Text = "ON"
                Else
                    TextBox115.Text = "OFF"
                End If
                TextBox16.Text = ""
            Else
                TextBox16.Text = ""

                ' Otherwise a checked CheckBox6 puts the lowercase of the slash-stripped call into
                ' TextBox16, so "AB1CD/P" gives "ab1cd". Sleep holds the UI thread for
                ' THW_Get_CALL milliseconds before the conversion.
                If CheckBox6.Checked = True Then   '  CALL名の小文字変換
                    CheckBox6.ForeColor = Color.Red
                    TextBox16.Text = TextBox29.Text
                    System.Threading.Thread.Sleep(THW_Get_CALL)   'スリープ
                    Dim change_it6, convert_it6 As String
                    change_it6 = TextBox16.Text
                    convert_it6 = StrConv(change_it6, VbStrConv.Lowercase, 0)     ' CallをLowerCaseへコンバートする
                    TextBox16.Text = convert_it6         'これで TextBox16 に lowercase call をセットしている

                ElseIf TextBox115.Text = "ON" Then
                    CheckBox6.Checked = True
                    CheckBox6.ForeColor = Color.Red
                    TextBox16.Text = TextBox5.Text
                    System.Threading.Thread.Sleep(THW_Get_CALL)   'スリープ
                    Dim change_it7, convert_it7 As String
                    change_it7 = TextBox16.Text
                    convert_it7 = StrConv(change_it7, VbStrConv.Lowercase, 0)     ' CallをLowerCaseへコンバートする
                    TextBox16.Text = convert_it7         'これで TextBox16 に lowercase call をセットしている
                Else
                End If
            End If

            '''''''''''''''''''''''''''''       すでにQSO　Data はHamlogから取り込み済  '''''''''''''''''''''''''''''''''''''''''''''
            '            QTH Button Action を DX / DT　行なう
            If CheckBox11.Checked = True Then
                ' With CheckBox11 on, an "8" QTH forces TabPage19 and TabPage7. Any other value,
                ' or CheckBox11 off, picks pages from DX_QTH and DX_Msg: values 0 to 3 map in
                ' order to TabPage16 to TabPage19 and TabPage4 to TabPage7. Values outside 0 to 3
                ' keep the current tab.
                If TextBox113.Text = "8" Then      'QTH
                    Me.TabControl5.SelectedTab = Me.TabPage19
                    TabControl2.SelectedTab = Me.TabPage7
                Else
                    If DX_QTH = 0 Then
                        Me.TabControl5.SelectedTab = Me.TabPage16
                    End If
                    If DX_QTH = 1 Then
                        Me.TabControl5.SelectedTab = Me.TabPage17
                    End If
                    If DX_QTH = 2 Then
                        Me.TabControl5.SelectedTab = Me.TabPage18
                    End If
                    If DX_QTH = 3 Then
                        Me.TabControl5.SelectedTab = Me.TabPage19
                    End If
                    If DX_Msg = 0 Then
                        Me.TabControl2.SelectedTab = Me.TabPage4
                    End If
                    If DX_Msg = 1 Then
                        Me.TabControl2.SelectedTab = Me.TabPage5
                    End If
                    If DX_Msg = 2 Then
                        Me.TabControl2.SelectedTab = Me.TabPage6
                    End If
                    If DX_Msg = 3 Then
                        Me.TabControl2.SelectedTab = Me.TabPage7
                    End If
                End If
            Else
                If DX_QTH = 0 Then
                    Me.TabControl5.SelectedTab = Me.TabPage16
                End If
                If DX_QTH = 1 Then
                    Me.TabControl5.SelectedTab = Me.TabPage17
                End If
                If DX_QTH = 2 Then
                    Me.TabControl5.SelectedTab = Me.TabPage18
                End If
                If DX_QTH = 3 Then
                    Me.TabControl5.SelectedTab = Me.TabPage19
                End If
                If DX_Msg = 0 Then
                    Me.TabControl2.SelectedTab = Me.TabPage4
                End If
                If DX_Msg = 1 Then
                    Me.TabControl2.SelectedTab = Me.TabPage5
                End If
                If DX_Msg = 2 Then
                    Me.TabControl2.SelectedTab = Me.TabPage6
                End If
                If DX_Msg = 3 Then
                    Me.TabControl2.SelectedTab = Me.TabPage7
                End If
            End If
            ' HamData2 runs only after every line has parsed. An exception anywhere above skips
            ' it.
            Call HamData2()
        Catch ex As Exception
            MessageBox.Show("Hamlog Data の取り込み時エラーが発生しました。このエラーは・・・" + ControlChars.NewLine + "Win7 / Win8 では Hamlog の起動を「管理者の権限」で起動する必要がある場合があります。" + ControlChars.NewLine + ControlChars.NewLine + "また、Hamlog のバージョン違い等でうまく交信情報が取り込めない可能性があります。" + ControlChars.NewLine + "また、「D/IN」以外に「C/P」にチェックを入れて" + ControlChars.NewLine + "Hamlogのメイン画面のQSLp発行局の上で右クリックして「このデータをコピー」を選択して取り込んで見てください。" + ControlChars.NewLine + "Error:" + ex.Message)
        End Try
    End Sub

End Class
