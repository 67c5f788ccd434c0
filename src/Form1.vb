' Declares the state of a Windows Forms window: its designer-created controls, fields for several
' images, file paths, and mail and FTP settings. It also holds the message constants and Win32
' imports that let the form find another program's window, send it a WM_COPYDATA message carrying
' a COPYDATASTRUCT, and bring that window to the front. The THW constants form two families.
' Command numbers sit in the low 16 bits, with request numbers 100 higher than their set
' counterparts, and flag bits sit at 16 to 20 with masks that clear them. The image fields repeat
' one pattern for images 2, 3, 40 and 42.
Imports TKMP 'MimeType
Imports System.Net
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.Threading
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer-generated code uses this container for components that are disposed along with
    ''' the form; it stays Nothing until that code creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets handlers elsewhere in this partial class attach with a Handles
    ''' clause. Assigning a different control to any of these fields moves those handlers to the new
    ''' instance.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch the controls
    ''' directly, but a slow handler freezes the window while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The FileName of this dialog and of SaveFileDialog1 is meaningful only when ShowDialog
    ''' returns DialogResult.OK; on Cancel it keeps whatever it held before.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' The Conf_, My_, Ur_ and ALL_ prefixes each name a set of exactly two numeric up-downs and
    ''' ten text boxes numbered 1 to 10, declared in separate blocks below.
    ''' </summary>
    Friend WithEvents Conf_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Conf_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents My_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    'My Message
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents My_CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents P2_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents P3_CheckBox1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept within Minimum and Maximum. CInt rounds it to even, so
    ''' 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ur_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl4 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig2 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig3 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TextBoxRig4 As System.Windows.Forms.TextBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Conf_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Conf_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents My_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents My_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Ur_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Ur_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label69 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting a PictureBox's Image to a new bitmap does not dispose the old one; the previous
    ''' image must be disposed separately if it is no longer needed.
    ''' </summary>
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is chosen, so code reading
    ''' either of these combo boxes has to allow for that case.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox118 As System.Windows.Forms.TextBox
    Friend WithEvents MyT_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox112 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox110 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox106 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox104 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox102 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents ALL_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ALL_NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ALL_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox127 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox128 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox37 As System.Windows.Forms.PictureBox
    'ファイル監視
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents PictureBox49 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox48 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents PictureBox52 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox53 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox51 As System.Windows.Forms.PictureBox
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox61 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox222 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox66 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox65 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox63 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox62 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox266 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox265 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox264 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox263 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox262 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox261 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' As a control, the progress bar must be updated on the UI thread; code on another thread has
    ''' to reach it through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Rig_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Rig_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Rig_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Rem_CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Rem_NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Rem_NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents MyT_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox161 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox160 As System.Windows.Forms.TextBox
    Friend WithEvents Rem_TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Jcc_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GL_CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents My_Button2 As System.Windows.Forms.Button
    Friend WithEvents My_Button3 As System.Windows.Forms.Button
    Friend WithEvents My_Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Like Timer1, this timer ticks on the UI thread and does nothing until Enabled is set or
    ''' Start is called.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents P2_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents P3_NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons that share a parent container clear one another automatically when one is
    ''' checked, so at most one of such a group reads True.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox

    '--------------------------------------------------------------------------------

    Private EndVer As String
    ''' <summary>
    ''' EndVer and this field start as Nothing. &amp; concatenation treats Nothing as an empty
    ''' string, but calling a member such as Length before a value is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Private EndVerQSLp As String

    '画像2の最大右下位置
    Private Pic2_W As Integer
    ''' <summary>
    ''' Pic2_W and Pic2_H are Integers that start at 0, so any comparison against them before they
    ''' are assigned treats the lower-right limit as the origin.
    ''' </summary>
    Private Pic2_H As Integer

    'ドリッピング 交点の記録 画像2参照
    Private Click_PointS_2 As Point

    'ドリッピング 微調整用画像2
    Private mp_IdouK_2 As Point         'ドリピン微調整用
    ''' <summary>
    ''' This Label is a plain field, not WithEvents, so no Handles clause can bind to it; handlers
    ''' must be attached with AddHandler. It also appears on screen only after being added to some
    ''' control's Controls collection.
    ''' </summary>
    Private lbl_idouLabel_2 As Label      'ドリピン表示用

    '画像3の最大右下位置
    Private Pic3W As Integer
    ''' <summary>
    ''' The image 3 width field is spelled Pic3W, without the underscore used in the other groups,
    ''' so code copied from the image 2 pattern must use that spelling.
    ''' </summary>
    Private Pic3_H As Integer

    'ドリッピング 交点の記録 画像3参照
    Private Click_PointS_3 As Point

    'ドリッピング 微調整用画像3
    Private mp_IdouK_3 As Point         'ドリピン微調整用
    ''' <summary>
    ''' Same display-label rule as image 2: no Handles binding and no display until it is added to a
    ''' container.
    ''' </summary>
    Private lbl_idouLabel_3 As Label      'ドリピン表示用

    '画像40の最大右下位置
    Private Pic40_W As Integer
    ''' <summary>
    ''' Images 40 and 42 repeat the image 2 pattern: width and height limits, a click point, an
    ''' adjustment point and a display label.
    ''' </summary>
    Private Pic40_H As Integer

    'ドリッピング 交点の記録 画像40参照
    Private Click_PointS_40 As Point

    'ドリッピング 微調整用画像40
    Private mp_IdouK_40 As Point         'ドリピン微調整用
    ''' <summary>
    ''' The click and adjustment points are Point structures. Assigning one to another variable
    ''' copies it, and because these are fields rather than properties, their X and Y can be changed
    ''' in place.
    ''' </summary>
    Private lbl_idouLabel_40 As Label      'ドリピン表示用

    '画像42の最大右下位置
    Private Pic42_W As Integer
    Private Pic42_H As Integer

    'ドリッピング 交点の記録 画像42参照
    Private Click_PointS_42 As Point

    'ドリッピング 微調整用画像42
    Private mp_IdouK_42 As Point         'ドリピン微調整用
    ''' <summary>
    ''' Same display-label rule as image 2.
    ''' </summary>
    Private lbl_idouLabel_42 As Label      'ドリピン表示用

    ''' <summary>
    ''' These paths start as Nothing. Path.Combine (System.IO is imported) inserts a separator only
    ''' when one is needed, whereas joining with &amp; relies on the stored folder already ending in
    ''' one.
    ''' </summary>
    Private MyPath_QSL_exe As String
    Private MyPath_exe As String
    Private MyPath_BMP As String
    Private MyPath_ini As String
    Private MyPath_QSLp_ini As String
    Private MyPath_JARL As String

    ''' <summary>
    ''' FileNameA to FileNameC start as Nothing, so File or Path calls given one before it is
    ''' assigned throw an ArgumentNullException.
    ''' </summary>
    Private FileNameA As String
    Private FileNameB As String
    Private FileNameC As String

    Private QSLpSaveAD As String    'QSLpの保存場所
    Private QSLpLoadAD As String    'QSLpの読み込み場所
    Private QSLpFileName As String  'QSLpのファイル名

    'Hamlog
    Private LogText As String

    'Hamlog画面の項目比較 開始時刻
    Private TimYMDHMS As String

    ''' <summary>
    ''' A Graphics object wraps a native drawing context and should be disposed before this field is
    ''' replaced. One obtained from Control.CreateGraphics draws only until that control next
    ''' repaints.
    ''' </summary>
    Private g As Graphics   'グラフィックス作成

    'Click Mouse Pointer Xy

    'MAIL
    ''' <summary>
    ''' The numbered _0 to _4 strings give five parallel slots, with slot 0 marked as the mail
    ''' number. Copying one into the Integer field needs a conversion, and an empty or non-numeric
    ''' string throws InvalidCastException under CInt.
    ''' </summary>
    Private HamlogQSL As Integer
    ''' <summary>
    ''' SmtpPortNo and Pop3PortNo are Integers that start at 0, while the numbered variants are
    ''' Strings that start as Nothing. CInt(Nothing) yields 0 instead of throwing, so an unset
    ''' string slot quietly becomes port 0, which lies outside the valid range of 1 to 65535.
    ''' </summary>
    Private SmtpPortNo As Integer
    Private SmtpPortNo_2 As String
    Private SmtpPortNo_3 As String
    Private SmtpPortNo_4 As String
    Private Pop3PortNo As Integer
    Private Pop3PortNo_1 As String
    Private Pop3PortNo_2 As String
    Private Pop3PortNo_3 As String
    Private Pop3PortNo_4 As String
    ''' <summary>
    ''' These QSLp name and URL strings start as Nothing like the other text settings; Uri.TryCreate
    ''' can test a URL string without raising an exception.
    ''' </summary>
    Private E_QSLp_Name As String
    Private F_QSLp_Name As String
    Private Url_QSLp As String

    'Ftp
    Friend FtpUserName As String
    ''' <summary>
    ''' The FTP settings are Friend, unlike most fields here, so other classes in the same assembly
    ''' can read and change them directly, including ftpCredential.
    ''' </summary>
    Friend FtpPassword As String
    Friend FtpUrl As String
    Friend FtpDir As String
    Private FtpFileName As String

    ''' <summary>
    ''' The upload folder and file name are held apart. Path.Combine(UploadFileDir, UploadFileName)
    ''' gives the full local path with exactly one separator between them.
    ''' </summary>
    Private UploadFileDir As String
    Private UploadFileName As String

    'credential Structure
    Friend ftpCredential As System.Net.NetworkCredential

    ''' <summary>
    ''' 74 is &amp;H4A, the Windows message that carries a COPYDATASTRUCT to another process.
    ''' Windows copies the data buffer into the receiver, which may use it only while handling the
    ''' message, so it has to go through SendMessage rather than a posted message.
    ''' </summary>
    Private Const WM_COPYDATA As Integer = 74
    ''' <summary>
    ''' THW_ENTER is &amp;H10000, bit 16, just above the 16 bits the command numbers below occupy.
    ''' </summary>
    Private Const THW_ENTER As Integer = 65536
    ''' <summary>
    ''' 16711679 is &amp;HFEFFFF, which is &amp;HFFFFFF with bit 16 cleared. Anding a value with it
    ''' removes THW_ENTER and keeps the other 23 low bits, for example (65536 Or 18) And THW_ENTERn
    ''' = 18.
    ''' </summary>
    Private Const THW_ENTERn As Integer = 16711679
    ''' <summary>
    ''' THW_FOCUS is &amp;H20000, bit 17.
    ''' </summary>
    Private Const THW_FOCUS As Integer = 131072
    ''' <summary>
    ''' 16646143 is &amp;HFDFFFF, that is 16777215 minus 131072, which clears only the THW_FOCUS
    ''' bit.
    ''' </summary>
    Private Const THW_FOCUSn As Integer = 16646143
    ''' <summary>
    ''' SAVEBOX_ON is bit 18 (&amp;H40000) and SAVEBOX_OFF is bit 19 (&amp;H80000), giving the two
    ''' states separate bits instead of one on/off bit.
    ''' </summary>
    Private Const THW_SAVEBOX_ON As Integer = 262144
    Private Const THW_SAVEBOX_OFF As Integer = 524288
    ''' <summary>
    ''' 15990783 is &amp;HF3FFFF, that is 16777215 minus 262144 minus 524288, so one And clears both
    ''' SAVEBOX bits together.
    ''' </summary>
    Private Const THW_SAVEBOXn As Integer = 15990783
    ''' <summary>
    ''' THW_APPLIHWND is &amp;H100000, bit 20, the highest of the flag bits.
    ''' </summary>
    Private Const THW_APPLIHWND As Integer = 1048576
    ''' <summary>
    ''' 15728639 is &amp;HEFFFFF, which clears only bit 20.
    ''' </summary>
    Private Const THW_APPLIHWNDn As Integer = 15728639
    Private Const THW_OFF As Integer = 0
    ''' <summary>
    ''' &amp;HFF0000 covers bits 16 to 23, where the flags live. Anding with it drops the command
    ''' number and keeps the flags, for example (65536 Or 18) And THW_COMMANDn = 65536.
    ''' </summary>
    Private Const THW_COMMANDn As Integer = 16711680
    ''' <summary>
    ''' Command numbers 0 to 24 all fit below bit 16, so any flag can be Or-ed onto a command
    ''' without changing its number.
    ''' </summary>
    Private Const THW_CALL As Integer = 0
    Private Const THW_PORTABLE As Integer = 1
    Private Const THW_DATE As Integer = 2
    Private Const THW_TIME As Integer = 3
    Private Const THW_HIS As Integer = 4
    Private Const THW_MY As Integer = 5
    Private Const THW_FREQ As Integer = 6
    Private Const THW_MODE As Integer = 7
    Private Const THW_CODE As Integer = 8
    Private Const THW_GL As Integer = 9
    Private Const THW_QSL As Integer = 10
    Private Const THW_NAME As Integer = 11
    Private Const THW_QTH As Integer = 12
    Private Const THW_REMARKS1 As Integer = 13
    Private Const THW_REMARKS2 As Integer = 14
    Private Const THW_ALL As Integer = 15
    ''' <summary>
    ''' THW_CLEAR through THW_PTTOFF continue the same numbering, 16 to 24, with one value per
    ''' command.
    ''' </summary>
    Private Const THW_CLEAR As Integer = 16
    Private Const THW_DUP As Integer = 17
    Private Const THW_SAVE As Integer = 18
    Private Const THW_SPOINT As Integer = 19
    Private Const THW_TEISEI As Integer = 20
    Private Const THW_TEISEIDATAUP As Integer = 21
    Private Const THW_PTTONOFF As Integer = 22
    Private Const THW_PTTON As Integer = 23
    Private Const THW_PTTOFF As Integer = 24
    ''' <summary>
    ''' Each THW_Get value is its set-command partner plus 100: THW_Get_CALL 100 matches THW_CALL 0,
    ''' and THW_GetPTTOFF 124 matches THW_PTTOFF 24. THW_Get_DX 116 is the one exception, since 16
    ''' is THW_CLEAR.
    ''' </summary>
    Private Const THW_Get_CALL As Integer = 100
    Private Const THW_Get_PORTABLE As Integer = 101
    Private Const THW_Get_DATE As Integer = 102
    Private Const THW_Get_TIME As Integer = 103
    Private Const THW_Get_HIS As Integer = 104
    Private Const THW_Get_MY As Integer = 105
    Private Const THW_Get_FREQ As Integer = 106
    Private Const THW_Get_MODE As Integer = 107
    Private Const THW_Get_CODE As Integer = 108
    Private Const THW_Get_GL As Integer = 109
    Private Const THW_Get_QSL As Integer = 110
    Private Const THW_Get_NAME As Integer = 111
    Private Const THW_Get_QTH As Integer = 112
    Private Const THW_Get_REMARKS1 As Integer = 113
    Private Const THW_Get_REMARKS2 As Integer = 114
    Private Const THW_Get_ALL As Integer = 115
    ''' <summary>
    ''' At 116 to 124 the request numbers stay below bit 16, so the flag masks above apply to them
    ''' as well.
    ''' </summary>
    Private Const THW_Get_DX As Integer = 116
    Private Const THW_GetDUP As Integer = 117
    Private Const THW_GetSAVE As Integer = 118
    Private Const THW_GetSPOINT As Integer = 119
    Private Const THW_GetTEISEI As Integer = 120
    Private Const THW_GetTEISEIDATAUP As Integer = 121
    Private Const THW_GetPTTONOFF As Integer = 122
    Private Const THW_GetPTTON As Integer = 123
    Private Const THW_GetPTTOFF As Integer = 124

    '画像ピクチャーBOXの左上X,Y 座標

    Private PictureBox1_NewSize As Size
    ''' <summary>
    ''' Each _NewSize field is named after a PictureBox number. Size is a structure that starts at 0
    ''' by 0, so its IsEmpty is True until one is assigned.
    ''' </summary>
    Private PictureBox48_NewSize As Size
    Private PictureBox49_NewSize As Size
    Private PictureBox50_NewSize As Size
    Private PictureBox52_NewSize As Size
    Private PictureBox4_NewSize As Size
    Private PictureBox5_NewSize As Size
    Private PictureBox32_NewSize As Size
    Private PictureBox6_NewSize As Size
    Private PictureBox10_NewSize As Size
    Private PictureBox11_NewSize As Size
    Private PictureBox12_NewSize As Size
    Private PictureBox13_NewSize As Size
    Private PictureBox14_NewSize As Size
    Private PictureBox15_NewSize As Size
    Private PictureBox16_NewSize As Size
    Private PictureBox17_NewSize As Size
    Private PictureBox20_NewSize As Size
    Private PictureBox21_NewSize As Size
    Private PictureBox22_NewSize As Size
    Private PictureBox23_NewSize As Size
    Private PictureBox24_NewSize As Size
    Private PictureBox25_NewSize As Size
    Private PictureBox51_NewSize As Size
    Private PictureBox53_NewSize As Size
    Private PictureBox33_NewSize As Size
    Private PictureBox36_NewSize As Size
    Private PictureBox30_NewSize As Size
    Private PictureBox31_NewSize As Size
    Private PictureBox34_NewSize As Size
    Private PictureBox35_NewSize As Size
    Private PictureBox37_NewSize As Size
    Private PictureBox38_NewSize As Size
    Private PictureBox47_NewSize As Size

    ''' <summary>
    ''' FindWindowA matches a window by class name and title, where Nothing for either matches any.
    ''' It returns 0 when no such window exists. Ansi marshalling converts both strings with the
    ''' system code page.
    ''' </summary>
    Public Declare Ansi Function FindWindow32 Lib "user32.dll" Alias "FindWindowA" (ByVal cName As String, ByVal wName As String) As Integer
    ''' <summary>
    ''' Declaring lParam ByRef passes the address of the COPYDATASTRUCT. SendMessage blocks until
    ''' the target window procedure returns, and its result is whatever that procedure returns.
    ''' </summary>
    Public Declare Ansi Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal wnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As COPYDATASTRUCT) As Integer
    ''' <summary>
    ''' Returns nonzero when the window was brought forward. Windows may refuse the request from a
    ''' process that is not in the foreground and flash the window's taskbar button instead.
    ''' </summary>
    Public Declare Ansi Function SetForegroundWindow Lib "user32.dll" (ByVal wnd As Integer) As Integer
End Class
