' Lets the user drag PictureBox47 across the form, paints a one-letter type tag on it, and stores
' its drop position under the type chosen in ComboBox3. It also handles clicks on TabControl1,
' receives text sent with WM_COPYDATA, and switches a frequency readout between MHz, KHz and
' metres. MouseDown saves the grab offset in PictureBox47_NewSize, MouseMove reads that offset
' back, and MouseUp writes the Pic47X/Pic47Y pair plus one of the A47X…F47X pairs. Paint reads
' ComboBox3 into TextBox215 and then draws TextBox215's text, so the painted letter always follows
' the current type selection.
Imports System.Threading
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both branches turn ComboBox3's "Type_A"…"Type_F" into the letter "A"…"F" and draw it; only
    ''' the checked branch also copies the box location into Pic47X/Pic47Y.
    ''' </summary>
    Private Sub PictureBox47_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox47.Paint
        Try
            ' With CheckBox17 checked, every repaint of the box saves its current location, even
            ' while it is being dragged.
            If CheckBox17.Checked = True Then

                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                ' The checks are independent Ifs, not an ElseIf chain; text matching none of the
                ' six names leaves TextBox215 with its previous letter, which is then drawn.
                If ComboBox3.Text = "Type_A" Then
                    TextBox215.Text = "A"
                End If
                If ComboBox3.Text = "Type_B" Then
                    TextBox215.Text = "B"
                End If
                If ComboBox3.Text = "Type_C" Then
                    TextBox215.Text = "C"
                End If
                If ComboBox3.Text = "Type_D" Then
                    TextBox215.Text = "D"
                End If
                If ComboBox3.Text = "Type_E" Then
                    TextBox215.Text = "E"
                End If
                If ComboBox3.Text = "Type_F" Then
                    TextBox215.Text = "F"
                End If
                ' The font and brush are created and disposed on every paint; the text is drawn at
                ' (2, -1) in the box's own coordinates, near the top-left corner.
                Using font As New Font("Arial", 11.25, FontStyle.Regular), letterBrush As New System.Drawing.SolidBrush(Color.FromName("White"))
                    e.Graphics.DrawString(TextBox215.Text, font, letterBrush, 2, -1)
                End Using
                ' This asks PictureBox1 to repaint each time this box paints, so it shows the
                ' tag's latest state.
                PictureBox1.Invalidate()
            Else
                If ComboBox3.Text = "Type_A" Then
                    TextBox215.Text = "A"
                End If
                If ComboBox3.Text = "Type_B" Then
                    TextBox215.Text = "B"
                End If
                If ComboBox3.Text = "Type_C" Then
                    TextBox215.Text = "C"
                End If
                If ComboBox3.Text = "Type_D" Then
                    TextBox215.Text = "D"
                End If
                If ComboBox3.Text = "Type_E" Then
                    TextBox215.Text = "E"
                End If
                If ComboBox3.Text = "Type_F" Then
                    TextBox215.Text = "F"
                End If
                Using font As New Font("Arial", 11.25, FontStyle.Regular), letterBrush As New System.Drawing.SolidBrush(Color.FromName("White"))
                    e.Graphics.DrawString(TextBox215.Text, font, letterBrush, 2, -1)
                End Using
                PictureBox1.Invalidate()
            End If
        Catch ex As Exception
            MessageBox.Show("Handles PictureBox47.Paint" & vbCrLf &
                            "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The left button starts a drag, and the right button builds a one-item context menu.
    ''' </summary>
    Private Sub PictureBox47_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox47.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.X and e.Y are relative to the box, so this stores where inside the box it was
                ' grabbed, e.g. (10, 5).
                PictureBox47_NewSize = New Size(e.X, e.Y)
            End If
            ' The shared ContextMenuStrip1 is emptied on every mouse press, before the button is
            ' checked, so the menu can only hold Pic47a after a right press here.
            ContextMenuStrip1.Items.Clear()
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ContextMenuStrip1.Items.AddRange(New ToolStripItem() {Pic47a})
                PictureBox47.ContextMenuStrip = ContextMenuStrip1
            End If
        Catch ex As Exception
            MessageBox.Show("PictureBox47.MouseDown" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub PictureBox47_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox47.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The box's new location is the cursor position in form client coordinates minus the
            ' grab offset, so the grabbed point stays under the cursor: a cursor at (200, 100)
            ' with offset (10, 5) gives location (190, 95).
            DirectCast(sender, PictureBox).Location = Me.PointToClient(Cursor.Position) - PictureBox47_NewSize
        End If
    End Sub

    ''' <summary>
    ''' When the drag ends and CheckBox17 is checked, the final location is saved both in the
    ''' general pair and in the pair for the selected type.
    ''' </summary>
    Private Sub PictureBox47_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox47.MouseUp
        Try
            If CheckBox17.Checked = True Then

                Pic47X = PictureBox47.Location.X
                Pic47Y = PictureBox47.Location.Y
                ' Only the pair for the type named in ComboBox3 is overwritten, so each of the six
                ' types keeps its own last drop position.
                If ComboBox3.Text = "Type_A" Then
                    TextBox215.Text = "A"
                    A47X = PictureBox47.Location.X
                    A47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_B" Then
                    TextBox215.Text = "B"
                    B47X = PictureBox47.Location.X
                    B47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_C" Then
                    TextBox215.Text = "C"
                    C47X = PictureBox47.Location.X
                    C47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_D" Then
                    TextBox215.Text = "D"
                    D47X = PictureBox47.Location.X
                    D47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_E" Then
                    TextBox215.Text = "E"
                    E47X = PictureBox47.Location.X
                    E47Y = PictureBox47.Location.Y
                End If
                If ComboBox3.Text = "Type_F" Then
                    TextBox215.Text = "F"
                    F47X = PictureBox47.Location.X
                    F47Y = PictureBox47.Location.Y
                End If
                ' Both boxes are repainted so the saved position and letter show at once.
                PictureBox1.Invalidate()
                PictureBox47.Invalidate()
                ' Each drop restarts Timer4 with a one-second interval, so it fires one second
                ' after the most recent drop.
                Timer4.Interval = 1000
                Timer4.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show("Handles TabControl1.MouseClick" & vbCrLf &
                            "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the first tab of TabControl1 and flashes GroupBox8 pink twice, one second per step.
    ''' </summary>
    Private Sub Pic47a_Click(sender As System.Object, e As System.EventArgs)
        TabControl1.SelectedIndex = 0
        ' Sleep blocks the UI thread, so no queued painting runs on its own; each Refresh forces
        ' an immediate repaint so every colour change is visible during the roughly four seconds
        ' the form does not respond.
        System.Threading.Thread.Sleep(1000)
        Me.Refresh()
        GroupBox8.BackColor = Color.LightPink
        GroupBox8.Refresh()
        System.Threading.Thread.Sleep(1000)
        GroupBox8.BackColor = SystemColors.Control
        GroupBox8.Refresh()
        System.Threading.Thread.Sleep(1000)
        GroupBox8.BackColor = Color.LightPink
        GroupBox8.Refresh()
        System.Threading.Thread.Sleep(1000)
        GroupBox8.BackColor = SystemColors.Control
        GroupBox8.Refresh()
    End Sub

    ''' <summary>
    ''' The three Try blocks are independent, so a failure in one step still lets the later steps
    ''' run.
    ''' </summary>
    Private Sub TabControl1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseClick
        ' Resets the background colour of the listed group boxes on every click on TabControl1.
        Try
            GroupBox1.BackColor = SystemColors.Control
            GroupBox46.BackColor = SystemColors.Control
            GroupBox45.BackColor = SystemColors.Control
            GroupBox15.BackColor = SystemColors.Control
            GroupBox7.BackColor = SystemColors.Control
            GroupBox17.BackColor = SystemColors.Control
            GroupBox30.BackColor = SystemColors.Control

        Catch ex As Exception
            MessageBox.Show("GroupBox  Color  ReSET " & vbCrLf &
                            "Error:" & ex.Message)
        End Try
        Try
            ' CheckBox31 enables TextBox169 and ComboBox9 together and gives them a pale green
            ' background; when unchecked, both are disabled and turned white.
            If CheckBox31.Checked = True Then
                TextBox169.BackColor = Color.PaleGreen
                TextBox169.Enabled = True
                ComboBox9.BackColor = Color.PaleGreen
                ComboBox9.Enabled = True
            Else
                TextBox169.BackColor = Color.White
                TextBox169.Enabled = False
                ComboBox9.BackColor = Color.White
                ComboBox9.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("E-Mail  POP  SET  " & vbCrLf &
                          "Error:" & ex.Message)
        End Try
        Try
            ' Exactly one of TextBoxRig1A…TextBoxRig10A is shown, the one whose number is the
            ' selected index of TabControl4 plus one; index 3, for example, shows only
            ' TextBoxRig4A. An index outside 0–9, such as -1, matches no block and leaves all ten
            ' as they were.
            If TabControl4.SelectedIndex = 0 Then
                TextBoxRig1A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 1 Then
                TextBoxRig2A.Visible = True
                TextBoxRig1A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 2 Then
                TextBoxRig3A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 3 Then
                TextBoxRig4A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 4 Then
                TextBoxRig5A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 5 Then
                TextBoxRig6A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 6 Then
                TextBoxRig7A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 7 Then
                TextBoxRig8A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 8 Then
                TextBoxRig9A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig1A.Visible = False
                TextBoxRig10A.Visible = False
            End If
            If TabControl4.SelectedIndex = 9 Then
                TextBoxRig10A.Visible = True
                TextBoxRig2A.Visible = False
                TextBoxRig3A.Visible = False
                TextBoxRig4A.Visible = False
                TextBoxRig5A.Visible = False
                TextBoxRig6A.Visible = False
                TextBoxRig7A.Visible = False
                TextBoxRig8A.Visible = False
                TextBoxRig9A.Visible = False
                TextBoxRig1A.Visible = False
            End If
        Catch ex As Exception
            MessageBox.Show("RIG 1-10  SET" & vbCrLf &
                              "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the byte length of str under the encoding with code page 932, which can differ from
    ''' its character count because that encoding may use more than one byte per character.
    ''' </summary>
    Private Shared Function LenB(ByVal str As String) As Integer
        Return System.Text.Encoding.GetEncoding(932).GetByteCount(str)
    End Function

    ''' <summary>
    ''' A WM_COPYDATA message is handled here and not passed to the base class; every other message
    ''' goes to MyBase.WndProc for normal form handling.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        'WM_COPYDATA
        If m.Msg = WM_COPYDATA Then

            ' LParam points to a COPYDATASTRUCT in the sender's message, and PtrToStructure copies
            ' it into a managed value; lpData is marshaled into a String, which is shown in
            ' TextBox19.
            Dim r As COPYDATASTRUCT = Nothing
            '受信
            r = DirectCast(System.Runtime.InteropServices.Marshal.PtrToStructure(
                m.LParam,
                GetType(COPYDATASTRUCT)), COPYDATASTRUCT)

            TextBox19.Text = r.lpData

        Else
            MyBase.WndProc(m)
        End If
    End Sub
    ''' <summary>
    ''' Each click cycles Button14 through M → K → m → M, and the value in TextBox10 is then shown
    ''' in TextBox4 in the new unit; other button text stays unchanged and no branch below runs.
    ''' </summary>
    Private Sub Button14_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseClick
        Try
            If Button14.Text = "M" Then
                Button14.Text = "K"
            ElseIf Button14.Text = "K" Then
                Button14.Text = "m"
            ElseIf Button14.Text = "m" Then
                Button14.Text = "M"
            End If
            Dim MmHz As String

            MmHz = TextBox10.Text
            ' Only the " MHz" suffix is removed. Any other text makes CDbl throw, and that
            ' ends in the message box below.
            Dim Nd_MmHz As String = MmHz.Replace(" MHz", "")

            If Button14.Text = "M" Then
                ' The M branch only adds the suffix back and never parses the number, so it cannot
                ' fail on text that is not numeric.
                TextBox4.Text = Nd_MmHz + " MHz"
            End If

            If Button14.Text = "K" Then
                ' CDbl parses with the current culture, so the decimal separator must match it;
                ' "7.5 MHz" becomes 7.5 × 1000, shown as "7500 KHz".
                TextBox4.Text = CDbl(Nd_MmHz) * 1000 & " KHz"
            End If
            If Button14.Text = "m" Then
                ' CDbl keeps the fraction, so 300 / 7.05 = 42.55 is shown as 43 m. A value of 0
                ' makes the division give infinity, and the Integer conversion throws.
                Dim mMhzVal As Double = CDbl(Nd_MmHz)
                ' Math.Round sends a midpoint to the nearest even number: 300 / 8 = 37.5 gives 38,
                ' while 300 / 24 = 12.5 gives 12.
                Dim m_mMHz As Integer = Math.Round(300 / mMhzVal)
                TextBox4.Text = m_mMHz & " m"
            End If

            ' This pauses the UI thread for THW_Get_CALL milliseconds before PictureBox21 is asked
            ' to repaint.
            System.Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox21.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Handles Button14.MouseClick" & vbCrLf &
                            "Error:" & ex.Message)
        End Try
    End Sub

End Class
