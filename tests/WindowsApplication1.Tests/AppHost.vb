Imports System.Reflection
Imports System.Threading

' One test at a time: all share the display (StartTests lists its windows) and the clipboard.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's Form1 in this process on one UI thread, as its own Main does (through the
''' default instance), so that Form2 and Form3 find it. Modal boxes are closed as they open and
''' their texts kept in Shown.
''' </summary>
Public Module AppHost
    Private marshal As Control
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>Set by a test to answer a modal box or dialog itself; True when it did.</summary>
    Public Answer As Func(Of Form, Boolean)

    Private Sub Start()
        If marshal IsNot Nothing Then Exit Sub
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Try
                                    marshal = New Control()
                                    marshal.CreateControl()
                                    Dim h = marshal.Handle
                                    Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
                                    AddHandler closer.Tick, AddressOf CloseModals
                                    closer.Start()
                                    ' Left alone, Mono closes the form on such an exception, and the
                                    ' program's FormClosing ends the process with exit code 0.
                                    AddHandler Application.ThreadException, Sub(s, e)
                                                                                Console.Error.WriteLine(e.Exception)
                                                                                Environment.Exit(1)
                                                                            End Sub
                                    ready.Set()
                                    Application.Run()
                                Catch ex As Exception
                                    ' Else the test would wait its 90 s for a UI thread that is gone.
                                    Console.Error.WriteLine(ex)
                                    Environment.Exit(1)
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    Private Sub CloseModals(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal Then
                Dim texts = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f)))
                SyncLock Shown
                    Shown.Add(f.Text & "|" & String.Join("|", texts))
                End SyncLock
                If Answer IsNot Nothing AndAlso Answer(f) Then Continue For
                f.DialogResult = DialogResult.Cancel
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Runs the code on the UI thread and waits for it.</summary>
    Public Function Ui(Of T)(f As Func(Of T)) As T
        Start()
        Return CType(marshal.Invoke(f), T)
    End Function

    Public Sub Ui(a As Action)
        Start()
        marshal.Invoke(a)
    End Sub

    ''' <summary>The program's default Form1 (My.Forms.Form1), shown as at start.</summary>
    Public Function Main() As Form
        Return Ui(Function()
                      Dim forms = MyForms()
                      Dim f As Form = forms.GetType().GetProperty("Form1").GetValue(forms)
                      If Not f.Visible Then f.Show()
                      Return f
                  End Function)
    End Function

    Private Function MyForms() As Object
        Dim p = GetType(WindowsApplication1.Form1).Assembly.GetType("WindowsApplication1.My.MyProject")
        Return p.GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    ''' <summary>Another default form of the program (Form2, Form3).</summary>
    Public Function DefaultForm(name As String) As Form
        Return Ui(Function() CType(MyForms().GetType().GetProperty(name).GetValue(MyForms()), Form))
    End Function

    ''' <summary>A member of a form, private ones included, read or called on the UI thread.</summary>
    Public Function Member(target As Object, name As String) As Object
        Return Ui(Function()
                      Dim t = target.GetType()
                      Const all = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
                      Dim p = t.GetProperty(name, all)
                      If p IsNot Nothing Then Return p.GetValue(target)
                      Return t.GetField(name, all).GetValue(target)
                  End Function)
    End Function

    Public Function CallMember(target As Object, name As String, ParamArray args() As Object) As Object
        Return Ui(Function() target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(target, args))
    End Function

    ''' <summary>Lets the UI thread run its queued messages and timers for a while.</summary>
    Public Sub Pump(ms As Integer)
        Thread.Sleep(ms)
        Ui(Sub() Application.DoEvents())
    End Sub
End Module

''' <summary>Raises a control's own events through its protected On… methods, as a user's input does.</summary>
Public Module Raise
    Private Sub Fire(c As Object, method As String, e As EventArgs)
        Ui(Sub() c.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(c, {e}))
    End Sub

    ''' <summary>A left click: MouseDown, Click (a CheckBox's OnClick toggles it), MouseClick and MouseUp.</summary>
    Public Sub Click(c As Control, Optional button As MouseButtons = MouseButtons.Left, Optional x As Integer = 1, Optional y As Integer = 1)
        Dim e As New MouseEventArgs(button, 1, x, y, 0)
        Fire(c, "OnMouseDown", e)
        Fire(c, "OnClick", e)
        Fire(c, "OnMouseClick", e)
        Fire(c, "OnMouseUp", e)
    End Sub
End Module
