Imports System.IO
Imports System.Reflection

''' <summary>Jobs 11 and 22: the card's right-click menu. Mono's clipboard carries no image, so
''' "TX-Pic Pest" cannot get one here and what QSL-Copy hands to the clipboard cannot be read back.</summary>
Public Class CardMenuTests
    Private Shared Function CardMenu(f As Form) As ToolStripItemCollection
        Dim card As PictureBox = Member(f, "PictureBox1")
        Click(card, MouseButtons.Right)
        Return Ui(Function() card.ContextMenuStrip.Items)
    End Function

    <Fact>
    Public Sub LoadPutsTheChosenImageOnTheCard()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Dim chosen = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "card.png")
        Using b As New Bitmap(120, 90)
            b.Save(chosen)
        End Using
        AppHost.Answer = ChooseFile(chosen)
        Ui(Sub() CardMenu(f)(0).PerformClick())
        Pump(1000)
        Assert.Equal(New Size(120, 90), Ui(Function() CType(Member(f, "PictureBox1"), PictureBox).Image.Size))
        Assert.Equal(File.ReadAllBytes(chosen), File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "1010pM.bmp")))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub

    <Fact>
    Public Sub QslCopyComposesThePostcardAndCountsIt()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Pump(2000) ' Timer4 lays the QSO frame out after the start.
        Dim counter As NumericUpDown = Member(f, "NumericUpDown11")
        Dim before = Ui(Function() counter.Value)
        Ui(Sub() CardMenu(f)(4).PerformClick())
        Dim card As Bitmap = Ui(Function() CType(Member(f, "PictureBox46"), PictureBox).Image)
        Assert.Equal(New Size(583, 388), Ui(Function() card.Size))
        ' The texts and the QSO frame, in red, are drawn onto the blank sample card.
        Assert.True(Ui(Function() Enumerable.Range(0, 583).Select(Function(x) card.GetPixel(x, 200)).Any(Function(c) c.R > 200 AndAlso c.G < 100)))
        Assert.Equal(before + 1, Ui(Function() counter.Value))
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error") OrElse s.Contains("583 x 388"))
    End Sub
End Class
