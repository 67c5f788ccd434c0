Imports System.IO
Imports System.Reflection

''' <summary>Jobs 7 and 13: the card texts as the user types them, and the JARL stamps of the call.</summary>
Public Class CardTextTests
    <Fact>
    Public Sub TypingATextRedrawsItOnTheCard()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Pump(2000)
        ' The time box is drawn by PictureBox15, the "To Radio" box by PictureBox10; each paint fits
        ' its box to the text.
        For Each typed In {("TextBox7", "PictureBox15"), ("TextBox100", "PictureBox10")}
            Dim shown As PictureBox = Member(f, typed.Item2), before = Ui(Function() shown.Width)
            TypeInto(Member(f, typed.Item1), "2024/05/01 12:34 JST ここまで")
            Pump(1000)
            Assert.True(Ui(Function() shown.Width) > before + 100, typed.Item1)
        Next
        ' The sample's texts are bold: the box fits the bold text, so its end is not cut off.
        Dim box = Function(name As String) CType(Member(f, name), Control)
        Assert.True(Ui(Function()
                           Using g = Graphics.FromImage(New Bitmap(1, 1)), bold As New Font(box("ALL_TextBox1").Text, CSng(box("ALL_TextBox2").Text), FontStyle.Bold)
                               Return g.MeasureString(box("TextBox100").Text, bold).Width <= box("PictureBox10").Width
                           End Using
                       End Function))
    End Sub

    <Fact>
    Public Sub JarlShowsOneStampPerCallSignCharacter()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        TypeInto(Member(f, "TextBox5"), "JA1ABC")
        Click(Member(f, "CheckBox7"))
        Pump(3000) ' Timer2 splits the call 2 s after the key.
        Dim stamps = Enumerable.Range(61, 6).Select(Function(i) CType(Member(f, "PictureBox" & i), PictureBox)).ToList()
        Assert.Equal({"Jy.jpg", "Ay.jpg", "1y.jpg", "Ay.jpg", "By.jpg", "Cy.jpg"}, Ui(Function() stamps.Select(Function(p) p.ImageLocation.Substring(p.ImageLocation.Length - 6)).ToArray()))
        Assert.True(Ui(Function() stamps.All(Function(p) p.Visible AndAlso p.Image IsNot Nothing)))
        ' "Tate" with JARL on draws the stamps twice in a row: each load is done before the next starts.
        Assert.True(Ui(Function()
                           Click(Member(f, "CheckBox14"))
                           Return stamps.All(Function(p) p.Image IsNot p.InitialImage)
                       End Function))
        Assert.Single(AppHost.Shown) ' the call-sign question
    End Sub
End Class

''' <summary>What a user's hands do beside clicks: typing, choosing a file, and the desktop's opener.</summary>
Public Module UserInput
    ''' <summary>Types the text into the box: its Text changes, then its KeyUp handlers run.</summary>
    Public Sub TypeInto(box As Control, text As String)
        Ui(Sub()
               box.Text = text
               box.GetType().GetMethod("OnKeyUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
           End Sub)
    End Sub

    ''' <summary>Answers Mono's Open dialog with the file name after 2 s: Open pressed while Mono
    ''' still draws the thumbnails deadlocks.</summary>
    Public Function ChooseFile(name As String) As Func(Of Form, Boolean)
        Dim ticks = 0
        Return Function(d)
                   Const all = BindingFlags.Instance Or BindingFlags.NonPublic
                   Dim owner = d.GetType().GetField("owner", all)?.GetValue(d)
                   If TypeOf owner IsNot OpenFileDialog Then Return False
                   ticks += 1
                   If ticks < 20 Then Return True
                   CType(GetType(FileDialog).GetField("fileNameComboBox", all).GetValue(owner), ComboBox).Text = name
                   CType(GetType(FileDialog).GetField("openSaveButton", all).GetValue(owner), Button).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Puts a stand-in xdg-open first on PATH; returns the file it writes each argument to.</summary>
    Public Function FakeXdgOpen() As String
        Dim bin = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bin"), opened = Path.Combine(bin, "opened")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return opened
    End Function
End Module
