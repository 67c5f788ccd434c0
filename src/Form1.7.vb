' Form1_Load prepares the main form at startup, and QSLp_LOAD_Location_SET places the overlay
' pictures from saved coordinates. Form1_Load builds the working paths from MyPath and fills the
' controls with sample card values. It then makes sure the working folders and the default
' template and bitmaps exist beside the program, copying them from the QSLpBMP folder when
' missing. Next it loads the settings with LOAD_ini_File and LOAD_ini_SET, and the default
' 1010p.QSLp template with QSLp_LOAD_ini and QSLp_LOAD_ini_SET. Last, it points the file watcher
' at QSLpSave and starts the timers.
Imports System.Runtime.InteropServices '追加ATOK
Imports System.Runtime.Serialization.Formatters.Binary
Imports System
Imports System.Drawing
Imports System.IO
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports TKMP

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '↓↓↓↓↓↓ Form1_Load開始 ↓↓↓↓↓↓↓↓(6)    'Form1.vb 初期設定
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each Try block stands alone: a failure inside one shows a message naming that block
        ' (1_Try_1 to 1_Try_6), and loading goes on with the next step.
        Try

            ' All working paths derive from MyPath, so these must be set before any folder or file
            ' step below.
            ' The stamps load from a file:// address, which takes the "\" joins on Mono too, and
            ' at once: under Mono a LoadAsync while the box's last one still runs throws.
            MyPath_JARL = "file://" & MyPath & "\JARL_CALL"
            For Each Stamp As PictureBox In {PictureBox61, PictureBox62, PictureBox63, PictureBox64, PictureBox65, PictureBox66}
                Stamp.WaitOnLoad = True
            Next
            ' MyPath_exe is the working folder and MyPath_BMP holds the bundled defaults; for
            ' example, with MyPath = C:\App the template is copied from C:\App\QSLpBMP\1010p.QSLp
            ' to C:\App\1010p.QSLp.
            MyPath_exe = MyPath        '*.exe, QSLp_Default, Setup
            MyPath_BMP = MyPath & "\QSLpBMP"

            '-------------------- (3)-2-2
            Me.Left = THW_QSL
            ' Left and Top both take THW_QSL, so the window opens at the same offset on both axes.
            Me.Top = THW_QSL

            ' StretchImage scales the preview to the box size whatever the image's aspect ratio.
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage

            CheckBox1.Checked = False
            CheckBox1.ForeColor = Color.Black

            '--------------------  'E Mail Notice Message1~4
            LinkLabel1.LinkVisited = False
            ' Clearing LinkVisited on all five links shows them in the unvisited colour at each
            ' start.
            LinkLabel2.LinkVisited = False
            LinkLabel3.LinkVisited = False
            LinkLabel4.LinkVisited = False
            LinkLabel5.LinkVisited = False

            ' Both groups of four boxes (41 to 44 and 45 to 48) get the same placeholder: a
            ' heading line and a Japanese note saying the text is attached to the mail.
            TextBox41.Text = "E Mail Message1" _
                & vbNewLine & "メールに添付されます。"

            TextBox42.Text = "E Mail Message2" _
                & vbNewLine & "メールに添付されます。"

            TextBox43.Text = "E Mail Message3" _
                & vbNewLine & "メールに添付されます。"

            TextBox44.Text = "E Mail Message4" _
                & vbNewLine & "メールに添付されます。"

            '--------------------  'E Mail Notice Message1~4

            TextBox45.Text = "E Mail Message1" _
                & vbNewLine & "メールに添付されます。"

            TextBox46.Text = "E Mail Message2" _
                & vbNewLine & "メールに添付されます。"

            TextBox47.Text = "E Mail Message3" _
                & vbNewLine & "メールに添付されます。"

            TextBox48.Text = "E Mail Message4" _
                & vbNewLine & "メールに添付されます。"

            ' The ten rig boxes and four QTH boxes are emptied first; only TextBoxRig1 and
            ' TextBox54 are then refilled with sample text further down, so the rest start blank.
            TextBoxRig1.Text = ""
            TextBoxRig2.Text = ""
            TextBoxRig3.Text = ""
            TextBoxRig4.Text = ""
            TextBoxRig5.Text = ""
            TextBoxRig6.Text = ""
            TextBoxRig7.Text = ""
            TextBoxRig8.Text = ""
            TextBoxRig9.Text = ""
            TextBoxRig10.Text = ""

            TextBox54.Text = ""
            TextBox55.Text = ""
            TextBox56.Text = ""
            TextBox57.Text = ""

            ' EndVer and EndVerQSLp take the version text that Label45 has before anything changes
            ' it, and Label67 mirrors the same text.
            EndVer = Label45.Text   '終了時 保存(1)
            EndVerQSLp = Label45.Text   '終了時 保存(1)
            Label67.Text = Label45.Text

            Label45.Location = New Point(0, 0)

            ' From here the boxes get sample card contents. The even-numbered boxes from 100 to
            ' 122 hold captions and their partner boxes hold values; for example, TextBox110
            ' "BAND" pairs with TextBox10 "144.450".
            TextBox100.Text = "ToRadio"

            ' TextBox20 receives the same call as TextBox5 here, and is copied from TextBox5 again
            ' after the settings load.
            TextBox5.Text = "URCALL"
            TextBox20.Text = "URCALL"
            TextBox102.Text = "DATE"
            TextBox6.Text = "2012/01/23"
            TextBox166.Text = "2012/01/23"
            TextBox104.Text = "TIME"
            TextBox7.Text = "23:59 JST"
            TextBox106.Text = "UR Sigs"
            TextBox8.Text = "-15 dB"
            TextBox110.Text = "BAND"
            TextBox10.Text = "144.450"
            TextBox112.Text = "2xMode"
            TextBox11.Text = "JT65A"   'RST
            TextBox114.Text = "RIG/ANT -"
            TextBoxRig1.Text = "YAESU FT-2000D" & vbNewLine & "12mH T2FD"

            TextBox116.Text = "QTH/QRA -"
            TextBox54.Text = "〒１００-０００１" & vbNewLine _
                    & "１番地" & vbNewLine _
                    & "山田 太郎"

            TextBox118.Text = "Remarks"
            TextBox15.Text = "Arigatou TNX FB QSO"

            MyT_TextBox2.Text = "Ur 移動地"

            TextBox122.Text = "QSL#"  '2012.01.20 追加

            TextBox123.Text = "1"  '2012.01.20 追加

            TextBox27.Text = "PM75UA"
            TextBox33.Text = "JCC"
            TextBox26.Text = "220108"

            ' The six single-letter boxes spell URCALL one character each.
            TextBox261.Text = "U"
            TextBox262.Text = "R"
            TextBox263.Text = "C"
            TextBox264.Text = "A"
            TextBox265.Text = "L"
            TextBox266.Text = "L"

            ' The four colour boxes start as "Red"; after the settings load, any of them left
            ' empty is set back to "Red".
            TextBox210.Text = "Red"
            TextBox211.Text = "Red"
            TextBox212.Text = "Red"
            TextBox213.Text = "Red"

            ' TabControl1 opens on its first tab and the other four on their second, so each of
            ' those needs at least two tabs.
            TabControl1.SelectedIndex = 0
            TabControl3.SelectedIndex = 1
            TabControl4.SelectedIndex = 1
            TabControl5.SelectedIndex = 1
            TabControl6.SelectedIndex = 1

            TextBox49.Text = ""
            TextBox3.Text = ""

            '--------------------

        Catch ex As Exception
            MessageBox.Show(" Form1_Load      1_Try_1           SetUP    Error ! !              " _
                                & vbNewLine & vbNewLine _
                                & " 初期設定①Error ! !  初期登録/設定時 Error !! です。" _
                                & vbNewLine _
                                & " support@qslmail.example   Mail PSE" & vbNewLine _
                                & "Error:" _
                                & ex.Message)
        End Try

        '-------------------- (3)-2-1
        Try


            ' Each folder or file is created or copied only when it is missing, so files already
            ' in the working folder are kept even though CopyFile is given overwrite True.
            Dim QSLp_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLp")
            If QSLp_Exists = False Then
                ' If MoveDirectory throws after CreateDirectory has succeeded, the retry in the
                ' Catch finds the folder present and skips the move. MoveDirectory passes
                ' overwrite True so the bundled QSLp contents merge into the folder just created,
                ' and the source folder no longer exists afterwards.
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLp")
                My.Computer.FileSystem.MoveDirectory(MyPath_BMP & "\QSLp", MyPath_exe & "\QSLp", True)
            End If

            Dim QSLpSave_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")
            If QSLpSave_Exists = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If

            Dim MyAD_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\Email_AD")
            If MyAD_Exists = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\Email_AD")
            End If

            Dim MyAD_Exists2 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\MyQSL")
            If MyAD_Exists2 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\MyQSL")
            End If

            ' The template and five bitmaps (M, T, H, D40, D42) are copied in this order. A
            ' missing source throws at that file, so the files after it are not tried until the
            ' retry in the Catch, which skips the ones already copied.
            Dim QSLp1010p_Exists1 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010p.QSLp")
            If QSLp1010p_Exists1 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010p.QSLp", MyPath_exe & "\1010p.QSLp", True)
            End If

            Dim QSLpSQL_Exists2 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pM.bmp")
            If QSLpSQL_Exists2 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pM.bmp", MyPath_exe & "\1010pM.bmp", True)
            End If

            Dim QSLpSAT_Exists3 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pT.bmp")
            If QSLpSAT_Exists3 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pT.bmp", MyPath_exe & "\1010pT.bmp", True)
            End If

            Dim QSLpHF_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pH.bmp")
            If QSLpHF_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pH.bmp", MyPath_exe & "\1010pH.bmp", True)
            End If

            Dim QSLpD40_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD40.bmp")
            If QSLpD40_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD40.bmp", MyPath_exe & "\1010pD40.bmp", True)
            End If

            Dim QSLpD42_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD42.bmp")
            If QSLpD42_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD42.bmp", MyPath_exe & "\1010pD42.bmp", True)
            End If

        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_2       SetUP Error ! !  If you see this message,please close this software once " _
                                & vbNewLine & " Next, restart in administrator     " _
                                & vbNewLine & vbNewLine _
                                & "基本設定②で Error !! が出ました。基本画像の転送 Error !!です。" _
                                & vbNewLine & "１度SOFTを終了して「 管理者の権限 」で起動してみて下さい。" _
                                & vbNewLine & "Error:" _
                                & ex.Message)

            ' This repeats the folder and file setup after the error message. An exception thrown
            ' here is caught and shown, so the layout, watcher and timer setup below still runs.
            Try
            ' Inside the retry, a step that throws again ends the retry at that point, so later
            ' entries in the list are not attempted.
            Dim QSLp_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLp")
            If QSLp_Exists = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLp")
                My.Computer.FileSystem.MoveDirectory(MyPath_BMP & "\QSLp", MyPath_exe & "\QSLp", True)
            End If

            '-------------------- (3)-2-2

            Dim QSLpSave_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\QSLpSave")
            If QSLpSave_Exists = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\QSLpSave")
            End If

            Dim MyAD_Exists As Boolean = System.IO.Directory.Exists(MyPath_exe & "\Email_AD")
            If MyAD_Exists = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\Email_AD")
            End If

            Dim MyAD_Exists2 As Boolean = System.IO.Directory.Exists(MyPath_exe & "\MyQSL")
            If MyAD_Exists2 = False Then
                My.Computer.FileSystem.CreateDirectory(MyPath_exe & "\MyQSL")
            End If

            Dim QSLp1010p_Exists1 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010p.QSLp")
            If QSLp1010p_Exists1 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010p.QSLp", MyPath_exe & "\1010p.QSLp", True)
            End If

            Dim QSLpSQL_Exists2 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pM.bmp")
            If QSLpSQL_Exists2 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pM.bmp", MyPath_exe & "\1010pM.bmp", True)
            End If

            Dim QSLpSAT_Exists3 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pT.bmp")
            If QSLpSAT_Exists3 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pT.bmp", MyPath_exe & "\1010pT.bmp", True)
            End If

            Dim QSLpHF_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pH.bmp")
            If QSLpHF_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pH.bmp", MyPath_exe & "\1010pH.bmp", True)
            End If

            Dim QSLpD40_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD40.bmp")
            If QSLpD40_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD40.bmp", MyPath_exe & "\1010pD40.bmp", True)
            End If

            Dim QSLpD42_Exists4 As Boolean = System.IO.File.Exists(MyPath_exe & "\1010pD42.bmp")
            If QSLpD42_Exists4 = False Then
                My.Computer.FileSystem.CopyFile(MyPath_BMP & "\1010pD42.bmp", MyPath_exe & "\1010pD42.bmp", True)
            End If
            Catch ex2 As Exception
                MessageBox.Show("Form1_Load      1_Try_2" & vbNewLine & "     Error:" & ex2.Message)
            End Try

        End Try
        '----------    コンボボックスにデータをセット(Form1_Load)-------- QSLp規格  

        With ComboBox3
            ' Six card types are added and index 1 selects "Type_B", provided the list held no
            ' items before.
            .Items.Add("Type_A")
            .Items.Add("Type_B")
            .Items.Add("Type_C")
            .Items.Add("Type_D")
            .Items.Add("Type_E")
            .Items.Add("Type_F")
            .SelectedIndex = 1
        End With

        '-------------------- (4)
        LOAD_ini_File()   '設定ファイルを開く & データセット
        ' The two settings calls, like the template calls after them, run outside any Try, so an
        ' exception from them is not caught in this method and ends Form1_Load before the later
        ' steps.
        LOAD_ini_SET()

        '-------------------- (7)  '初期状態でQSLpを作成

        Me.Text = "0928-1010p                    QSLpFile = 1010p.QSLp"

        ' QSLpLoadAD must name the template before QSLp_LOAD_ini runs. The file it names is the
        ' one the folder block makes sure is present.
        QSLpLoadAD = MyPath_exe & "\1010p.QSLp"
        QSLp_LOAD_ini()
        QSLp_LOAD_ini_SET()

        '-------------------- (9)
        QSLp_LOAD_FreeRigQthTXT_TxtColor()

        Text_SearchB()

        Try

            ' FileSystemWatcher1 comes from the designer; the local variable is only a shorter
            ' name for it.
            Dim FileWatcher As FileSystemWatcher
            FileWatcher = FileSystemWatcher1

            FileWatcher.EnableRaisingEvents = True

            ' With Filter "*.*" and these NotifyFilters, creating, deleting or renaming files and
            ' folders and writing to files raise events, while attribute-only changes do not.
            FileWatcher.Filter = "*.*"
            '追加

            FileWatcher.NotifyFilter = _
                NotifyFilters.FileName _
                Or NotifyFilters.DirectoryName _
                Or NotifyFilters.LastWrite

            ' Path is assigned after events are enabled. Assigning a new Path to a running watcher
            ' restarts it on that folder. Mono's watcher sees nothing under a "\"-joined path.
            FileWatcher.Path = (MyPath_exe & "\QSLpSave").Replace("\", "/")

            '--------------------  listBox スクロールバー 表示
            With ListBox1
                ' Sorted keeps ListBox1 in alphabetical order as items are added, and the
                ' scrollbar shows even when the list is short.
                .ScrollAlwaysVisible = True
                .Sorted = True
            End With

        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_4" & vbNewLine & "     Error:" & ex.Message)
        End Try

        '-------------------- (1)-1
        Try

            ' An empty MyT_TextBox1 after the settings load is taken to mean no call sign is
            ' registered. OK then opens tab index 5, so TabControl1 must have at least six tabs.
            If MyT_TextBox1.Text = "" Then

                Dim Setup_MyCALL As DialogResult

                Setup_MyCALL = MessageBox.Show(
                           " My CALL ?  Pse SeuUP MyCALL & Mail? FTPup? Check ! !  " _
                               & vbNewLine & vbNewLine _
                               & "My CALL の登録が必要です。後、Mail? FTPup? の選択をします。" & vbNewLine _
                               & "MyCALL は必ず記入して下さい。FTPup選択時はMail 設定不要です。", _
                                "SetUP", _
                               MessageBoxButtons.OK, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button1)

                ' The box offers only an OK button, so this test checks for the OK result before
                ' switching tabs.
                If Setup_MyCALL = DialogResult.OK Then
                    TabControl1.SelectedIndex = 5
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_5" & vbNewLine & "     Error:" & ex.Message)
        End Try

        '-------------------- (1)-2

        Try

            ' These checks run after the settings load, so a stored empty colour falls back to
            ' "Red" while any other stored colour is kept.
            If TextBox210.Text = "" Then
                TextBox210.Text = "Red"
            End If
            If TextBox211.Text = "" Then
                TextBox211.Text = "Red"
            End If
            If TextBox212.Text = "" Then
                TextBox212.Text = "Red"
            End If
            If TextBox213.Text = "" Then
                TextBox213.Text = "Red"
            End If


            '-------------------- (1)-4-1

            TextBox20.Text = TextBox5.Text
            '必ず必要です。

            JARL_CALL_SET()
            ' JARL_CALL_SET runs first, after TextBox20 has been synced from TextBox5 by the line
            ' marked as required.
            QSLp_Tate_Yoko_SET()

            ' A stored caption of "His" is replaced with the same "UR Sigs" caption the sample
            ' values use.
            If TextBox106.Text = "His" Then
                TextBox106.Text = "UR Sigs"
            End If

            '-------------------- (32)-1

            E_QSLp_Name = ""
            ' Both names are cleared at each start, after the settings calls have run.
            F_QSLp_Name = ""

            '-------------------- (38)
            '追加設定  スタートアップ設定
            'Form1.vb 初期設定

            Url_QSLp = "http://qslhost.example/QSL/"
            FtpUserName = "ftpuser"
            FtpPassword = "FTP_PASSWORD"
            '2011.11.03
            FtpUrl = "ftp://qslhost.example"
            FtpDir = "/QSL/"

            '-------------------- (4)-20
            '初期状態でPictureBox18、PictureBox19にQSLp画像を載せる。

            If CheckBox13.Checked = True Then
                ' Each checked orientation loads its preview file and blanks the other box. When
                ' both are checked, the second block runs last; when neither is checked, both
                ' boxes keep what they had.
                PictureBox18.LoadAsync(MyPath_exe & "\YokoQSLp.jpg")
                PictureBox19.Image = Nothing
            End If

            If CheckBox14.Checked = True Then
                PictureBox19.LoadAsync(MyPath_exe & "\TateQSLp.jpg")
                PictureBox18.Image = Nothing
            End If

            '--------------------

            Timer1.Interval = 1000
            ' Timer1 ticks every second, Timer4 every half second, and Timer3 and Timer5 every
            ' five seconds. Timer2 gets a three-second interval but is left stopped.
            Timer1.Enabled = True

            Timer2.Interval = 3000
            Timer2.Enabled = False

            Timer3.Interval = 5000
            Timer3.Enabled = True

            Timer4.Interval = 500
            Timer4.Enabled = True

            Timer5.Interval = 5000
            Timer5.Enabled = True

            '-------------------- (11)
            Me.Refresh()

        Catch ex As Exception
            MessageBox.Show("Form1_Load      1_Try_6" & vbNewLine & "     Error:" & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Places the overlays, their check boxes and spinners from the loaded Pic*X/Pic*Y values, before
    ''' anything paints: each Paint handler copies its control's Location back into those values.
    ''' </summary>
    Private Sub QSLp_LOAD_Location_SET()

        '-------------------- (3)-3-1
        'P2、P3 左スタート位置
        PictureBox2.Location = New Point(Pic48X, Pic48Y)
        'P2-43 左スタート位置
        PictureBox48.Location = New Point(Pic48X, Pic48Y)

        ' The check box sits THW_ALL pixels left of the overlay and the spinner 30 pixels right of
        ' it; for example, with Pic48X = 200 and THW_ALL = 20, the check box lands at 180 and the
        ' spinner at 230, all on row Pic48Y.
        P2_CheckBox1.Location = New Point(Pic48X - THW_ALL, Pic48Y)
        P2_NumericUpDown1.Location = New Point(Pic48X + 30, Pic48Y)

        ' The check state picks which of the two LabelPic routines runs, and it runs only after
        ' PictureBox2 and PictureBox48 have both been placed.
        If P2_CheckBox1.Checked = True Then
            LabelPic_2()
        Else
            LabelPicX_2()
        End If

        '-------------------- (3)-3-2
        PictureBox3.Location = New Point(Pic49X, Pic49Y)
        'P2-43 左スタート位置
        PictureBox49.Location = New Point(Pic49X, Pic49Y)

        P3_CheckBox1.Location = New Point(Pic49X - THW_ALL, Pic49Y)
        P3_NumericUpDown1.Location = New Point(Pic49X + 30, Pic49Y)

        If P3_CheckBox1.Checked = True Then
            LabelPic_3()
        Else
            LabelPicX_3()
        End If

        '-------------------- (3)-3-2

        PictureBox4.Location = New Point(Pic4X, Pic4Y)
        ' These single overlays go straight to their own saved coordinates, with no partner or
        ' offset.
        PictureBox5.Location = New Point(Pic5X, Pic5Y)
        PictureBox6.Location = New Point(Pic6X, Pic6Y)
        PictureBox10.Location = New Point(Pic10X, Pic10Y)
        PictureBox12.Location = New Point(Pic12X, Pic12Y)
        PictureBox14.Location = New Point(Pic14X, Pic14Y)
        PictureBox16.Location = New Point(Pic16X, Pic16Y)
        PictureBox20.Location = New Point(Pic20X, Pic20Y)
        PictureBox22.Location = New Point(Pic22X, Pic22Y)
        PictureBox24.Location = New Point(Pic24X, Pic24Y)

        ' Each partner goes where its anchor's paint puts it, so whichever of a pair paints first
        ' keeps the loaded place.
        If CheckBox17.Checked = False Then
            ' With CheckBox17 unchecked, each partner goes 30 pixels below its anchor when
            ' CheckBox8 is checked, or 3 pixels past its right edge when CheckBox9 is checked. If
            ' both are checked, the CheckBox9 line runs later and wins; with Pic12X = 100 and a
            ' width of 80, PictureBox13 lands at 183. With CheckBox17 checked, the partners keep
            ' their current positions.
            PictureBox11.Location = New Point(Pic10X + PictureBox10.Width + 3, Pic10Y)
            If CheckBox8.Checked = True Then PictureBox13.Location = New Point(Pic12X, Pic12Y + 30)
            If CheckBox9.Checked = True Then PictureBox13.Location = New Point(Pic12X + PictureBox12.Width + 3, Pic12Y)
            If CheckBox8.Checked = True Then PictureBox21.Location = New Point(Pic20X, Pic20Y + 30)
            If CheckBox9.Checked = True Then PictureBox21.Location = New Point(Pic20X + PictureBox20.Width + 3, Pic20Y)
            If CheckBox8.Checked = True Then PictureBox23.Location = New Point(Pic22X, Pic22Y + 30)
            If CheckBox9.Checked = True Then PictureBox23.Location = New Point(Pic22X + PictureBox22.Width + 3, Pic22Y)
        End If
        ' PictureBox25 follows PictureBox24 only when Rem_CheckBox1 is checked, whatever the state
        ' of CheckBox17.
        If Rem_CheckBox1.Checked Then PictureBox25.Location = New Point(Pic24X + PictureBox24.Width + 3, Pic24Y)

        PictureBox51.Location = New Point(Pic51X, Pic51Y)

        ' PictureBox26 starts THW_ALL right of PictureBox51, and PictureBox27 starts 8 pixels past
        ' PictureBox26; with Pic51X = 50, THW_ALL = 20 and a width of 40, they land at 70 and 118.
        PictureBox26.Location = New Point(Pic51X + THW_ALL, Pic51Y)
        PictureBox27.Location = New Point(Pic51X + THW_ALL + PictureBox26.Width + 8, Pic51Y)

        CheckBox2.Location = New Point(Pic51X - THW_ALL, Pic51Y)

        PictureBox53.Location = New Point(Pic53X, Pic53Y)

        ' The same three-part layout as PictureBox51 is repeated around PictureBox53.
        PictureBox28.Location = New Point(Pic53X + THW_ALL, Pic53Y)
        PictureBox29.Location = New Point(Pic53X + THW_ALL + PictureBox28.Width + 8, Pic53Y)

        CheckBox3.Location = New Point(Pic53X - THW_ALL, Pic53Y)

        'QSLpNo
        PictureBox33.Location = New Point(Pic33X, Pic33Y)
        'BottComb
        PictureBox36.Location = New Point(Pic36X, Pic36Y)

        PictureBox30.Location = New Point(Pic30X, Pic30Y)

        ' PictureBox31 always follows PictureBox30, and PictureBox35 always follows PictureBox34,
        ' each with a 3-pixel gap and no check box deciding it.
        PictureBox31.Location = New Point(Pic30X + PictureBox30.Width + 3, Pic30Y)

        PictureBox32.Location = New Point(Pic32X, Pic32Y)

        PictureBox34.Location = New Point(Pic34X, Pic34Y)

        PictureBox35.Location = New Point(Pic34X + PictureBox34.Width + 3, Pic34Y)

        PictureBox37.Location = New Point(Pic37X, Pic37Y)

        PictureBox38.Location = New Point(Pic38X, Pic38Y)


        ' PictureBox50 and PictureBox40 share one point, as 48 and 2, 49 and 3, and 52 and 42 do.
        PictureBox50.Location = New Point(Pic50X, Pic50Y)
        PictureBox40.Location = New Point(Pic50X, Pic50Y)

        ' The check box and spinner here use the same THW_ALL and 30-pixel offsets as the
        ' PictureBox48 group.
        Obi1_CheckBox1.Location = New Point(Pic50X - THW_ALL, Pic50Y)
        Obi1_NumericUpDown1.Location = New Point(Pic50X + 30, Pic50Y)

        If Obi1_CheckBox1.Checked = True Then
            LabelPic_40()
        Else
            LabelPicX_40()
        End If

        'TKDE 2011.07.11 差込み画像２
        PictureBox52.Location = New Point(Pic52X, Pic52Y)
        PictureBox42.Location = New Point(Pic52X, Pic52Y)

        Obi2_CheckBox1.Location = New Point(Pic52X - THW_ALL, Pic52Y)
        Obi2_NumericUpDown1.Location = New Point(Pic52X + 30, Pic52Y)

        ' As with the other overlay groups, the check state chooses the routine only after both
        ' boxes of this group have been placed.
        If Obi2_CheckBox1.Checked = True Then
            LabelPic_42()
        Else
            LabelPicX_42()
        End If

        '-------------------- (8)
        PictureBox47.Location = New Point(Pic47X, Pic47Y)

    End Sub

End Class
