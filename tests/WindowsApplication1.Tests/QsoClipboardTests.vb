''' <summary>Job 14: "Copy Pest Get" and "GET-2" fill the card fields from a copied QSO text.</summary>
Public Class QsoClipboardTests
    <Fact>
    Public Sub GetTwoFillsTheFieldsFromTheCopiedText()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Dim box = Function(name As String) CType(Member(f, name), Control)
        ' Button28 is checked only after TextBox25 holds a HAMLOG path and CheckBox47 is clicked.
        Ui(Sub() box("TextBox25").Text = "C:\Hamlog\Hamlogw.exe")
        Click(box("CheckBox47"))
        Assert.True(Ui(Function() box("Button28").Enabled))
        ' The fields go one per line. "JA1ABC/1" must fill TextBox5 as it is and TextBox29 as
        ' "JA1ABC". "24/03/15" becomes "2024/03/15" and "12:34J" becomes "12:34 JST". The last
        ' line, "Tokyo", goes to TextBox113.
        Dim lines = {"JA1ABC/1", "24/03/15", "12:34J", "599", "579", "7.025", "CW", "a", "b", "c", "d", "e", "TNX QSO", "IC-7300", "Tokyo"}
        Ui(Sub() Clipboard.SetText(String.Join(vbCrLf, lines) & vbCrLf))
        Click(box("Button28"))
        Assert.Equal({"JA1ABC/1", "JA1ABC", "2024/03/15", "12:34 JST", "599", "7.025", "CW", "Tokyo"},
                     Ui(Function() {"TextBox5", "TextBox29", "TextBox6", "TextBox7", "TextBox8", "TextBox10", "TextBox11", "TextBox113"}.Select(Function(n) box(n).Text).ToArray()))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub
End Class
