Imports System.IO

''' <summary>Job 26: help balloons, the INFO links, the file-name clock and the position guard.</summary>
Public Class SmallHelperTests
    <Fact>
    Public Sub HelpLinksClockAndGuardWork()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main(), ctl = Function(name As String) CType(Member(f, name), Control)
        Click(ctl("CheckBox12"))
        Dim tips As ToolTip = Member(f, "ToolTip1")
        Assert.True(Ui(Function() tips.Active AndAlso tips.IsBalloon))
        Assert.Equal("Email アドレス記入" & vbCrLf & "FTPアップ時は不要", Ui(Function() tips.GetToolTip(ctl("TextBox16"))))
        Assert.Equal({"Hamlog = Remarks2 GET", "Hamlog = Remarks GET 無し", "RIG/ANT のフォント変更/色"}, Ui(Function() {"RadioButton2", "RadioButton3", "Button57"}.Select(Function(n) tips.GetToolTip(ctl(n))).ToArray()))
        ' Help follows the box however it changes, here set from code.
        Ui(Sub() CType(ctl("CheckBox12"), CheckBox).Checked = False)
        Assert.False(Ui(Function() tips.Active))

        Dim opened = FakeXdgOpen(), links = Enumerable.Range(1, 5).Select(Function(i) CType(ctl("LinkLabel" & i), LinkLabel)).ToList()
        links.ForEach(Sub(l) CallMember(l, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Ui(Function() l.Links(0)))))
        Pump(1000)
        Assert.Equal({"http://www.ham-station.example", "http://www.ham-station.example/New0928_1010p.html", "http://www.qrz.com/", "https://www.jarl.com/Page/Email/EmailSearch.aspx", "mailto:operator@ham-station.example"},
                     File.ReadAllLines(opened).OrderBy(Function(s) s, StringComparer.Ordinal))
        Assert.True(Ui(Function() links.All(Function(l) l.LinkVisited)))

        ' The sent card's name: my call and the time, renewed each second.
        Dim card = Ui(Function() ctl("TextBox17").Text)
        Assert.InRange((Date.Now - Date.ParseExact(card.Substring(card.IndexOf("_") + 1), "yyyyMMddHHmmss", Nothing)).TotalSeconds, 0, 3)

        ' A text dragged off the card is put back on it within 5 s.
        Dim text = ctl("PictureBox5"), grab As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        Ui(Sub() Cursor.Position = f.PointToScreen(New Point(900, 50)))
        Ui(Sub() CallMember(text, "OnMouseDown", grab))
        Ui(Sub() CallMember(text, "OnMouseMove", grab))
        Assert.Equal(900, Ui(Function() text.Left))
        Pump(5500)
        Assert.Equal(583 - 10, Ui(Function() text.Left))
    End Sub
End Class
