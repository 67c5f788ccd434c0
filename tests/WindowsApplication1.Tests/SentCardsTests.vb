Imports System.IO

''' <summary>Job 23: the sent cards in QSLpSave.</summary>
Public Class SentCardsTests
    <Fact>
    Public Sub ASentCardIsListedShownOpenedAndDeleted()
        If InOwnFolder(Me) Then Return
        ' The two bitmaps differ in size, so each card Form3 shows can be matched to its file.
        Dim f = AppHost.Main(), dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QSLpSave")
        Dim sizes = {New Size(100, 60), New Size(120, 80)}
        For i = 0 To 1
            Using b As New Bitmap(sizes(i).Width, sizes(i).Height)
                b.Save(Path.Combine(dir, "MY CALL_" & (i + 1) & ".jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        ' The pause lets the program list the new files in ListBox1.
        Pump(1000)
        Dim list As ListBox = Member(f, "ListBox1")
        Assert.Equal({"MY CALL_1.jpg", "MY CALL_2.jpg"}, Ui(Function() list.Items.Cast(Of String).ToArray()))
        ' On the "TX_QSL CH" tab, one sent card after another: the open Form3 shows each in turn.
        Ui(Sub() CType(list.Parent.Parent, TabControl).SelectedTab = list.Parent)
        For i = 0 To 1
            Dim item = Ui(Function() list.GetItemRectangle(i))
            ' The click lands 5 pixels in and halfway down item i's rectangle.
            Click(list, MouseButtons.Left, item.X + 5, item.Y + item.Height \ 2)
            Dim form3 = DefaultForm("Form3")
            Assert.True(Ui(Function() form3.Visible))
            Assert.Equal(sizes(i), Ui(Function() CType(Member(form3, "PictureBox1"), PictureBox).Image.Size))
        Next
        Dim opened = FakeXdgOpen()
        AppHost.Answer = ChooseFile("MY CALL_2.jpg")
        Click(Member(f, "Button7"))
        Pump(1000)
        ' The opener from FakeXdgOpen records each path it is given, followed by LF. So it must
        ' have got the chosen card's full path once.
        Assert.Equal(Path.Combine(dir, "MY CALL_2.jpg") & vbLf, File.ReadAllText(opened))
        ' Button2 must leave QSLpSave with no files.
        Click(Member(f, "Button2"))
        Assert.Empty(Directory.GetFiles(dir))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub

    <Fact>
    Public Sub ACardJustEMailedOpensFromTheListAfterASendAndAFailedOne()
        If InOwnFolder(Me) Then Return
        Dim smtp As New MailServer(False)
        ' Port 1 on loopback refuses the second send.
        For Each port In {smtp.Port, 1}
            ' Each round calls Ready again, and only the port differs: the first send reaches the
            ' server, and the second is refused. Either way, the card named in E_QSLp_Name must be
            ' listed and must open Form3.
            Dim f = MailTests.Ready(smtp), list As ListBox = Member(f, "ListBox1")
            Ui(Sub() Member(f, "ComboBox2").Text = CStr(port))
            Click(Member(f, "Button50"))
            Pump(1000)
            Ui(Sub() CType(list.Parent.Parent, TabControl).SelectedTab = list.Parent)
            Dim item = Ui(Function() list.GetItemRectangle(list.Items.IndexOf(Member(f, "E_QSLp_Name"))))
            Click(list, MouseButtons.Left, item.X + 5, item.Y + item.Height \ 2)
            Assert.True(Ui(Function() DefaultForm("Form3").Visible))
            ' TextBox222 must read "List1_Click" after the list click.
            Assert.Equal("List1_Click", Ui(Function() Member(f, "TextBox222").Text))
        Next
        ' The refused round must show an SMTP error message.
        Assert.Contains(Shown, Function(s) s.Contains("SMTP Mail Error"))
    End Sub
End Class
