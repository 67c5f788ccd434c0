Imports System.IO

''' <summary>Job 1: the program started as a user starts it, in a folder of its own.</summary>
Public Class StartTests
    ''' <summary>
    ''' Output of both started programs gathers here, so a timeout message can show what they
    ''' printed.
    ''' </summary>
    Private Shared ReadOnly log As New Text.StringBuilder
    ''' <summary>
    ''' Runs xdotool to completion and returns its standard output, trimmed; stdout is read to the
    ''' end before waiting, so a full pipe cannot stall it.
    ''' </summary>
    Private Shared Function Xdo(args As String) As String
        Dim start As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        Using p = Process.Start(start)
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    Private Shared Function Search(args As String) As String()
        ' xdotool prints one window id per line; no match gives an empty array.
        Return Xdo("search --onlyvisible " & args).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>The names of the visible top-level windows that were not open before.</summary>
    Private Shared Function Windows(before As String()) As List(Of String)
        ' An empty name pattern matches every window; ids open beforehand are dropped and each
        ' remaining one is named.
        Return Search("--maxdepth 1 --name """"").Except(before).Select(Function(w) Xdo("getwindowname " & w)).ToList()
    End Function

    Private Shared Function WaitFor(before As String(), name As String) As String
        ' 120 tries, 500 ms apart, give about one minute before giving up.
        For i = 1 To 120
            ' xdotool treats the name as a regular expression, so callers anchor it with ^ and $
            ' when an exact title is needed.
            Dim w = Search("--maxdepth 1 --name """ & name & """").Except(before).FirstOrDefault()
            If w IsNot Nothing Then Return w
            Threading.Thread.Sleep(500)
        Next
        Throw New TimeoutException("no window " & name & "; windows: " & String.Join(", ", Windows(before)) & vbLf & log.ToString())
    End Function

    Private Shared Function Start(dir As String) As Process
        Dim s As New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = dir, .RedirectStandardOutput = True, .RedirectStandardError = True}
        s.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim p = Process.Start(s)
        ' Its output is read as it comes, so a full pipe never stops it.
        AddHandler p.OutputDataReceived, AddressOf Collect
        AddHandler p.ErrorDataReceived, AddressOf Collect
        p.BeginOutputReadLine()
        p.BeginErrorReadLine()
        Return p
    End Function

    Private Shared Sub Collect(sender As Object, e As DataReceivedEventArgs)
        SyncLock log
            ' SyncLock is needed because the two handlers can run on different threads at once.
            log.AppendLine(e.Data)
        End SyncLock
    End Sub

    <Fact>
    Public Sub FirstStartCreatesItsFoldersAndTheNextReadsThem()
        Dim dir = FreshFolder()
        ' Windows open already (another program's) are told apart from the program's own.
        Dim before = Search("--maxdepth 1 --name """"")
        Dim first = Start(dir)
        Try
            ' The first start asks for the call sign, on purpose, before the window opens.
            Xdo("key --window " & WaitFor(before, "^WindowsApplication1$") & " Return")
            WaitFor(before, "QSLpFile = 1010p.QSLp")
            ' The pause lets any further window appear before the check that only the main one is
            ' open.
            Threading.Thread.Sleep(3000)
            Assert.Equal({"0928-1010p                    QSLpFile = 1010p.QSLp"}, Windows(before))
        Finally
            first.Kill()
            ' Waiting for exit lets the program finish before its folders are checked.
            first.WaitForExit()
        End Try
        For Each d In {"QSLp", "QSLpSave", "Email_AD", "MyQSL"}
            Assert.True(Directory.Exists(Path.Combine(dir, d)), d)
        Next
        Assert.True(File.Exists(Path.Combine(dir, "QSLp", "Sample_Tate.QSLp")))
        Dim ini = Path.Combine(dir, "0928-1010p.ini")
        ' Left changes from 10 to 200, so the second start should place the window at x 200, which
        ' the geometry check expects.
        File.WriteAllText(ini, File.ReadAllText(ini).Replace("Left=10" & vbLf, "Left=200" & vbLf))

        before = Search("--maxdepth 1 --name """"")
        Dim second = Start(dir)
        Try
            ' No call-sign prompt is awaited this time; the ini written by the first start is
            ' read.
            Dim main = WaitFor(before, "QSLpFile = 1010p.QSLp")
            Threading.Thread.Sleep(3000)
            Assert.Equal({"0928-1010p                    QSLpFile = 1010p.QSLp"}, Windows(before))
            Assert.Contains("Position: 200,", Xdo("getwindowgeometry " & main))
        Finally
            second.Kill()
        End Try
        ' The folder is removed only when every assertion passed.
        Directory.Delete(dir, True)
    End Sub
End Class
