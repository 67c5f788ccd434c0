Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' A loopback listener that speaks just enough SMTP or POP3 for the program's sends: it answers
''' each line it gets and keeps every line, the mail texts too.
''' </summary>
Public Class MailServer
    ''' <summary>
    ''' Port is read from the port-0 bind before the thread starts, so a test can give it to the
    ''' program at once.
    ''' </summary>
    Public ReadOnly Port As Integer
    ''' <summary>
    ''' The accept thread adds to Got, and tests read it. Both the adding and Text lock on Got.
    ''' </summary>
    Public ReadOnly Got As New List(Of String)
    Private ReadOnly pop As Boolean
    ''' <summary>
    ''' inData is used only by Answer on the accept thread. It stays set for every line of one mail
    ''' body.
    ''' </summary>
    Private inData As Boolean

    Public Sub New(pop As Boolean)
        Me.pop = pop
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, IPEndPoint).Port
        ' The thread serves one connection at a time, then accepts the next. As a background
        ' thread, it does not keep the process alive.
        Dim t As New Thread(Sub()
                                Do
                                    Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.NewLine = vbCrLf, .AutoFlush = True}
                                        w.WriteLine(If(pop, "+OK", "220 loopback"))
                                        Do
                                            Dim line = r.ReadLine()
                                            ' A closed connection ends the inner loop, and so does
                                            ' QUIT once its reply is written. The thread then goes
                                            ' back to accepting.
                                            If line Is Nothing Then Exit Do
                                            SyncLock Got
                                                Got.Add(line)
                                            End SyncLock
                                            ' A line is kept before it is answered, so body lines
                                            ' that get no reply are kept too.
                                            Dim reply = Answer(line)
                                            If reply IsNot Nothing Then w.WriteLine(reply)
                                            If line = "QUIT" Then Exit Do
                                        Loop
                                    End Using
                                Loop
                            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>POP3 refuses every password; SMTP takes every mail.</summary>
    Private Function Answer(line As String) As String
        ' In POP3 mode every line gets "+OK" except PASS. So USER, PASS, QUIT get "+OK", "-ERR
        ' refused", "+OK".
        If pop Then Return If(line.StartsWith("PASS"), "-ERR refused", "+OK")
        ' Between DATA and the lone "." line, the lines are mail text and get no reply. The "."
        ' gets 250 and ends the body.
        If inData Then
            If line = "." Then inData = False : Return "250 queued"
            Return Nothing
        End If
        If line = "DATA" Then inData = True : Return "354 go on"
        ' Any other SMTP line gets 250, and QUIT gets 221.
        Return If(line = "QUIT", "221 bye", "250 ok")
    End Function

    Public ReadOnly Property Text As String
        Get
            SyncLock Got
                ' Lines are joined with LF, so a blank line of the mail shows as two LFs. The
                ' base64 parse in the test below relies on that.
                Return String.Join(vbLf, Got)
            End SyncLock
        End Get
    End Property
End Class

''' <summary>Job 18: "E-Mail" sends the composed card to the address, optionally after a POP3 logon.</summary>
Public Class MailTests
    ''' <summary>Form1 with the mail settings pointed at the loopback server and a contact to send to.</summary>
    Friend Shared Function Ready(smtp As MailServer) As Form
        Dim f = AppHost.Main()
        Ui(Sub()
               Member(f, "TextBox21").Text = "localhost"
               Member(f, "ComboBox2").Text = CStr(smtp.Port)
               Member(f, "TextBox28").Text = "me"
               Member(f, "TextBox23").Text = "secret"
               Member(f, "TextBox22").Text = "me@example.org"
               Member(f, "TextBox29").Text = "JA1XYZ"
               Member(f, "TextBox16").Text = "ja1xyz@example.org"
           End Sub)
        Pump(1500) ' Timer1 names the card file once a second.
        Return f
    End Function

    <Fact>
    Public Sub EMailSendsTheCardToTheAddressAndACopyToMe()
        If InOwnFolder(Me) Then Return
        Dim smtp As New MailServer(False)
        Dim f = Ready(smtp)
        Ui(Sub()
               Member(f, "CheckBox24").Checked = True
               Member(f, "TabControl3").SelectedIndex = 0
               Member(f, "TextBox45").Text = "Tnx QSO"
               Member(f, "CheckBox48").Checked = True
           End Sub)
        ' The counter is noted before the send, and one send must raise it by exactly one.
        Dim count As Decimal = Member(f, "NumericUpDown11").Value
        Click(Member(f, "Button50"))
        Pump(500)

        Dim sent = smtp.Text
        Assert.Contains("RCPT TO:<ja1xyz@example.org>", sent)
        Assert.Contains("RCPT TO:<me@example.org>", sent)
        Assert.Contains("Tnx QSO", sent)
        ' Both mails carry the card file saved in QSLpSave.
        Dim parts = sent.Split({"attachment; filename="}, 0)
        Assert.Equal(3, parts.Length)
        ' The first attachment's text starts after the first blank line, with its LFs removed.
        ' Base64 has no "-", so the first "-" marks the next MIME boundary.
        Dim base64 = parts(1).Split({vbLf & vbLf}, 2, 0)(1).Split("-"c)(0).Replace(vbLf, "")
        Assert.Equal(File.ReadAllBytes(Path.Combine("QSLpSave", Member(f, "E_QSLp_Name"))), Convert.FromBase64String(base64))
        ' The address is kept in Email_AD, in a file named after the call.
        Assert.Equal("ja1xyz@example.org", File.ReadAllText(Path.Combine("Email_AD", "JA1XYZ")))
        Assert.Equal(count + 1, Member(f, "NumericUpDown11").Value)
    End Sub

    <Fact>
    Public Sub RefusedPop3LogonStopsTheSend()
        If InOwnFolder(Me) Then Return
        Dim smtp As New MailServer(False), pop As New MailServer(True)
        Dim f = Ready(smtp)
        Ui(Sub()
               Member(f, "CheckBox31").Checked = True
               Member(f, "TextBox169").Text = "localhost"
               Member(f, "ComboBox9").Text = CStr(pop.Port)
           End Sub)
        Click(Member(f, "Button50"))
        Pump(500)

        ' The program sends USER and PASS, and after the refusal only QUIT. The SMTP server then
        ' gets no line at all.
        Assert.Equal({"USER me", "PASS secret", "QUIT"}, pop.Got)
        Assert.Contains(AppHost.Shown, Function(m) m.Contains("[POP3 Error ] 接続失敗"))
        Assert.Empty(smtp.Got)
    End Sub
End Class
