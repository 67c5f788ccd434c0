''' <summary>Jobs 6, 8, 9, 10 and 12: the card's controls joined to their handlers, used as a user uses them.</summary>
Public Class CardEditTests
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return CType(Member(f, name), Control)
    End Function

    ''' <summary>
    ''' The program's catch blocks show boxes starting with "Error:", which CloseModals records in
    ''' Shown; any such text fails the test.
    ''' </summary>
    Private Shared Sub NoError()
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub

    <Fact>
    Public Sub TateAndYokoLoadTheirSampleInsideTheWindowAndKeepMyCall()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Ui(Sub() Ctl(f, "MyT_TextBox1").Text = "JG1TAT")
        Click(Ctl(f, "Button13"))
        ' Each entry splits into the box, the sample name, the card's width and height, and
        ' PictureBox53's x and y: "CheckBox14 Tate 398 583 27 393" expects a 398 x 583 portrait
        ' card with the text at (27, 393).
        For Each o In {"CheckBox14 Tate 398 583 27 393", "CheckBox13 Yoko 583 398 40 340"}.Select(Function(s) s.Split(" "c))
            Click(Ctl(f, o(0)))
            Pump(1500)
            Assert.Equal(New Size(CInt(o(2)), CInt(o(3))), Ui(Function() Ctl(f, "PictureBox1").Size))
            Assert.EndsWith("Sample_" & o(1) & ".QSLp", Ui(Function() f.Text))
            ' The sample places its texts ("Q" here) and carries no call sign of its own.
            Assert.Equal(New Point(CInt(o(4)), CInt(o(5))), Ui(Function() Ctl(f, "PictureBox53").Location))
            Assert.Equal("JG1TAT", Ui(Function() Ctl(f, "MyT_TextBox1").Text))
            ' At the size this orientation gives the window, Save SET and both boxes lie inside it.
            For Each name In {"Button13", "CheckBox13", "CheckBox14"}
                Dim inside = Ui(Function()
                                    Dim c = Ctl(f, name), r = c.Bounds
                                    ' Bounds is relative to the parent, so each container's
                                    ' Location is added until the form is reached: a button at (5,
                                    ' 5) in a panel at (100, 200) ends at (105, 205).
                                    While c.Parent IsNot f
                                        c = c.Parent
                                        r.Offset(c.Location)
                                    End While
                                    Return f.ClientRectangle.Contains(r)
                                End Function)
                Assert.True(inside, o(1) & " " & name)
            Next
        Next
        NoError()
    End Sub

    <Fact>
    Public Sub JccAndGlBoxesShowTheirFields()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Click(Ctl(f, "Jcc_CheckBox1"))
        Click(Ctl(f, "GL_CheckBox1"))
        Assert.True(Ui(Function() Ctl(f, "PictureBox34").Visible AndAlso Ctl(f, "PictureBox35").Visible AndAlso Ctl(f, "PictureBox37").Visible))
        Click(Ctl(f, "GL_CheckBox1"))
        Assert.False(Ui(Function() Ctl(f, "PictureBox37").Visible))
    End Sub

    <Fact>
    Public Sub UnitButtonAndOutlineSwitchRestyle()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Ui(Sub() Ctl(f, "TextBox10").Text = "7.025 MHz")
        ' Button14 steps the unit from MHz to KHz, then to metres: 300 / 7.025 = 42.7, rounded to
        ' 43.
        Click(Ctl(f, "Button14"))
        Assert.Equal("7025 KHz", Ui(Function() Ctl(f, "TextBox4").Text))
        Click(Ctl(f, "Button14"))
        Assert.Equal("43 m", Ui(Function() Ctl(f, "TextBox4").Text))
        ' Metres come from the frequency itself, not from it rounded to a whole MHz (75 m).
        Ui(Sub() Ctl(f, "TextBox10").Text = "3.5 MHz")
        ' Three more clicks come back round to metres: 300 / 3.5 = 85.7 gives 86.
        For i = 1 To 3 : Click(Ctl(f, "Button14")) : Next
        Assert.Equal("86 m", Ui(Function() Ctl(f, "TextBox4").Text))
        ' A size being typed (empty for now) leaves the texts unpainted, with no message box on each repaint.
        Ui(Sub() Ctl(f, "ALL_TextBox2").Text = "")
        ' Refresh paints at once with the empty size, and Pump lets CloseModals catch any box that
        ' paint raised before NoError checks.
        Ui(Sub() f.Refresh())
        Pump(500)
        Click(Ctl(f, "Rem_CheckBox2"))
        Assert.True(Ui(Function() Ctl(f, "Rem_NumericUpDown3").Visible AndAlso Not Ctl(f, "Rem_NumericUpDown1").Visible))
        NoError()
    End Sub

    <Fact>
    Public Sub DragKeepsTheGrabPointAndEditOpensTheGroup()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        For Each name In {"PictureBox5", "PictureBox37", "PictureBox48", "PictureBox49", "PictureBox50"}
            Dim box = Ctl(f, name)
            Dim grab As New MouseEventArgs(MouseButtons.Left, 1, 7, 5, 0)
            ' The grab point (7, 5) lies inside the box. After the move, the box must sit at the
            ' cursor in form coordinates, less that offset, so the grabbed pixel stays under the
            ' pointer.
            Ui(Sub() CallMember(box, "OnMouseDown", grab))
            Ui(Sub() CallMember(box, "OnMouseMove", grab))
            Assert.Equal(Ui(Function() f.PointToClient(Cursor.Position) - New Size(7, 5)), Ui(Function() box.Location))
        Next
        Dim tabs As TabControl = Member(f, "TabControl1")
        ' Starting from the first tab lets the first menu item's switch to tab 1 show.
        Ui(Sub() tabs.SelectedIndex = 0)
        Click(Ctl(f, "PictureBox5"), MouseButtons.Right)
        Ui(Sub() Ctl(f, "PictureBox5").ContextMenuStrip.Items(0).PerformClick())
        Assert.Equal(1, Ui(Function() tabs.SelectedIndex))
        NoError()
    End Sub

    <Fact>
    Public Sub FrameTypeLaysTheFieldsOut()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Assert.True(Ui(Function() CType(Member(f, "CheckBox17"), CheckBox).Checked))
        Ui(Sub() CType(Member(f, "ComboBox3"), ComboBox).SelectedIndex = 2)
        Pump(1500)
        ' C47X and C47Y are read from the form's fields. With this frame type, the two fields sit
        ' at fixed offsets from that corner.
        Dim corner As New Point(Member(f, "C47X"), Member(f, "C47Y"))
        Assert.Equal(corner + New Size(2, 45), Ui(Function() Ctl(f, "PictureBox12").Location))
        Assert.Equal(corner + New Size(85, 45), Ui(Function() Ctl(f, "PictureBox13").Location))
        Assert.True(Ui(Function() CType(Member(f, "CheckBox9"), CheckBox).Checked))
    End Sub

    <Fact>
    Public Sub BigWidensTheGridOnTheComposedCardAsInThePreview()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Ui(Sub() CType(Member(f, "ComboBox3"), ComboBox).SelectedIndex = 0)
        Pump(1500)
        For i = 1 To 3
            Click(Ctl(f, "Button42"))
        Next
        Pump(500)
        Dim card As PictureBox = Member(f, "PictureBox1")
        Click(card, MouseButtons.Right)
        ' Item 4 composes the card into PictureBox46 at 388 rows high, while the preview is 398
        ' high.
        Ui(Sub() card.ContextMenuStrip.Items(4).PerformClick())
        Dim copy As Bitmap = Ui(Function() CType(Member(f, "PictureBox46"), PictureBox).Image)
        ' The grid's top line, in a column of the card's top row that no text reaches: as thick
        ' as the preview's pen.
        Dim top = Ui(Function() Ctl(f, "PictureBox47").Location) + New Size(450, 0)
        ' The preview's y is scaled to the copy, and the 16 rows around it are counted as red. For
        ' example, top.Y = 200 gives 200 * 388 \ 398 = 194, so rows 186 to 201 are counted; 4 to 6
        ' red rows allow one pixel either side of the pen width 5.
        Dim red = Ui(Function() Enumerable.Range(top.Y * 388 \ 398 - 8, 16).Count(Function(y) copy.GetPixel(top.X, y).R > 200 AndAlso copy.GetPixel(top.X, y).G < 100))
        Assert.Equal(5, Member(f, "A47F"))
        Assert.InRange(red, 4, 6)
    End Sub

    <Fact>
    Public Sub ObiTransparencyFadesTheStripToShowTheCard()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Using b As New Bitmap(20, 20, Imaging.PixelFormat.Format24bppRgb), g = Graphics.FromImage(b)
            g.Clear(Color.Lime)
            ' A solid lime 20 x 20 image is saved as 1010pD40.bmp, so the strip's colour is known
            ' before its alpha is read.
            b.Save(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "1010pD40.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        Dim strip As PictureBox = Member(f, "PictureBox40")
        ' 11, the spinner's top, stays as transparent as 10.
        For Each v In {10, 11, 3}
            Ui(Sub() CType(Member(f, "Obi1_NumericUpDown1"), NumericUpDown).Value = v)
            ' The expected alpha falls by 25.5 per step and stops at 0: v = 3 gives 178.5, v = 10
            ' gives 0, and v = 11 would give -25.5, clamped to 0. The check allows 2 either way.
            Dim c = Ui(Function() CType(strip.Image, Bitmap).GetPixel(5, 5)), alpha = Math.Max(0, 255 - 25.5 * v)
            Assert.InRange(CInt(c.A), alpha - 2, alpha + 2)
            ' Green is checked only when the pixel is not fully transparent.
            If v < 10 Then Assert.InRange(CInt(c.G), 250, 255)
        Next
        NoError()
    End Sub
End Class
