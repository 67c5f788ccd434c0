''' <summary>Jobs 6, 8, 9, 10 and 12: the card's controls joined to their handlers, used as a user uses them.</summary>
Public Class CardEditTests
    Private Shared Function Ctl(f As Form, name As String) As Control
        Return CType(Member(f, name), Control)
    End Function

    Private Shared Sub NoError()
        Assert.DoesNotContain(Shown, Function(s) s.Contains("Error"))
    End Sub

    <Fact>
    Public Sub TateAndYokoLoadTheirSampleLayout()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        Click(Ctl(f, "CheckBox14"))
        Assert.Equal(New Size(398, 583), Ui(Function() Ctl(f, "PictureBox1").Size))
        Assert.EndsWith("Sample_Tate.QSLp", Ui(Function() f.Text))
        Click(Ctl(f, "CheckBox13"))
        Assert.Equal(New Size(583, 398), Ui(Function() Ctl(f, "PictureBox1").Size))
        Assert.EndsWith("Sample_Yoko.QSLp", Ui(Function() f.Text))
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
        Click(Ctl(f, "Button14"))
        Assert.Equal("7025 KHz", Ui(Function() Ctl(f, "TextBox4").Text))
        Click(Ctl(f, "Button14"))
        Assert.Equal("43 m", Ui(Function() Ctl(f, "TextBox4").Text))
        Click(Ctl(f, "Rem_CheckBox2"))
        Assert.True(Ui(Function() Ctl(f, "Rem_NumericUpDown3").Visible AndAlso Not Ctl(f, "Rem_NumericUpDown1").Visible))
        NoError()
    End Sub

    <Fact>
    Public Sub DragKeepsTheGrabPointAndEditOpensTheGroup()
        If InOwnFolder(Me) Then Return
        Dim f = AppHost.Main()
        For Each name In {"PictureBox5", "PictureBox37"}
            Dim box = Ctl(f, name)
            Dim grab As New MouseEventArgs(MouseButtons.Left, 1, 7, 5, 0)
            Ui(Sub() CallMember(box, "OnMouseDown", grab))
            Ui(Sub() CallMember(box, "OnMouseMove", grab))
            Assert.Equal(Ui(Function() f.PointToClient(Cursor.Position) - New Size(7, 5)), Ui(Function() box.Location))
        Next
        Dim tabs As TabControl = Member(f, "TabControl1")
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
        Dim corner As New Point(Member(f, "C47X"), Member(f, "C47Y"))
        Assert.Equal(corner + New Size(2, 45), Ui(Function() Ctl(f, "PictureBox12").Location))
        Assert.Equal(corner + New Size(85, 45), Ui(Function() Ctl(f, "PictureBox13").Location))
        Assert.True(Ui(Function() CType(Member(f, "CheckBox9"), CheckBox).Checked))
    End Sub
End Class
