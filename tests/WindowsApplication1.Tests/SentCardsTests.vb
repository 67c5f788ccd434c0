Imports System.IO

''' <summary>Job 23: the sent cards in QSLpSave.</summary>
Public Class SentCardsTests
    <Fact>
    Public Sub ASentCardIsListedShownOpenedAndDeleted()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main(), dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QSLpSave")
        For Each name In {"MY CALL_1.jpg", "MY CALL_2.jpg"}
            Using b As New Bitmap(100, 60)
                b.Save(Path.Combine(dir, name), Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Pump(1000)
        Dim list As ListBox = Member(f, "ListBox1")
        Assert.Equal({"MY CALL_1.jpg", "MY CALL_2.jpg"}, Ui(Function() list.Items.Cast(Of String).ToArray()))
        Ui(Sub() list.SelectedIndex = 1)
        Click(list)
        Dim form3 = DefaultForm("Form3")
        Assert.True(Ui(Function() form3.Visible))
        Assert.Equal(New Size(100, 60), Ui(Function() CType(Member(form3, "PictureBox1"), PictureBox).Image.Size))
        Dim opened = FakeXdgOpen()
        AppHost.Answer = ChooseFile("MY CALL_2.jpg")
        Click(Member(f, "Button7"))
        Pump(1000)
        Assert.Equal(Path.Combine(dir, "MY CALL_2.jpg") & vbLf, File.ReadAllText(opened))
        Click(Member(f, "Button2"))
        Assert.Empty(Directory.GetFiles(dir))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub
End Class
