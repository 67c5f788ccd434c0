Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices

''' <summary>
''' The program keeps its files beside its exe (Application.StartupPath), which in the test
''' runner is the runner's own folder. So each test runs in a program folder of its own: the
''' runner starts this assembly as a program in a fresh copy of the build output, and the copy
''' runs the test's body against the program's Form1.
''' </summary>
Public Module Isolated
    Private ReadOnly inCopy As Boolean = Environment.GetEnvironmentVariable("QSLP_TEST_COPY") IsNot Nothing

    ''' <summary>A fresh copy of the build output: the program, its data and this assembly.</summary>
    Public Function FreshFolder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "qslp-" & Guid.NewGuid().ToString("N"))
        Dim from = AppDomain.CurrentDomain.BaseDirectory
        For Each f In Directory.GetFiles(from, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(dir, f.Substring(from.Length).TrimStart("/"c))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            File.Copy(f, target)
        Next
        Return dir
    End Function

    ''' <summary>
    ''' In the runner: runs the calling test in a fresh folder, fails if it fails there, and
    ''' returns True. In that copy: returns False, and the test's body runs.
    ''' </summary>
    Public Function InOwnFolder(test As Object, <CallerMemberName> Optional name As String = "") As Boolean
        If inCopy Then Return False
        Dim dir = FreshFolder()
        RunCopy(dir, test.GetType(), name)
        Directory.Delete(dir, True)
        Return True
    End Function

    ''' <summary>Runs one test method as the program in the folder dir, and fails if it fails there.</summary>
    Public Sub RunCopy(dir As String, test As Type, name As String, Optional attempt As Integer = 1)
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(dir, "WindowsApplication1.Tests.exe") & """ " & test.FullName & " " & name) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = dir}
        start.EnvironmentVariables("QSLP_TEST_COPY") = "1"
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(start)
            Dim err = p.StandardError.ReadToEndAsync()
            Dim out = p.StandardOutput.ReadToEndAsync()
            Dim ended = p.WaitForExit(90000)
            If Not ended Then
                ' A hung copy first prints its threads' stacks (Mono does on SIGQUIT).
                Process.Start("kill", "-QUIT " & p.Id).WaitForExit()
                p.WaitForExit(3000)
                p.Kill()
            End If
            ' Now and then Xvfb refuses a new client before the test begins: that copy runs once more.
            If attempt = 1 AndAlso err.Result.Contains("Could not open display") Then
                RunCopy(dir, test, name, 2)
                Return
            End If
            Assert.True(ended AndAlso p.ExitCode = 0, name & " failed in " & dir & ":" & vbLf & out.Result & vbLf & err.Result)
        End Using
    End Sub

    ''' <summary>Entry point of the copy: runs one test method, exit code 0 when it passes.</summary>
    Public Function Main(args() As String) As Integer
        Dim code = 0
        Try
            Dim t = GetType(Isolated).Assembly.GetType(args(0))
            t.GetMethod(args(1)).Invoke(Activator.CreateInstance(t), Nothing)
        Catch ex As TargetInvocationException
            Console.Error.WriteLine(ex.InnerException.ToString())
            code = 1
        End Try
        Console.WriteLine(String.Join(vbLf, AppHost.Shown))
        ' Ended from the UI thread: Mono aborts or hangs when it exits while that thread paints.
        Ui(Sub() Environment.Exit(code))
        Return code
    End Function
End Module
