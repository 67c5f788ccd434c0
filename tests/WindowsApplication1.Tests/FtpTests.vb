Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Debian's pyftpdlib on a free loopback port, serving a fresh folder with the program's QSL/
''' upload folder in it, to the program's own FTP user; Form1's FtpUrl is pointed at it.
''' </summary>
Public Class FtpServer
    Implements IDisposable
    Public ReadOnly QslDir As String = Path.Combine(Path.GetTempPath(), "ftp-" & Guid.NewGuid().ToString("N"), "QSL")
    Private ReadOnly server As Process

    Public Sub New(form As Form)
        Directory.CreateDirectory(QslDir)
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
        server = Process.Start(New ProcessStartInfo("/usr/bin/python3", $"-m pyftpdlib -i 127.0.0.1 -p {port} -w -u ftpuser -P FTP_PASSWORD -d {Path.GetDirectoryName(QslDir)}") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        server.BeginErrorReadLine() ' its log; redirected so that it holds none of the test's own pipes
        For i = 1 To 50
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Ui(Sub() form.GetType().GetField("FtpUrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, "ftp://localhost:" & port))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        Directory.Delete(Path.GetDirectoryName(QslDir), True)
    End Sub
End Class

''' <summary>Jobs 19 and 20: "FTP-Up" uploads the card, "MyQSL GET" fetches the uploaded cards into MyQSL.</summary>
Public Class FtpTests
    <Fact>
    Public Sub FtpUpPutsTheCardInTheUploadFolder()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Using ftp As New FtpServer(f)
            Ui(Sub() Member(f, "TextBox29").Text = "JA1XYZ")
            Pump(1500) ' Timer1 names the card file once a second.
            Click(Member(f, "Button51"))
            Dim name As String = Member(f, "F_QSLp_Name")
            Assert.StartsWith("JA1XYZ-", name)
            Assert.Equal(File.ReadAllBytes(Path.Combine("QSLpSave", name)), File.ReadAllBytes(Path.Combine(ftp.QslDir, name)))
        End Using
    End Sub

    <Fact>
    Public Sub MyQslGetFetchesTheUploadedCardsIntoMyQsl()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Using ftp As New FtpServer(f)
            File.WriteAllBytes(Path.Combine(ftp.QslDir, "JA1XYZ-card.jpg"), {1, 2, 3})
            Ui(Sub()
                   Member(f, "TextBox119").Text = "150"
                   Member(f, "TextBox35").Text = "120"
               End Sub)
            Click(Member(f, "Button53"))
            Dim form2 = DefaultForm("Form2")
            Assert.Equal(New Point(150, 120), Ui(Function() form2.Location))
            Click(Member(form2, "Button1"))
            Assert.Equal({1, 2, 3}, File.ReadAllBytes(Path.Combine("MyQSL", "JA1XYZ-card.jpg")))
            Assert.Contains("|1 MyQSL GET  OK||", AppHost.Shown)
            ' "MyQSL" opens its file dialog on that folder.
            Dim offered As String() = {}, ticks = 0
            AppHost.Answer = Function(d)
                                 offered = Controls(d).OfType(Of ListView).SelectMany(Function(v) v.Items.Cast(Of ListViewItem)).Select(Function(i) i.Text).ToArray()
                                 ticks += 1
                                 Return ticks < 10 ' Mono's file dialog hangs if closed while it still draws thumbnails.
                             End Function
            Click(Member(f, "Button3"))
            Assert.Contains("JA1XYZ-card.jpg", offered)
        End Using
    End Sub

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) Controls(k).Concat({k}))
    End Function
End Class
