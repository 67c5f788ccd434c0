Imports System.IO

''' <summary>Job 21: Form3 shows the composed card ("QSL CH / Print") and prints it.</summary>
Public Class CheckPrintTests
    ''' <summary>The card menu's "QSL CH / Print", as a right click on the card opens it.</summary>
    Private Shared Function QslCheck(f As Form) As Form
        Click(Member(f, "PictureBox1"), MouseButtons.Right)
        Ui(Sub() CType(Member(f, "ContextMenuStrip1"), ContextMenuStrip).Items.Cast(Of ToolStripItem).First(Function(i) i.Text.StartsWith("QSL CH")).PerformClick())
        Return DefaultForm("Form3")
    End Function

    Private Shared Function Png(image As Image) As Byte()
        Using s As New MemoryStream
            Ui(Sub() image.Save(s, Imaging.ImageFormat.Png))
            Return s.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub QslCheckShowsTheComposedCardAndTheMailTexts()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Ui(Sub()
               Member(f, "TextBox175").Text = "140"
               Member(f, "TextBox176").Text = "130"
               Member(f, "CheckBox24").Checked = True
               Member(f, "TabControl3").SelectedIndex = 0
               Member(f, "TextBox45").Text = "Tnx QSO"
               Member(f, "CheckBox25").Checked = True
               Member(f, "TabControl2").SelectedIndex = 0
               Member(f, "TextBox41").Text = "73"
           End Sub)
        Dim form3 = QslCheck(f)
        Assert.Equal(New Point(140, 130), Ui(Function() form3.Location))
        Assert.Equal("Tnx QSO", Member(form3, "TextBox1").Text)
        Assert.Equal("73", Member(form3, "TextBox2").Text)
        ' The card with its texts drawn on, not the bare card art the main window goes back to.
        Dim card As Image = Member(form3, "PictureBox1").Image
        Assert.Equal(New Size(583, 398), card.Size)
        Assert.NotEqual(Png(Member(f, "PictureBox1").Image), Png(card))
    End Sub

    <Fact>
    Public Sub PrintMakesAPageWithTheCard()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Ui(Sub()
               Member(f, "TextBox125").Text = "10"
               Member(f, "TextBox130").Text = "5"
           End Sub)
        Dim form3 = QslCheck(f)
        Dim since = DateTime.Now
        Click(Member(form3, "Button1"))
        ' cups-pdf writes the job into the PDF folder of the user's home.
        Dim pdfs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim pdf As FileInfo = Nothing, page = ""
        For i = 1 To 100
            Pump(200)
            pdf = If(Directory.Exists(pdfs), New DirectoryInfo(pdfs).GetFiles("*.pdf").FirstOrDefault(Function(p) p.LastWriteTime >= since), Nothing)
            If pdf IsNot Nothing Then page = File.ReadAllText(pdf.FullName, Text.Encoding.GetEncoding(28591))
            If page.TrimEnd().EndsWith("%%EOF") Then Exit For
        Next
        ' A landscape hagaki (148 x 100 mm) holding the card, 10 mm in from the left and 5 mm from the top.
        Assert.Contains("/MediaBox [0 0 419 283]", page)
        Assert.Contains("/Subtype/Image", page)
        Assert.Contains("/Width 583" & vbLf & "/Height 398", page)
        Dim gs As New ProcessStartInfo("gs", "-q -dBATCH -dNOPAUSE -sDEVICE=bbox """ & pdf.FullName & """") With {.UseShellExecute = False, .RedirectStandardError = True}
        Dim box = Process.Start(gs).StandardError.ReadToEnd().Split({"%%HiResBoundingBox: "}, 0)(1).Split(" "c).Select(Function(v) Math.Round(Val(v) / 72 * 25.4)).ToArray()
        Assert.Equal({10.0, 5.0}, {box(0), 100 - box(3)}) ' left and top
    End Sub
End Class
