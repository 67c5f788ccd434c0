Imports System.IO

''' <summary>Job 25: the mail settings and texts.</summary>
Public Class MailSettingsTests
    <Fact>
    Public Sub MailSettingsAreTypedSwitchedAndSaved()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main(), ctl = Function(name As String) CType(Member(f, name), Control)
        TypeInto(ctl("TextBox21"), "smtp.example.jp")
        TypeInto(ctl("TextBox23"), "secret")
        Click(ctl("CheckBox5"))
        ' PasswordChar is read after each click of CheckBox5. The box must first mask with X, then
        ' show plain text, since ChrW(0) means no mask.
        Dim masked = Ui(Function() CType(ctl("TextBox23"), TextBox).PasswordChar)
        Click(ctl("CheckBox5"))
        Assert.Equal({"X"c, ChrW(0)}, {masked, Ui(Function() CType(ctl("TextBox23"), TextBox).PasswordChar)})
        ' Index 1 is picked and then 2525 is typed over it, so the saved port must be the typed
        ' text.
        Ui(Sub() CType(ctl("ComboBox2"), ComboBox).SelectedIndex = 1)
        TypeInto(ctl("ComboBox2"), "2525")
        Click(ctl("CheckBox60"))
        Assert.Equal({True, False, False}, Ui(Function() {"CheckBox60", "CheckBox61", "CheckBox62"}.Select(Function(n) CType(ctl(n), CheckBox).Checked).ToArray()))
        TypeInto(ctl("TextBox45"), "いつも有難うございます。")
        ' Button10 must empty the text that was typed into TextBox45.
        Click(ctl("Button10"))
        Assert.Equal("", Ui(Function() ctl("TextBox45").Text))
        Click(ctl("CheckBox1"))
        ' CheckBox1 enables both Button50 and Button51, and Button37 disables both again.
        Assert.True(Ui(Function() ctl("Button50").Enabled AndAlso ctl("Button51").Enabled))
        Click(ctl("Button37"))
        Assert.False(Ui(Function() ctl("Button50").Enabled OrElse ctl("Button51").Enabled))
        Click(ctl("Button13"))
        Dim ini = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "0928-1010p.ini"))
        ' Each of the three lines must appear whole in the ini.
        Assert.Subset(ini.ToHashSet(), {"EmailSMTP=smtp.example.jp", "EmailPort=2525", "Pass=secret"}.ToHashSet())
        ' Read back as the next start reads it, a password holding "=" keeps what follows it.
        TypeInto(ctl("TextBox23"), "se=cret")
        Click(ctl("Button13"))
        Ui(Sub() ctl("TextBox23").Text = "")
        ' The box is emptied and LOAD_ini_File is called as a start calls it, so the value shown
        ' comes from the file alone. For "Pass=se=cret" to come back as "se=cret", only the first
        ' "=" may split key from value.
        CallMember(f, "LOAD_ini_File")
        Assert.Equal("se=cret", Ui(Function() ctl("TextBox23").Text))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub
End Class
