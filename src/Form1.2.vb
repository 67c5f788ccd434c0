' Holds the state and wiring of the main form. Label lists, folder and bitmap paths, layout and
' colour defaults, mail port numbers and X/Y position pairs are all fields, set up once for each
' form instance before the constructor body runs. Context-menu items are built as fields with
' their click handlers bound through AddressOf, so they exist before InitializeComponent creates
' the designer controls. Dispose releases the designer component container and then always hands
' over to the base form. Option Strict Off allows late binding and implicit narrowing conversions
' throughout this class, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports TKMP
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Four separate label lists, each starting empty for every new form instance; their suffixes
    ''' 2, 3, 40 and 42 match the Pic2, Pic3, Pic40 and Pic42 path pairs below.
    ''' </summary>
    Dim list_Label_2 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_3 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_40 As New List(Of System.Windows.Forms.Label)
    Dim list_Label_42 As New List(Of System.Windows.Forms.Label)
    ''' <summary>
    ''' Field initializers run in declaration order when the form is constructed, so this and every
    ''' path built from Application.StartupPath is fixed at that moment.
    ''' </summary>
    Dim MyPath As String = Application.StartupPath
    ''' <summary>
    ''' LocalApplicationData resolves to the current user's non-roaming application-data folder, so
    ''' each Windows user gets a separate location.
    ''' </summary>
    Dim MyPath_Sagyou As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

    '　↓QSL画像入出力用
    Dim Pic1_AD As String = "C:\"
    ''' <summary>
    ''' Application.StartupPath has no trailing backslash, so each path adds one itself; a startup
    ''' folder of D:\Tool gives D:\Tool\1010pM.bmp here and D:\Tool\QSLp_Play\ on the next line.
    ''' </summary>
    Dim Pic1_Jpg As String = Application.StartupPath & "\1010pM.bmp"
    ''' <summary>
    ''' The folder fields (_AD) end with a backslash, so a file name can be appended to them
    ''' directly, while the _Jpg fields are full bitmap file paths.
    ''' </summary>
    Dim Pic2_AD As String = Application.StartupPath & "\QSLp_Play\"      'システムで使用する画像
    Dim Pic2_Jpg As String = Application.StartupPath & "\1010pT.bmp"         '透過US
    Dim Pic3_AD As String = Application.StartupPath & "\QSLp_Play\"      'システムで使用する画像
    Dim Pic3_Jpg As String = Application.StartupPath & "\1010pH.bmp"         'DX
    ''' <summary>
    ''' Pic40 and Pic42 share one folder but keep separate bitmap files.
    ''' </summary>
    Dim Pic40_AD As String = Application.StartupPath & "\QSLp_DataColor\"
    Dim Pic40_Jpg As String = Application.StartupPath & "\1010pD40.bmp"
    Dim Pic42_AD As String = Application.StartupPath & "\QSLp_DataColor\"
    Dim Pic42_Jpg As String = Application.StartupPath & "\1010pD42.bmp"
    '　↑QSL画像入出力用

    Dim Pic1ColorA As String = Application.StartupPath
    Dim Tab1_Page As Integer = 1
    ''' <summary>
    ''' Integer defaults, 1500 and 1000, available for limiting or placing the form in pixels.
    ''' </summary>
    Dim MaxFormL As Integer = 1500
    Dim MaxFormT As Integer = 1000
    Dim Amoji As String = ""
    Dim Bmoji As String = ""
    Dim QSLpNo As Integer = 1
    Dim TenpuTXT As String = ""
    Dim MailTenpTXT As String = ""
    Dim HamlogOnOff As String = ""
    Dim HamlogEditON As String = ""

    ''' <summary>
    ''' A fixed date-formatted text default, kept as a String rather than a Date.
    ''' </summary>
    Dim TimYMD As String = "2013/01/23"
    Dim Xg As Integer = 2
    Dim Yg As Integer = 2
    ''' <summary>
    ''' Default tab captions held as text, so changing them here changes the initial names used
    ''' wherever these fields are read.
    ''' </summary>
    Dim TeikeiTabText As String = "Email_1"
    Dim FreeTabText As String = "Email_2"
    Dim WakuABC As String = "Type_A"
    ''' <summary>
    ''' Six parallel groups, A through F, each holding an X, a Y, an F value and a colour held by
    ''' name; every group starts identical at 10, 10, 2 and "Red".
    ''' </summary>
    Dim A47X As Integer = 10
    Dim A47Y As Integer = 10
    Dim A47F As Integer = 2
    Dim A47C As String = "Red"
    Dim B47X As Integer = 10
    Dim B47Y As Integer = 10
    Dim B47F As Integer = 2
    Dim B47C As String = "Red"
    Dim C47X As Integer = 10
    Dim C47Y As Integer = 10
    Dim C47F As Integer = 2
    Dim C47C As String = "Red"
    Dim D47X As Integer = 10
    Dim D47Y As Integer = 10
    Dim D47F As Integer = 2
    Dim D47C As String = "Red"
    Dim E47X As Integer = 10
    Dim E47Y As Integer = 10
    Dim E47F As Integer = 2
    Dim E47C As String = "Red"
    Dim F47X As Integer = 10
    Dim F47Y As Integer = 10
    Dim F47F As Integer = 2
    Dim F47C As String = "Red"

    ''' <summary>
    ''' Text flags compared as strings, for example "NO" here and "P" and "Q" below, rather than
    ''' held as Booleans.
    ''' </summary>
    Dim MailTX_NO As String = "NO"
    Dim HamlogQSL_0 As String = "P"
    Dim HamlogQSL_1 As String = "Q"
    Dim HamlogQSL_2 As String = ""
    Dim HamlogQSL_3 As String = ""
    Dim HamlogQSL_4 As String = ""
    ''' <summary>
    ''' Port numbers kept as strings: 25 and 587 are the standard SMTP and mail-submission ports and
    ''' 110 is the standard POP3 port; they must be converted to Integer before a socket or mail
    ''' client can use them.
    ''' </summary>
    Dim SmtpPortNo_0 As String = "25"
    Dim SmtpPortNo_1 As String = "587"
    Dim Pop3PortNo_0 As String = "110"

    ''' <summary>
    ''' Numeric flags that both start at zero.
    ''' </summary>
    Dim DX_Msg As Integer = 0
    Dim DX_QTH As Integer = 0

    Dim Yobi_1 As String = ""
    Dim Yobi_2 As String = ""
    Dim Yobi_3 As String = ""
    Dim Yobi_4 As String = ""

    ''' <summary>
    ''' Pic1 starts at the origin (0, 0); every other X/Y pair below starts from THW_QSL, so
    ''' changing that one value moves all of their initial positions together.
    ''' </summary>
    Dim Pic1X As Integer = 0
    Dim Pic1Y As Integer = 0
    Dim Pic2X As Integer = THW_QSL
    Dim Pic2Y As Integer = THW_QSL
    Dim Pic48X As Integer = THW_QSL
    Dim Pic48Y As Integer = THW_QSL
    Dim Pic3X As Integer = THW_QSL
    Dim Pic3Y As Integer = THW_QSL
    Dim Pic49X As Integer = THW_QSL
    Dim Pic49Y As Integer = THW_QSL
    Dim Pic4X As Integer = THW_QSL
    Dim Pic4Y As Integer = THW_QSL
    Dim Pic5X As Integer = THW_QSL
    Dim Pic5Y As Integer = THW_QSL
    Dim Pic6X As Integer = THW_QSL
    Dim Pic6Y As Integer = THW_QSL
    Dim Pic10X As Integer = THW_QSL
    Dim Pic10Y As Integer = THW_QSL
    Dim Pic11X As Integer = THW_QSL
    Dim Pic11Y As Integer = THW_QSL
    Dim Pic12X As Integer = THW_QSL
    Dim Pic12Y As Integer = THW_QSL
    Dim Pic13X As Integer = THW_QSL
    Dim Pic13Y As Integer = THW_QSL
    Dim Pic14X As Integer = THW_QSL
    Dim Pic14Y As Integer = THW_QSL
    Dim Pic15X As Integer = THW_QSL
    Dim Pic15Y As Integer = THW_QSL
    Dim Pic16X As Integer = THW_QSL
    Dim Pic16Y As Integer = THW_QSL
    Dim Pic17X As Integer = THW_QSL
    Dim Pic17Y As Integer = THW_QSL
    Dim Pic18X As Integer = THW_QSL
    Dim Pic18Y As Integer = THW_QSL
    Dim Pic19X As Integer = THW_QSL
    Dim Pic19Y As Integer = THW_QSL
    Dim Pic20X As Integer = THW_QSL
    Dim Pic20Y As Integer = THW_QSL
    Dim Pic21X As Integer = THW_QSL
    Dim Pic21Y As Integer = THW_QSL
    Dim Pic22X As Integer = THW_QSL
    Dim Pic22Y As Integer = THW_QSL
    Dim Pic23X As Integer = THW_QSL
    Dim Pic23Y As Integer = THW_QSL
    Dim Pic24X As Integer = THW_QSL
    Dim Pic24Y As Integer = THW_QSL
    Dim Pic25X As Integer = THW_QSL
    Dim Pic25Y As Integer = THW_QSL
    Dim Pic26X As Integer = THW_QSL
    Dim Pic26Y As Integer = THW_QSL
    Dim Pic51X As Integer = THW_QSL
    Dim Pic51Y As Integer = THW_QSL
    Dim Pic27X As Integer = THW_QSL
    Dim Pic27Y As Integer = THW_QSL
    Dim Pic28X As Integer = THW_QSL
    Dim Pic28Y As Integer = THW_QSL
    Dim Pic53X As Integer = THW_QSL
    Dim Pic53Y As Integer = THW_QSL
    Dim Pic29X As Integer = THW_QSL
    Dim Pic29Y As Integer = THW_QSL
    Dim Pic33X As Integer = THW_QSL
    Dim Pic33Y As Integer = THW_QSL
    Dim Pic36X As Integer = THW_QSL
    Dim Pic36Y As Integer = THW_QSL
    Dim Pic30X As Integer = THW_QSL
    Dim Pic30Y As Integer = THW_QSL
    Dim Pic31X As Integer = THW_QSL
    Dim Pic31Y As Integer = THW_QSL
    Dim Pic32X As Integer = THW_QSL
    Dim Pic32Y As Integer = THW_QSL
    Dim Pic34X As Integer = THW_QSL
    Dim Pic34Y As Integer = THW_QSL
    Dim Pic35X As Integer = THW_QSL
    Dim Pic35Y As Integer = THW_QSL
    Dim Pic37X As Integer = THW_QSL
    Dim Pic37Y As Integer = THW_QSL
    Dim Pic38X As Integer = THW_QSL
    Dim Pic38Y As Integer = THW_QSL
    Dim Pic40X As Integer = THW_QSL
    Dim Pic40Y As Integer = THW_QSL
    Dim Pic50X As Integer = THW_QSL
    Dim Pic50Y As Integer = THW_QSL
    Dim Pic42X As Integer = THW_QSL
    Dim Pic42Y As Integer = THW_QSL
    Dim Pic52X As Integer = THW_QSL
    Dim Pic52Y As Integer = THW_QSL
    Dim Pic47X As Integer = THW_QSL
    Dim Pic47Y As Integer = THW_QSL
    Dim Pic61X As Integer = THW_QSL
    Dim Pic61Y As Integer = THW_QSL
    Dim Pic62X As Integer = THW_QSL
    Dim Pic62Y As Integer = THW_QSL
    Dim Pic63X As Integer = THW_QSL
    Dim Pic63Y As Integer = THW_QSL
    Dim Pic64X As Integer = THW_QSL
    Dim Pic64Y As Integer = THW_QSL
    Dim Pic65X As Integer = THW_QSL
    Dim Pic65Y As Integer = THW_QSL
    Dim Pic66X As Integer = THW_QSL
    Dim Pic66Y As Integer = THW_QSL

    ''' <summary>
    ''' Each menu item uses the ToolStripMenuItem(text, image, onClick) constructor; Nothing means
    ''' no icon, and the delegate is attached at construction, so no separate AddHandler is needed.
    ''' </summary>
    Private Pic1_Load As New System.Windows.Forms.ToolStripMenuItem("TX-Pic_ LOAD (画像LOAD)", Nothing, AddressOf Pic1_Load_Click)
    Private Pic1_Pest As New System.Windows.Forms.ToolStripMenuItem("TX-Pic_Pest (画像ペースト)", Nothing, AddressOf Pic1_Pest_Click)
    ''' <summary>
    ''' A normal clickable item whose text is a row of dashes, not a ToolStripSeparator, so clicking
    ''' it still raises its bound handler.
    ''' </summary>
    Private Pic1_Lain2A As New System.Windows.Forms.ToolStripMenuItem("--------------------------", Nothing, AddressOf Pic1_Lain2A_Click)
    Private QSLp_Check As New System.Windows.Forms.ToolStripMenuItem("QSL CH / Print (確認 / 印刷)", Nothing, AddressOf QSLp_Check_Click)
    Private Copy1A As New System.Windows.Forms.ToolStripMenuItem("QSL-Copy (QSLコピー)", Nothing, AddressOf Copy1A_Click)

    ''' <summary>
    ''' The Pic2 and Pic3 groups each offer the same three actions with identical captions but
    ''' separate handlers.
    ''' </summary>
    Private Pic2_Load As New System.Windows.Forms.ToolStripMenuItem("Pic LOAD (画像 LOAD)", Nothing, AddressOf Pic2_Load_Click)
    Private Pic2_Pest As New System.Windows.Forms.ToolStripMenuItem("Pic Pest (画像 ペースト)", Nothing, AddressOf Pic2_Pest_Click)
    Private Pic2_WakuColor As New System.Windows.Forms.ToolStripMenuItem("□ Color (外枠色)", Nothing, AddressOf Pic2_WakuColor_Click)

    Private Pic3_Load As New System.Windows.Forms.ToolStripMenuItem("Pic LOAD (画像 LOAD)", Nothing, AddressOf Pic3_Load_Click)
    Private Pic3_Pest As New System.Windows.Forms.ToolStripMenuItem("Pic Pest (画像 ペースト)", Nothing, AddressOf Pic3_Pest_Click)
    Private Pic3_WakuColor As New System.Windows.Forms.ToolStripMenuItem("□ Color (外枠色)", Nothing, AddressOf Pic3_WakuColor_Click)

    Private Pic4a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic4a_Click)
    Private Pic5a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic5a_Click)
    Private Pic6a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic6a_Click)
    Private Pic10a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    ''' <summary>
    ''' Pic12a, Pic14a, Pic16a, Pic20a and Pic22a all reuse Pic10a_Click, so any difference in
    ''' behaviour between these items has to come from the sender argument.
    ''' </summary>
    Private Pic12a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    Private Pic14a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    Private Pic16a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    Private Pic20a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    Private Pic22a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic10a_Click)
    Private Pic38a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic38a_Click)
    Private Pic47a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic47a_Click)
    Private Pic51a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic51a_Click)
    ''' <summary>
    ''' Pic52a shares Pic51a_Click with Pic51a, so that handler receives both items as sender.
    ''' </summary>
    Private Pic52a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic51a_Click)
    Private Pic53a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic53a_Click)
    ''' <summary>
    ''' Pic54a shares Pic53a_Click with Pic53a.
    ''' </summary>
    Private Pic54a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic53a_Click)
    Private Pic24a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic24a_Click)
    ''' <summary>
    ''' Pic25a shares Pic24a_Click with Pic24a.
    ''' </summary>
    Private Pic25a As New System.Windows.Forms.ToolStripMenuItem("Edit (編集)", Nothing, AddressOf Pic24a_Click)

    ''' <summary>
    ''' The two Obi groups each get their own Load and Pest handlers.
    ''' </summary>
    Private Obi1_Load As New System.Windows.Forms.ToolStripMenuItem("LOAD (画像LOAD)", Nothing, AddressOf Obi1_Load_Click)
    Private Obi1_Pest As New System.Windows.Forms.ToolStripMenuItem("Pest (画像貼付)", Nothing, AddressOf Obi1_Pest_Click)

    Private Obi2_Load As New System.Windows.Forms.ToolStripMenuItem("LOAD (画像LOAD)", Nothing, AddressOf Obi2_Load_Click)
    Private Obi2_Pest As New System.Windows.Forms.ToolStripMenuItem("Pest (画像貼付)", Nothing, AddressOf Obi2_Pest_Click)

    ''' <summary>
    ''' All field initializers above, including the menu items, have already run when this body
    ''' starts, so InitializeComponent can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method instead of breaking inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees that MyBase.Dispose runs even if disposing the component
        ' container throws.
        Try
            ' disposing is False when the call comes from finalization; in that case managed
            ' components are left alone, and an empty (Nothing) container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class 'Form1
