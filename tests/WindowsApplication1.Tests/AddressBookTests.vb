Imports System.IO
Imports System.Text

''' <summary>Job 24: the address book, one Shift_JIS file per call in Email_AD.</summary>
Public Class AddressBookTests
    <Fact>
    Public Sub AnAddressSavedForACallComesBackOnTheNextImport()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main(), address As TextBox = Member(f, "TextBox16"), mail = "山田 太郎 <ja1abc@example.jp>"
        Dim saved = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Email_AD", "JA1ABC")
        Ui(Sub() Clipboard.SetText(mail))
        ' Button33 pastes the clipboard text into the address box, TextBox16.
        Click(Member(f, "Button33"))
        Assert.Equal(mail, Ui(Function() address.Text))
        TypeInto(Member(f, "TextBox5"), "JA1ABC/1")
        ' A call sign containing "/" is refused with a message box.
        Click(Member(f, "Button66"))
        Assert.Contains("「 / 」 使用はできません", Shown.Last())
        TypeInto(Member(f, "TextBox5"), "JA1ABC")
        Click(Member(f, "Button66"))
        ' The address is saved as Shift_JIS bytes in a file named after the call, so the Japanese
        ' name comes back byte for byte.
        Assert.Equal(Encoding.GetEncoding("Shift_JIS").GetBytes(mail), File.ReadAllBytes(saved))
        ' Button22 clears the address, so the last check sees it come back from the saved file.
        Click(Member(f, "Button22"))
        Assert.Equal("", Ui(Function() address.Text))
        ' The next QSO of JA1ABC, imported by "Copy Pest Get" and "GET-2", fills the address in again.
        Ui(Sub() CType(Member(f, "TextBox25"), TextBox).Text = "/opt/Hamlog/Hamlogw.exe")
        Click(Member(f, "CheckBox47"))
        ' Fifteen clipboard lines, call sign first and ending in CRLF, stand for one logged QSO.
        Ui(Sub() Clipboard.SetText(String.Join(vbCrLf, {"JA1ABC", "24/03/15", "12:34J", "599", "579", "7.025", "CW", "a", "b", "c", "d", "e", "TNX", "IC-7300", "東京都"}) & vbCrLf))
        Click(Member(f, "Button28"))
        Assert.Equal(mail, Ui(Function() address.Text))
    End Sub
End Class
