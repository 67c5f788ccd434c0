Imports System.IO
Imports System.Reflection

''' <summary>Jobs 2-5: saving and loading the card layout, deleting layouts, resizing the overlays.</summary>
Public Class LayoutTests
    ''' <summary>
    ''' When a test body runs in its own copy, this is the copy's folder. The program keeps
    ''' 1010p.QSLp, its bitmaps and the QSLp folder there.
    ''' </summary>
    Private Shared ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>Answers Mono's file dialog with this file name, and a Yes/No box with Yes.</summary>
    Private Shared Function Answering(name As String) As Func(Of Form, Boolean)
        Return Function(d)
                   ' A dialog is known by its Open, Save or Yes button. A form with none of them
                   ' is left untouched, and the function returns False.
                   Dim go = d.Controls.OfType(Of Button)().FirstOrDefault(Function(b) {"Open", "Save", "Yes"}.Contains(b.Text))
                   If go Is Nothing Then Return False
                   ' Only plain ComboBox instances with editable text take the name. The
                   ' exact-type check skips subclasses, and DropDownList boxes are passed over.
                   For Each box In d.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                       box.Text = name
                   Next
                   go.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Raises some of the control's own mouse events, with the left button held.</summary>
    Private Shared Sub Mouse(c As Object, x As Integer, y As Integer, ParamArray events() As String)
        For Each ev In events
            ' Each event name is raised through the control's own protected method. For example,
            ' "MouseDown" calls OnMouseDown, with the left button, one click, at (x, y) in the
            ' control's coordinates.
            CallMember(c, "On" & ev, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Next
    End Sub

    ''' <summary>Leaves a text where a drag leaves it: the box and its Pic*X/Pic*Y.</summary>
    Private Shared Sub Place(f As Form, pic As Integer, x As Integer, y As Integer)
        Ui(Sub()
               ' The box's Location and the form's Pic<n>X/Pic<n>Y fields are both set. For
               ' example, Place(f, 24, 130, 310) moves PictureBox24 to (130, 310) and sets Pic24X
               ' to 130 and Pic24Y to 310.
               Member(f, "PictureBox" & pic).Location = New Point(x, y)
               For Each xy In {"X", "Y"}
                   f.GetType().GetField("Pic" & pic & xy, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, If(xy = "X", x, y))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub SaveSetKeepsTheLayoutForTheNextStart()
        ' Both halves run in one folder, one process after the other. So StartAgain sees only what
        ' ChangeAndSaveSet left on disk.
        Dim dir = FreshFolder()
        RunCopy(dir, Me.GetType(), NameOf(ChangeAndSaveSet))
        RunCopy(dir, Me.GetType(), NameOf(StartAgain))
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>The process then ends without closing the window, so only "Save SET" has saved.</summary>
    Public Sub ChangeAndSaveSet()
        Dim f = AppHost.Main()
        Ui(Sub()
               Member(f, "PictureBox4").Location = New Point(150, 60)
               Member(f, "Conf_NumericUpDown1").Value = 4
               Member(f, "Qsl_CheckBox1").Checked = True
               Member(f, "Conf_TextBox1").Text = "IPAGothic"
               Member(f, "TextBoxRig2").Text = "IC-7300" & vbCrLf & "Dipole"
               Member(f, "TextBox57").Text = "Tokyo" & vbCrLf & "PM95"
               Member(f, "NumericUpDown15").Value = 20
               Member(f, "Rem_CheckBox1").Checked = True
               Member(f, "CheckBox17").Checked = False
           End Sub)
        Place(f, 24, 130, 310)
        Place(f, 12, 360, 229)
        Raise.Click(Member(f, "Button13"))
    End Sub

    Public Sub StartAgain()
        Dim f = AppHost.Main()
        Assert.Equal(New Point(150, 60), Member(f, "PictureBox4").Location)
        Assert.Equal(4D, Member(f, "Conf_NumericUpDown1").Value)
        Assert.True(Member(f, "Qsl_CheckBox1").Checked)
        Assert.Equal("IPAGothic", Member(f, "Conf_TextBox1").Text)
        Assert.Equal("IC-7300" & vbCrLf & "Dipole", Member(f, "TextBoxRig2").Text)
        Assert.Equal("Tokyo" & vbCrLf & "PM95", Member(f, "TextBox57").Text)
        Assert.Equal(20D, Member(f, "NumericUpDown15").Value)
        ' Remarks and DATE stand where the file says, whichever of each pair painted first.
        Pump(1500)
        ' Each position must appear as a whole key=value line, such as "Pic24X=130". Each triple
        ' holds the picture number, x and y from the two Place calls.
        Dim saved = File.ReadAllLines(Path.Combine(Here, "1010p.QSLp"))
        For Each t In {({24, 130, 310}), ({12, 360, 229})}
            Assert.Contains("Pic" & t(0) & "X=" & t(1), saved)
            Assert.Contains("Pic" & t(0) & "Y=" & t(2), saved)
            Assert.Equal(New Point(t(1), t(2)), Member(f, "PictureBox" & t(0)).Location)
        Next
    End Sub

    <Fact>
    Public Sub ClosingSavesAndDeletesSentCardsOlderThanTheSetDays()
        Dim dir = FreshFolder()
        ' One card is backdated 10 days and one 11 days. With the limit set to 10, closing must
        ' keep 10.jpg and delete 11.jpg.
        Dim sent = Path.Combine(dir, "QSLpSave")
        Directory.CreateDirectory(sent)
        For Each age In {10, 11}
            File.WriteAllText(Path.Combine(sent, age & ".jpg"), "")
            File.SetLastWriteTime(Path.Combine(sent, age & ".jpg"), Date.Now.AddDays(-age))
        Next
        RunCopy(dir, Me.GetType(), NameOf(ChangeAndClose))
        Assert.Equal({Path.Combine(sent, "10.jpg")}, Directory.GetFiles(sent))
        ' ChangeAndClose saves nothing except by closing. So these lines show that the close
        ' writes the count to 1010p.QSLp and the NumericUpDown15 days to the ini as QSLpSaveMAX.
        Assert.Contains("Conf_A=4", File.ReadAllLines(Path.Combine(dir, "1010p.QSLp")))
        Assert.Contains("QSLpSaveMAX=10", File.ReadAllLines(Path.Combine(dir, "0928-1010p.ini")))
        Directory.Delete(dir, True)
    End Sub

    Public Sub ChangeAndClose()
        Dim f = AppHost.Main()
        Ui(Sub()
               Member(f, "NumericUpDown15").Value = 10
               Member(f, "Conf_NumericUpDown1").Value = 4
               ' The values are set and the form is closed in one UI call, so the close sees them
               ' at once.
               f.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub ANamedLayoutIsSavedWithItsBitmapsAndLoadedBack()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        ' Button5 is clicked before any answer is set, and the card's width must come out
        ' unchanged.
        Dim card As Integer = Ui(Function() Member(f, "PictureBox1").Image.Width)
        Raise.Click(Member(f, "Button5"))
        Pump(500)
        Assert.Equal(card, Ui(Function() Member(f, "PictureBox1").Image.Width))
        ' The 7 by 5 bitmap gives the saved T bitmap a width of 7. That tells it apart from the
        ' sample copied over 1010pT.bmp before the load.
        Using b As New Bitmap(7, 5)
            b.Save(Path.Combine(Here, "1010pT.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        Ui(Sub()
               Member(f, "Conf_NumericUpDown1").Value = 4
               Member(f, "TextBoxRig2").Text = "IC-7300" & vbCrLf & "Dipole"
               Member(f, "PictureBox4").Location = New Point(150, 60)
           End Sub)
        Place(f, 5, 70, 50)
        AppHost.Answer = Answering("MyCard")
        ' Saving under "MyCard" must write the layout file and five bitmaps beside it in QSLp.
        Raise.Click(Member(f, "Button6"))
        For Each part In {".QSLp", "M.bmp", "T.bmp", "H.bmp", "D40.bmp", "D42.bmp"}
            Assert.True(File.Exists(Path.Combine(Here, "QSLp", "MyCard" & part)), part)
        Next

        ' Before loading, everything the layout holds is changed: the T bitmap is replaced by the
        ' sample, the count goes to 2, the rig text is cleared and PictureBox5 moves to (170, 60).
        File.Copy(Path.Combine(Here, "QSLp", "Sample_YokoT.bmp"), Path.Combine(Here, "1010pT.bmp"), True)
        Ui(Sub()
               Member(f, "Conf_NumericUpDown1").Value = 2
               Member(f, "TextBoxRig2").Text = ""
           End Sub)
        Place(f, 5, 170, 60)
        AppHost.Answer = Answering(Path.Combine(Here, "QSLp", "MyCard.QSLp"))
        Raise.Click(Member(f, "Button5"))
        ' The title names the loaded file, and the saved values return: count 4, the rig text and
        ' Pic4X 150.
        Assert.EndsWith("MyCard.QSLp", Ui(Function() f.Text))
        Assert.Equal(4D, Member(f, "Conf_NumericUpDown1").Value)
        Assert.Equal("IC-7300" & vbCrLf & "Dipole", Member(f, "TextBoxRig2").Text)
        Assert.Equal(150, Member(f, "Pic4X"))
        Pump(1500)
        ' After painting, PictureBox5 is back at (70, 50). PictureBox2 shows the 7-pixel bitmap,
        ' and 1010pT.bmp again equals MyCardT.bmp.
        Assert.Equal(New Point(70, 50), Member(f, "PictureBox5").Location)
        Assert.Equal(7, Member(f, "PictureBox2").Image.Width)
        Assert.Equal(File.ReadAllBytes(Path.Combine(Here, "QSLp", "MyCardT.bmp")), File.ReadAllBytes(Path.Combine(Here, "1010pT.bmp")))
    End Sub

    <Fact>
    Public Sub DeletingLayoutsAsksFirstThenEmptiesTheFolder()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Dim dir = Path.Combine(Here, "QSLp")
        ' The first click, with no answer set, must leave the layouts in place. With the question
        ' answered Yes, the second click must leave QSLp with neither files nor subfolders.
        Raise.Click(Member(f, "Button21"))
        Assert.NotEmpty(Directory.GetFiles(dir))
        AppHost.Answer = Answering("")
        Raise.Click(Member(f, "Button21"))
        Assert.Empty(Directory.GetFileSystemEntries(dir))
    End Sub

    <Fact>
    Public Sub DraggingAHandleResizesTheOverlayAndTheLayoutKeepsTheSize()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Dim sizes As New List(Of String)
        ' Each entry names four things: the check box that shows the overlay, the overlay, its
        ' handle in f.Controls, and the key under which the layout stores the overlay's width.
        For Each o In {"P2_CheckBox1 PictureBox2 RD2 Pic2SizeW", "P3_CheckBox1 PictureBox3 RD3 Pic3SizeW",
                       "Obi1_CheckBox1 PictureBox40 RD40 Pic40W", "Obi2_CheckBox1 PictureBox42 RD42 Pic42W"}.Select(Function(s) s.Split(" "c))
            Raise.Click(Member(f, o(0)))
            Dim pic As Control = Member(f, o(1))
            Dim before As Size = Ui(Function() pic.Size)
            Dim handle = Ui(Function() f.Controls(o(2)))
            ' A press at (2, 2) and a release at (22, 12) drag the handle 20 right and 10 down.
            ' The overlay must grow by exactly that, so 200x100 becomes 220x110.
            Mouse(handle, 2, 2, "MouseDown")
            Mouse(handle, 22, 12, "MouseMove", "MouseUp")
            Assert.Equal(before + New Size(20, 10), Ui(Function() pic.Size))
            ' Only the width is recorded, such as "Pic2SizeW=220".
            sizes.Add(o(3) & "=" & (before.Width + 20))
        Next
        Raise.Click(Member(f, "Button13"))
        Dim saved = File.ReadAllLines(Path.Combine(Here, "1010p.QSLp"))
        ' This passes only when every recorded line is found whole in the saved file.
        Assert.Equal(sizes, sizes.Where(Function(s) saved.Contains(s)))
    End Sub
End Class
