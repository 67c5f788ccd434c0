Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Conf_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Conf_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.My_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.My_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Conf_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Conf_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Conf_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button52 = New System.Windows.Forms.Button
        Me.Conf_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.My_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.My_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.My_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.My_CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TabControl5 = New System.Windows.Forms.TabControl
        Me.TabPage16 = New System.Windows.Forms.TabPage
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TabPage17 = New System.Windows.Forms.TabPage
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TabPage18 = New System.Windows.Forms.TabPage
        Me.TextBox56 = New System.Windows.Forms.TextBox
        Me.TabPage19 = New System.Windows.Forms.TabPage
        Me.TextBox57 = New System.Windows.Forms.TextBox
        Me.P3_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.P2_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox30 = New System.Windows.Forms.GroupBox
        Me.F1_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.F1_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.F1_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button67 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Free_TextBox1 = New System.Windows.Forms.TextBox
        Me.F1_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.F1_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.F1_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.ALL_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ALL_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.ALL_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button65 = New System.Windows.Forms.Button
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.ALL_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.ALL_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Ur_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Ur_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Ur_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button34 = New System.Windows.Forms.Button
        Me.Ur_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Ur_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Ur_CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Ur_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Button21 = New System.Windows.Forms.Button
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Button64 = New System.Windows.Forms.Button
        Me.TextBox162 = New System.Windows.Forms.TextBox
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button42 = New System.Windows.Forms.Button
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.TextBox213 = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label65 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.TabControl4 = New System.Windows.Forms.TabControl
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.TextBoxRig1 = New System.Windows.Forms.TextBox
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.TextBoxRig2 = New System.Windows.Forms.TextBox
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.TextBoxRig3 = New System.Windows.Forms.TextBox
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.TextBoxRig4 = New System.Windows.Forms.TextBox
        Me.TabPage25 = New System.Windows.Forms.TabPage
        Me.TextBoxRig5 = New System.Windows.Forms.TextBox
        Me.TabPage27 = New System.Windows.Forms.TabPage
        Me.TextBoxRig6 = New System.Windows.Forms.TextBox
        Me.TabPage28 = New System.Windows.Forms.TabPage
        Me.TextBoxRig7 = New System.Windows.Forms.TextBox
        Me.TabPage29 = New System.Windows.Forms.TabPage
        Me.TextBoxRig8 = New System.Windows.Forms.TextBox
        Me.TabPage30 = New System.Windows.Forms.TabPage
        Me.TextBoxRig9 = New System.Windows.Forms.TextBox
        Me.TabPage31 = New System.Windows.Forms.TabPage
        Me.TextBoxRig10 = New System.Windows.Forms.TextBox
        Me.Rig_CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TextBoxRig1A = New System.Windows.Forms.TextBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button71 = New System.Windows.Forms.Button
        Me.Button55 = New System.Windows.Forms.Button
        Me.Rem_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button56 = New System.Windows.Forms.Button
        Me.Rem_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Rem_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Rem_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Rem_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Rem_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox118 = New System.Windows.Forms.TextBox
        Me.TextBox29 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.GL_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Jcc_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Button14 = New System.Windows.Forms.Button
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.TextBox100 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox102 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Button36 = New System.Windows.Forms.Button
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Qsl_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox104 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox106 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox110 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox112 = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox48 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button53 = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox47 = New System.Windows.Forms.CheckBox
        Me.Button37 = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox46 = New System.Windows.Forms.CheckBox
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button50 = New System.Windows.Forms.Button
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Button54 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Button66 = New System.Windows.Forms.Button
        Me.CheckBox48 = New System.Windows.Forms.CheckBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TabControl6 = New System.Windows.Forms.TabControl
        Me.TabPage22 = New System.Windows.Forms.TabPage
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Button10 = New System.Windows.Forms.Button
        Me.TextBox45 = New System.Windows.Forms.TextBox
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Button11 = New System.Windows.Forms.Button
        Me.TextBox46 = New System.Windows.Forms.TextBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.Button19 = New System.Windows.Forms.Button
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.Button20 = New System.Windows.Forms.Button
        Me.TextBox48 = New System.Windows.Forms.TextBox
        Me.TabPage23 = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TextBox41 = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TextBox42 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TextBox43 = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TextBox44 = New System.Windows.Forms.TextBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.TabPage26 = New System.Windows.Forms.TabPage
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TabPage24 = New System.Windows.Forms.TabPage
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.PictureBox46 = New System.Windows.Forms.PictureBox
        Me.TextBox166 = New System.Windows.Forms.TextBox
        Me.My_CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.CheckBox60 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.TextBox169 = New System.Windows.Forms.TextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.GroupBox45 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Button70 = New System.Windows.Forms.Button
        Me.Qth_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Qth_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Qth_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button58 = New System.Windows.Forms.Button
        Me.TextBox116 = New System.Windows.Forms.TextBox
        Me.Qth_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button60 = New System.Windows.Forms.Button
        Me.Qth_CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Qth_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Qth_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox29 = New System.Windows.Forms.GroupBox
        Me.GroupBox46 = New System.Windows.Forms.GroupBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Button69 = New System.Windows.Forms.Button
        Me.Rig_CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Rig_NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Rig_NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.TextBoxRig10A = New System.Windows.Forms.TextBox
        Me.TextBoxRig9A = New System.Windows.Forms.TextBox
        Me.TextBoxRig8A = New System.Windows.Forms.TextBox
        Me.TextBoxRig7A = New System.Windows.Forms.TextBox
        Me.TextBoxRig6A = New System.Windows.Forms.TextBox
        Me.TextBoxRig5A = New System.Windows.Forms.TextBox
        Me.TextBoxRig4A = New System.Windows.Forms.TextBox
        Me.TextBoxRig3A = New System.Windows.Forms.TextBox
        Me.TextBox114 = New System.Windows.Forms.TextBox
        Me.TextBoxRig2A = New System.Windows.Forms.TextBox
        Me.Button59 = New System.Windows.Forms.Button
        Me.Rig_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button57 = New System.Windows.Forms.Button
        Me.Rig_NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Rig_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.MyT_TextBox2 = New System.Windows.Forms.TextBox
        Me.My_Button2 = New System.Windows.Forms.Button
        Me.My_Button3 = New System.Windows.Forms.Button
        Me.MyT_TextBox1 = New System.Windows.Forms.TextBox
        Me.My_Button1 = New System.Windows.Forms.Button
        Me.Obi1_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Obi2_CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Obi1_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Obi2_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.TextBox212 = New System.Windows.Forms.TextBox
        Me.TextBox211 = New System.Windows.Forms.TextBox
        Me.TextBox210 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox161 = New System.Windows.Forms.TextBox
        Me.TextBox160 = New System.Windows.Forms.TextBox
        Me.GroupBox35 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.TextBox35 = New System.Windows.Forms.TextBox
        Me.TextBox119 = New System.Windows.Forms.TextBox
        Me.TextBox266 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox265 = New System.Windows.Forms.TextBox
        Me.TextBox222 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox264 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextBox263 = New System.Windows.Forms.TextBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.TextBox262 = New System.Windows.Forms.TextBox
        Me.TextBox216 = New System.Windows.Forms.TextBox
        Me.TextBox261 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.TextBox215 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox214 = New System.Windows.Forms.TextBox
        Me.GroupBox40 = New System.Windows.Forms.GroupBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.TextBox125 = New System.Windows.Forms.TextBox
        Me.TextBox130 = New System.Windows.Forms.TextBox
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.TextBox175 = New System.Windows.Forms.TextBox
        Me.TextBox176 = New System.Windows.Forms.TextBox
        Me.GroupBox38 = New System.Windows.Forms.GroupBox
        Me.TextBox168 = New System.Windows.Forms.TextBox
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextBox171 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextBox170 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.TextBox115 = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.TextBox113 = New System.Windows.Forms.TextBox
        Me.TextBox111 = New System.Windows.Forms.TextBox
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextBox109 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.TextBox105 = New System.Windows.Forms.TextBox
        Me.TextBox103 = New System.Windows.Forms.TextBox
        Me.TextBox101 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.TextBox122 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TextBox123 = New System.Windows.Forms.TextBox
        Me.PictureBox43 = New System.Windows.Forms.PictureBox
        Me.PictureBox41 = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox128 = New System.Windows.Forms.TextBox
        Me.TextBox127 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox49 = New System.Windows.Forms.TextBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Conf_TextBox10 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox9 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox8 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox7 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox6 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox5 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox4 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox3 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox2 = New System.Windows.Forms.TextBox
        Me.Conf_TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.My_TextBox1 = New System.Windows.Forms.TextBox
        Me.My_TextBox2 = New System.Windows.Forms.TextBox
        Me.My_TextBox3 = New System.Windows.Forms.TextBox
        Me.My_TextBox4 = New System.Windows.Forms.TextBox
        Me.My_TextBox5 = New System.Windows.Forms.TextBox
        Me.My_TextBox6 = New System.Windows.Forms.TextBox
        Me.My_TextBox7 = New System.Windows.Forms.TextBox
        Me.My_TextBox8 = New System.Windows.Forms.TextBox
        Me.My_TextBox9 = New System.Windows.Forms.TextBox
        Me.My_TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Ur_TextBox1 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox2 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox3 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox4 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox5 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox6 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox7 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox8 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox9 = New System.Windows.Forms.TextBox
        Me.Ur_TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.ALL_TextBox1 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox2 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox3 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox4 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox5 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox6 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox7 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox8 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox9 = New System.Windows.Forms.TextBox
        Me.ALL_TextBox10 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.GroupBox32 = New System.Windows.Forms.GroupBox
        Me.F1_TextBox1 = New System.Windows.Forms.TextBox
        Me.F1_TextBox2 = New System.Windows.Forms.TextBox
        Me.F1_TextBox3 = New System.Windows.Forms.TextBox
        Me.F1_TextBox4 = New System.Windows.Forms.TextBox
        Me.F1_TextBox5 = New System.Windows.Forms.TextBox
        Me.F1_TextBox10 = New System.Windows.Forms.TextBox
        Me.F1_TextBox6 = New System.Windows.Forms.TextBox
        Me.F1_TextBox7 = New System.Windows.Forms.TextBox
        Me.F1_TextBox8 = New System.Windows.Forms.TextBox
        Me.F1_TextBox9 = New System.Windows.Forms.TextBox
        Me.GroupBox33 = New System.Windows.Forms.GroupBox
        Me.F2_TextBox1 = New System.Windows.Forms.TextBox
        Me.F2_TextBox2 = New System.Windows.Forms.TextBox
        Me.F2_TextBox3 = New System.Windows.Forms.TextBox
        Me.F2_TextBox4 = New System.Windows.Forms.TextBox
        Me.F2_TextBox5 = New System.Windows.Forms.TextBox
        Me.F2_TextBox6 = New System.Windows.Forms.TextBox
        Me.F2_TextBox7 = New System.Windows.Forms.TextBox
        Me.F2_TextBox8 = New System.Windows.Forms.TextBox
        Me.F2_TextBox9 = New System.Windows.Forms.TextBox
        Me.F2_TextBox10 = New System.Windows.Forms.TextBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupBox42 = New System.Windows.Forms.GroupBox
        Me.Rem_TextBox1 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox2 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox3 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox4 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox5 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox7 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox6 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox8 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox9 = New System.Windows.Forms.TextBox
        Me.Rem_TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox43 = New System.Windows.Forms.GroupBox
        Me.Rig_TextBox1 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox2 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox3 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox4 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox5 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox7 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox6 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox8 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox9 = New System.Windows.Forms.TextBox
        Me.Rig_TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox44 = New System.Windows.Forms.GroupBox
        Me.Qth_TextBox1 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox2 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox3 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox4 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox5 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox7 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox6 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox8 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox9 = New System.Windows.Forms.TextBox
        Me.Qth_TextBox10 = New System.Windows.Forms.TextBox
        Me.PictureBox47 = New System.Windows.Forms.PictureBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox48 = New System.Windows.Forms.PictureBox
        Me.PictureBox49 = New System.Windows.Forms.PictureBox
        Me.PictureBox50 = New System.Windows.Forms.PictureBox
        Me.PictureBox52 = New System.Windows.Forms.PictureBox
        Me.PictureBox51 = New System.Windows.Forms.PictureBox
        Me.PictureBox53 = New System.Windows.Forms.PictureBox
        Me.PictureBox61 = New System.Windows.Forms.PictureBox
        Me.PictureBox62 = New System.Windows.Forms.PictureBox
        Me.PictureBox63 = New System.Windows.Forms.PictureBox
        Me.PictureBox64 = New System.Windows.Forms.PictureBox
        Me.PictureBox65 = New System.Windows.Forms.PictureBox
        Me.PictureBox66 = New System.Windows.Forms.PictureBox
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.P2_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.P3_NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Conf_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.Conf_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Conf_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.My_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl5.SuspendLayout()
        Me.TabPage16.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage18.SuspendLayout()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.F1_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALL_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALL_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALL_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ALL_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.Ur_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ur_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ur_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ur_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl4.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage25.SuspendLayout()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage31.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.Rem_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rem_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rem_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rem_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox21.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        CType(Me.Qth_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qth_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qth_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qth_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        CType(Me.Rig_NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rig_NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rig_NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rig_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Obi1_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Obi2_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        CType(Me.PictureBox38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        CType(Me.PictureBox47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P2_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P3_NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FontDialog1
        '
        Me.FontDialog1.ShowColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(62, THW_SPOINT)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(152, THW_TEISEI)
        Me.TextBox1.TabIndex = 40
        Me.TextBox1.Text = "Confirming Our QSO"
        Me.TextBox1.WordWrap = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Yellow
        Me.Button5.Location = New System.Drawing.Point(9, THW_DUP)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(THW_Get_GL, 27)
        Me.Button5.TabIndex = THW_Get_DX
        Me.Button5.Text = "QSL- ini_LOAD"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Lime
        Me.Button6.Location = New System.Drawing.Point(THW_GetPTTOFF, THW_DUP)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(THW_Get_REMARKS1, 25)
        Me.Button6.TabIndex = THW_GetDUP
        Me.Button6.Text = "QSL- ini_SAVE"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Conf_NumericUpDown1
        '
        Me.Conf_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Conf_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Conf_NumericUpDown1.Location = New System.Drawing.Point(62, 50)
        Me.Conf_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Conf_NumericUpDown1.Name = "Conf_NumericUpDown1"
        Me.Conf_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Conf_NumericUpDown1.TabIndex = THW_GetSAVE
        Me.Conf_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Conf_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Conf_NumericUpDown2
        '
        Me.Conf_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Conf_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Conf_NumericUpDown2.Location = New System.Drawing.Point(98, 50)
        Me.Conf_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Conf_NumericUpDown2.Name = "Conf_NumericUpDown2"
        Me.Conf_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Conf_NumericUpDown2.TabIndex = THW_GetSPOINT
        Me.Conf_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Conf_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_NumericUpDown1
        '
        Me.My_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown1.Location = New System.Drawing.Point(214, 46)
        Me.My_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown1.Name = "My_NumericUpDown1"
        Me.My_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown1.TabIndex = THW_GetTEISEIDATAUP
        Me.My_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_NumericUpDown2
        '
        Me.My_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.My_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown2.Location = New System.Drawing.Point(250, 46)
        Me.My_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown2.Name = "My_NumericUpDown2"
        Me.My_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown2.TabIndex = THW_GetPTTONOFF
        Me.My_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox7.Controls.Add(Me.Conf_CheckBox2)
        Me.GroupBox7.Controls.Add(Me.Conf_NumericUpDown3)
        Me.GroupBox7.Controls.Add(Me.Conf_NumericUpDown4)
        Me.GroupBox7.Controls.Add(Me.Button52)
        Me.GroupBox7.Controls.Add(Me.Conf_NumericUpDown2)
        Me.GroupBox7.Controls.Add(Me.Conf_NumericUpDown1)
        Me.GroupBox7.Controls.Add(Me.Conf_CheckBox1)
        Me.GroupBox7.Controls.Add(Me.Button16)
        Me.GroupBox7.Controls.Add(Me.Button8)
        Me.GroupBox7.Controls.Add(Me.TextBox1)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox7.Location = New System.Drawing.Point(452, 78)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(222, 78)
        Me.GroupBox7.TabIndex = 132
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Confirming"
        '
        'Conf_CheckBox2
        '
        Me.Conf_CheckBox2.AutoSize = True
        Me.Conf_CheckBox2.Location = New System.Drawing.Point(42, 56)
        Me.Conf_CheckBox2.Name = "Conf_CheckBox2"
        Me.Conf_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Conf_CheckBox2.TabIndex = 215
        Me.Conf_CheckBox2.UseVisualStyleBackColor = True
        '
        'Conf_NumericUpDown3
        '
        Me.Conf_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Conf_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Conf_NumericUpDown3.Location = New System.Drawing.Point(62, 50)
        Me.Conf_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Conf_NumericUpDown3.Name = "Conf_NumericUpDown3"
        Me.Conf_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Conf_NumericUpDown3.TabIndex = 213
        Me.Conf_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Conf_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Conf_NumericUpDown4
        '
        Me.Conf_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Conf_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Conf_NumericUpDown4.Location = New System.Drawing.Point(98, 50)
        Me.Conf_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Conf_NumericUpDown4.Name = "Conf_NumericUpDown4"
        Me.Conf_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Conf_NumericUpDown4.TabIndex = 214
        Me.Conf_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Conf_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.Yellow
        Me.Button52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.Location = New System.Drawing.Point(178, 47)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(40, 25)
        Me.Button52.TabIndex = 205
        Me.Button52.Text = "#"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Conf_CheckBox1
        '
        Me.Conf_CheckBox1.AutoSize = True
        Me.Conf_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Conf_CheckBox1.Location = New System.Drawing.Point(7, THW_TEISEI)
        Me.Conf_CheckBox1.Name = "Conf_CheckBox1"
        Me.Conf_CheckBox1.Size = New System.Drawing.Size(49, THW_SPOINT)
        Me.Conf_CheckBox1.TabIndex = 204
        Me.Conf_CheckBox1.Text = "OFF"
        Me.Conf_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Aqua
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(178, 47)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(40, 25)
        Me.Button16.TabIndex = 192
        Me.Button16.Text = "#"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Lime
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(136, 47)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 25)
        Me.Button8.TabIndex = THW_GetTEISEIDATAUP
        Me.Button8.Text = "Font"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'My_CheckBox2
        '
        Me.My_CheckBox2.AutoSize = True
        Me.My_CheckBox2.Location = New System.Drawing.Point(196, 50)
        Me.My_CheckBox2.Name = "My_CheckBox2"
        Me.My_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.My_CheckBox2.TabIndex = 209
        Me.My_CheckBox2.UseVisualStyleBackColor = True
        '
        'My_NumericUpDown3
        '
        Me.My_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.My_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown3.Location = New System.Drawing.Point(214, 46)
        Me.My_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown3.Name = "My_NumericUpDown3"
        Me.My_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown3.TabIndex = 207
        Me.My_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.My_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_NumericUpDown4
        '
        Me.My_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.My_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.My_NumericUpDown4.Location = New System.Drawing.Point(250, 46)
        Me.My_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.My_NumericUpDown4.Name = "My_NumericUpDown4"
        Me.My_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.My_NumericUpDown4.TabIndex = 208
        Me.My_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Call InitializeComponentPart2()
        Call InitializeComponentPart3()
        Call InitializeComponentPart4()
        Call InitializeComponentPart5()
        Call InitializeComponentPart6()
        Call InitializeComponentPart7()
        Call InitializeComponentPart8()
    End Sub
End Class
