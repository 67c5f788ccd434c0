Imports System.IO

''' <summary>Jobs 15 (receiving half) and 17: the exchange with Turbo HAMLOG/Win.</summary>
Public Class HamlogTests
    <Fact>
    Public Sub StartHamlogStartsItOnceAndThenSaysItRuns()
        If InOwnFolder(Me) Then Return
        ' The process IDs taken before any click let the test count only processes started during
        ' it. Only those are then checked for Hamlogw.exe.
        Dim f = AppHost.Main(), box As TextBox = Member(f, "TextBox25"), before = Process.GetProcesses().Select(Function(p) p.Id).ToList()
        Click(Member(f, "Button1"))
        ' TextBox25 is still empty on this first click, so it only shows the prompt asking for the
        ' address.
        Assert.Contains("アドレスを記入", String.Join("", Shown))
        Ui(Sub() box.Text = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Hamlogw.exe"))
        ' Short processes come and go during each check, as on a busy machine.
        Dim churn = Process.Start("sh", "-c ""while :; do sleep 0.001 & sleep 0.001 & sleep 0.001 & wait; done""")
        ' From here on, the box holds the path to Hamlogw.exe, so this click starts it. The five
        ' clicks after it must each find it running, while churn keeps the process list changing
        ' under every check.
        Click(Member(f, "Button1"))
        Pump(3000)
        For i = 1 To 5
            Click(Member(f, "Button1"))
            Pump(300)
        Next
        churn.Kill()
        ' The stand-in (stubs/Hamlogw) runs under mono, once.
        Dim started = Process.GetProcesses().Where(Function(p) Not before.Contains(p.Id) AndAlso StandIn(p)).ToList()
        started.ForEach(Sub(p) p.Kill())
        ' Exactly one new Hamlogw.exe process means none of the five later clicks started another.
        ' The last five messages must each say it is already running.
        Assert.Single(started)
        Assert.All(Shown.Skip(Shown.Count - 5), Sub(s) Assert.Contains("すでに起動されています", s))
    End Sub

    Private Shared Function StandIn(p As Process) As Boolean
        Try
            Return p.Modules.Cast(Of ProcessModule).Any(Function(m) m.ModuleName = "Hamlogw.exe")
        Catch ex As Exception
            Return False ' it ended meanwhile
        End Try
    End Function

    <Fact>
    Public Sub CopyDataMessagePutsItsTextInTextBox19()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main(), text = "JA1ABC" & vbCrLf & "2024/05/01" & vbCrLf & "東京都港区" & vbCrLf
        ' The structure is written into unmanaged memory, and its pointer goes in as the message's
        ' LParam. WndProc is called directly with that message, so the text reaches the form
        ' without going through another window.
        Dim data As New WindowsApplication1.Form1.COPYDATASTRUCT With {.dwData = 118, .lpData = text}
        Dim p = Runtime.InteropServices.Marshal.AllocHGlobal(64)
        Runtime.InteropServices.Marshal.StructureToPtr(data, p, False)
        CallMember(f, "WndProc", Message.Create(Ui(Function() f.Handle), 74, IntPtr.Zero, p))
        Assert.Equal(text, CType(Member(f, "TextBox19"), TextBox).Text)
    End Sub
End Class
