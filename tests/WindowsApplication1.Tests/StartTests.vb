Imports System.IO

''' <summary>Job 1: the program started as a user starts it, in a folder of its own.</summary>
Public Class StartTests
    Private Shared Function Xdo(args As String) As String
        Dim start As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p = Process.Start(start)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>The names of the program's visible top-level windows (the root window left out).</summary>
    Private Shared Function Windows() As List(Of String)
        Dim root = Xdo("search --maxdepth 0 --name """"")
        Return Xdo("search --onlyvisible --maxdepth 1 --name """"").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(w) w <> root).Select(Function(w) Xdo("getwindowname " & w)).ToList()
    End Function

    Private Shared Function WaitFor(name As String) As String
        For i = 1 To 120
            Dim w = Xdo("search --onlyvisible --name """ & name & """").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).FirstOrDefault()
            If w IsNot Nothing Then Return w
            Threading.Thread.Sleep(500)
        Next
        Throw New TimeoutException("no window " & name & "; windows: " & String.Join(", ", Windows()))
    End Function

    Private Shared Function Start(dir As String) As Process
        Dim s As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = dir, .RedirectStandardOutput = True, .RedirectStandardError = True}
        s.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(s)
    End Function

    <Fact>
    Public Sub FirstStartCreatesItsFoldersAndTheNextReadsThem()
        Dim dir = FreshFolder()
        Using first = Start(dir)
            ' The first start asks for the call sign, on purpose, before the window opens.
            Xdo("key --window " & WaitFor("^WindowsApplication1$") & " Return")
            WaitFor("QSLpFile = 1010p.QSLp")
            Threading.Thread.Sleep(3000)
            Assert.Equal({"0928-1010p                    QSLpFile = 1010p.QSLp"}, Windows())
            first.Kill()
        End Using
        For Each d In {"QSLp", "QSLpSave", "Email_AD", "MyQSL"}
            Assert.True(Directory.Exists(Path.Combine(dir, d)), d)
        Next
        Assert.True(File.Exists(Path.Combine(dir, "QSLp", "Sample_Tate.QSLp")))
        Dim ini = Path.Combine(dir, "0928-1010p.ini")
        File.WriteAllText(ini, File.ReadAllText(ini).Replace("Left=10" & vbLf, "Left=200" & vbLf))

        Using second = Start(dir)
            Dim main = WaitFor("QSLpFile = 1010p.QSLp")
            Threading.Thread.Sleep(3000)
            Assert.Equal({"0928-1010p                    QSLpFile = 1010p.QSLp"}, Windows())
            Assert.Contains("Position: 200,", Xdo("getwindowgeometry " & main))
            second.Kill()
        End Using
        Directory.Delete(dir, True)
    End Sub
End Class
