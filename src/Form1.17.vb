' Handles the button clicks of the main form: normalizing and saving setup fields, a two-stage
' send sequence, passing text to another window by WM_COPYDATA and keystrokes, cycling a date
' display, and adjusting per-type counters kept within 1–5. Index fields such as SmtpPortNo,
' Pop3PortNo and HamlogQSL choose which slot variable receives a combo box's text, and DX_QTH and
' DX_Msg choose which tab pages are selected. The send stages must run in order: Button37 re-arms
' Button23 and Button28 from CheckBox46 and CheckBox47. Those buttons then enable Button50 and
' Button51, which the error texts label as the email and FTP steps. Each of these buttons disables
' itself when clicked, and Button50 and Button51 both add one to NumericUpDown11 when they finish.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies combo text into the slot selected by SmtpPortNo and Pop3PortNo, upper-cases and trims
    ''' the setup boxes in place, then saves, sets QSLpSaveAD and returns to the first tab; any
    ''' exception stops the remaining steps and is shown in one message box.
    ''' </summary>
    Private Sub Button13_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseClick
        Try
            ' Apart from f_ini01 and f_ini02, each f_ini local only carries a normalized value
            ' from a control back to that same control.
            Dim f_ini01 As String
            Dim f_ini02 As String
            Dim f_ini03 As String
            Dim f_ini04 As String
            Dim f_ini05 As String
            Dim f_ini06 As String
            Dim f_ini07 As String
            Dim f_ini09 As String
            Dim f_ini10 As String
            Dim f_ini11 As String
            Dim f_ini12 As String
            Dim f_ini13 As String
            Dim f_ini14 As String
            Dim f_ini15 As String
            Dim f_ini16 As String
            Dim f_ini17 As String
            Dim f_ini18 As String
            Dim f_ini19 As String
            Dim f_ini20 As String
            Dim f_ini21 As String
            Dim f_ini22 As String
            Dim f_ini23 As String
            Dim f_ini24 As String

            f_ini01 = ComboBox2.Text
            ' Only one slot changes per click, chosen by SmtpPortNo; indexes 0 and 1 store the
            ' fixed numbers 25 and 587 and ignore the combo text, and an index outside 0–4 changes
            ' no slot.
            If SmtpPortNo = 0 Then
                SmtpPortNo_0 = 25
            End If
            If SmtpPortNo = 1 Then
                SmtpPortNo_1 = 587
            End If
            If SmtpPortNo = 2 Then
                SmtpPortNo_2 = f_ini01
            End If
            If SmtpPortNo = 3 Then
                SmtpPortNo_3 = f_ini01
            End If
            If SmtpPortNo = 4 Then
                SmtpPortNo_4 = f_ini01
            End If

            f_ini02 = ComboBox9.Text
            ' Same pattern for Pop3PortNo: index 0 copies THW_Get_QSL instead of the combo text,
            ' indexes 1–4 take ComboBox9's text, and any other value leaves every slot unchanged.
            If Pop3PortNo = 0 Then
                Pop3PortNo_0 = THW_Get_QSL
            End If
            If Pop3PortNo = 1 Then
                Pop3PortNo_1 = f_ini02
            End If
            If Pop3PortNo = 2 Then
                Pop3PortNo_2 = f_ini02
            End If
            If Pop3PortNo = 3 Then
                Pop3PortNo_3 = f_ini02
            End If
            If Pop3PortNo = 4 Then
                Pop3PortNo_4 = f_ini02
            End If

            ' Upper-casing runs before trimming, so MyT_TextBox1 is written twice; TextBox27 is
            ' upper-cased here and trimmed again just before the save calls.
            f_ini15 = StrConv(MyT_TextBox1.Text, VbStrConv.Uppercase)
            MyT_TextBox1.Text = f_ini15
            f_ini04 = StrConv(TextBox27.Text, VbStrConv.Uppercase)
            TextBox27.Text = f_ini04

            ' Each box is stripped of leading and trailing spaces and written back before the save
            ' calls run, so anything reading these boxes afterwards sees the trimmed text; for
            ' example, "  ab " becomes "ab".
            f_ini16 = Trim(MyT_TextBox1.Text)
            MyT_TextBox1.Text = f_ini16
            f_ini11 = Trim(TextBox22.Text)
            TextBox22.Text = f_ini11
            f_ini13 = Trim(TextBox21.Text)
            TextBox21.Text = f_ini13
            f_ini10 = Trim(TextBox28.Text)
            TextBox28.Text = f_ini10
            f_ini12 = Trim(TextBox23.Text)
            TextBox23.Text = f_ini12
            f_ini05 = Trim(TextBox25.Text)
            TextBox25.Text = f_ini05
            f_ini18 = Trim(TextBoxRig1A.Text)
            TextBoxRig1A.Text = f_ini18
            f_ini19 = Trim(TextBoxRig2A.Text)
            TextBoxRig2A.Text = f_ini19
            f_ini20 = Trim(TextBoxRig3A.Text)
            TextBoxRig3A.Text = f_ini20
            f_ini21 = Trim(TextBoxRig4A.Text)
            TextBoxRig4A.Text = f_ini21
            f_ini22 = Trim(TextBoxRig5A.Text)
            TextBoxRig5A.Text = f_ini22
            f_ini23 = Trim(TextBoxRig6A.Text)
            TextBoxRig6A.Text = f_ini23
            f_ini24 = Trim(TextBoxRig7A.Text)
            TextBoxRig7A.Text = f_ini24
            f_ini06 = Trim(TextBoxRig8A.Text)
            TextBoxRig8A.Text = f_ini06
            f_ini07 = Trim(TextBoxRig9A.Text)
            TextBoxRig9A.Text = f_ini07
            f_ini17 = Trim(TextBoxRig10A.Text)
            TextBoxRig10A.Text = f_ini17

            f_ini14 = Trim(TextBox33.Text)
            TextBox33.Text = f_ini14
            f_ini09 = Trim(TextBox26.Text)
            TextBox26.Text = f_ini09

            f_ini03 = Trim(TextBox27.Text)
            TextBox27.Text = f_ini03
            ' The QSLpSaveAD path is the executable folder plus "1010p.QSLp". It is assigned after
            ' SAVE_ini_File and immediately before QSLp_SAVE_ini.
            SAVE_ini_File()
            QSLpSaveAD = MyPath_exe & "\" & "1010p.QSLp"
            QSLp_SAVE_ini()
            ' The form returns to the first tab only if every step above succeeded; after an error
            ' the user stays on the current tab.
            TabControl1.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show("SAVE SetUp" & "       " + "Error !!   " & vbCrLf & "Error:Button13.MouseClick" + ex.Message)
        End Try
    End Sub

    Private Sub Button19_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button19.MouseClick
        TextBox47.Text = ""
    End Sub

    Private Sub Button20_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseClick
        TextBox48.Text = ""
    End Sub

    Private Sub Button22_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseClick
        TextBox16.Text = ""
    End Sub
    ''' <summary>
    ''' First stage: the button disables itself at once so a second click cannot repeat it. Only
    ''' when CheckBox46 is checked does it also disable Button28, run HamData and EmailAD_QSLpIN,
    ''' arm Button50 and Button51 in red and start Timer2 at 2000 ms. When unchecked, the button
    ''' stays disabled with nothing else done until Button37 re-arms it.
    ''' </summary>
    Private Sub Button23_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseClick
        Try
            Button23.BackColor = Color.LightGray
            Button23.Enabled = False
            If CheckBox46.Checked = True Then
                Button28.BackColor = Color.LightGray
                Button28.Enabled = False


                HamData()
                EmailAD_QSLpIN()
                Button50.Enabled = True
                Button51.Enabled = True
                Button50.BackColor = Color.Red
                Button51.BackColor = Color.Red
                Button50.ForeColor = Color.White
                Button51.ForeColor = Color.White
                Timer2.Interval = 2000
                Timer2.Enabled = True
                ' An empty TextBox23 disables Button50 again right after it was enabled, leaving
                ' only Button51 available.
                If TextBox23.Text = "" Then
                    Button50.Enabled = False
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Error:Button23.MouseClick" + ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Stores ComboBox1's text in the HamlogQSL slot, then passes that text to another running
    ''' window with WM_COPYDATA, followed by keystrokes.
    ''' </summary>
    Private Sub Button25_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button25.MouseClick
        Try

            Dim i As Integer
            Dim sText001() As String
            Dim h As Integer
            Dim CopyDataDB As New COPYDATASTRUCT
            Dim del As String
            Dim szLine As String
            Dim M_ini01 As String

            M_ini01 = ComboBox1.Text
            If HamlogQSL = 0 Then
                HamlogQSL_0 = M_ini01
            End If
            If HamlogQSL = 1 Then
                HamlogQSL_1 = M_ini01
            End If
            If HamlogQSL = 2 Then
                HamlogQSL_2 = M_ini01
            End If
            If HamlogQSL = 3 Then
                HamlogQSL_3 = M_ini01
            End If
            If HamlogQSL = 4 Then
                HamlogQSL_4 = M_ini01
            End If

            ' These two boxes are filled with fixed text and parsed below, so dwData is always 21
            ' and cbData is always 120 for this click.
            TextBox127.Text = "21"
            TextBox128.Text = "120"

            TextBox19.Text = ""

            ' The payload is ten CRLF pairs followed by the combo text.
            TextBox19.Text = vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf _
                      & vbCrLf & vbCrLf & vbCrLf & vbCrLf & ComboBox1.Text
            ' The target window is looked up by the class name "TThwin". A handle below 1 means no
            ' such window, so a message asks the user to start the program and the handler returns
            ' before anything is sent.
            h = FindWindow32("TThwin", Nothing)
            If h < 1 Then
                MsgBox("'03: HamLog が見つかりません。" & vbCrLf + "　　　起動してください。")
                Exit Sub
            End If

            del = " "
            szLine = vbCrLf
            ' The ReDim array is replaced by Split's result on the next line. sText001(0) is the
            ' first space-separated token, "21" here, and Convert.ToInt32 throws on non-numeric
            ' text, which the Catch reports.
            ReDim sText001(32)
            sText001 = TextBox127.Text.Split(del)
            i = Convert.ToInt32(sText001(0))
            CopyDataDB.dwData = i
            CopyDataDB.cbData = Convert.ToInt32(TextBox128.Text)
            CopyDataDB.lpData = TextBox19.Text

            Dim rc As Integer
            ' SendMessage does not return until the target has handled the message. The form's own
            ' handle is passed as the sender, and only a positive result brings the target to the
            ' front.
            rc = SendMessage(h, WM_COPYDATA, CType(Me.Handle, IntPtr), CopyDataDB)
            If rc > 0 Then
                SetForegroundWindow(h)
            End If
            ' SendKeys sends Alt+S and then Alt+Y to whichever window is active, even when rc was
            ' not positive. After a 500 ms pause the target is brought forward again and Esc is
            ' sent.
            SendKeys.Send("%(s)")
            SendKeys.Send("%(y)")
            Threading.Thread.Sleep(500)
            SetForegroundWindow(h)
            SendKeys.Send("{ESC}")
        Catch ex As Exception
            MessageBox.Show("Error:Button25.MouseClick" + ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Follows Button23's armed path, but is gated by CheckBox47 and leaves out disabling another
    ''' button, changing ForeColor and checking TextBox23. The button disables itself whether or not
    ''' the box is checked.
    ''' </summary>
    Private Sub Button28_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button28.MouseClick
        Try
            Button28.BackColor = Color.LightGray
            Button28.Enabled = False
            If CheckBox47.Checked = True Then
                HamData()
                EmailAD_QSLpIN()
                Button50.Enabled = True
                Button51.Enabled = True
                Button50.BackColor = Color.Red
                Button51.BackColor = Color.Red
                Timer2.Interval = 2000
                Timer2.Enabled = True
            End If


        Catch ex As Exception
            MessageBox.Show("Error:Button28.MouseClick" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' CheckBox6 is unchecked first, then the clipboard text is pasted into TextBox16 at its caret,
    ''' replacing any selection.
    ''' </summary>
    Private Sub Button33_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button33.MouseClick
        CheckBox6.Checked = False
        TextBox16.Paste()
    End Sub
    ''' <summary>
    ''' Cycles TextBox6 through four layouts, A→B→C→D→A, keyed on the button's label. Every click
    ''' copies TextBox166 again first, so each layout is built from the source text and not from the
    ''' previous display.
    ''' </summary>
    Private Sub Button36_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button36.MouseClick
        TextBox6.Text = TextBox166.Text

        ' The source text must be at least 10 characters in a yyyy?MM?dd layout. Shorter text
        ' makes these Substring calls throw, which the Catch reports.
        Try
            Dim s As String = TextBox6.Text
            ' Year, month and day come from the fixed offsets 0, 5 and 8, so the separators at
            ' positions 4 and 7 may be any character.
            Dim Year As String = s.Substring(0, 4)
            Dim Month As String = s.Substring(5, 2)
            Dim Day As String = s.Substring(8, 2)

            '年月日表示変換
            If Button36.Text = "A" Then
                Button36.Text = "B"
                ' Label A shows month/day/year; for example, month "07" and day "15" give "07/15/"
                ' followed by the year.
                TextBox6.Text = Month & "/" & Day & "/" & Year
            ElseIf Button36.Text = "B" Then
                Button36.Text = "C"
                ' Label B shows year/Mon/day. A Month outside "01"–"12" matches no test, so
                ' TextBox6 keeps the unformatted source text while the label still advances.
                If Month = "01" Then
                    TextBox6.Text = Year & "/" & "Jan/" & Day
                End If
                If Month = "02" Then
                    TextBox6.Text = Year & "/" & "Feb/" & Day
                End If
                If Month = "03" Then
                    TextBox6.Text = Year & "/" & "Mar/" & Day
                End If
                If Month = "04" Then
                    TextBox6.Text = Year & "/" & "Apr/" & Day
                End If
                If Month = "05" Then
                    TextBox6.Text = Year & "/" & "May/" & Day
                End If
                If Month = "06" Then
                    TextBox6.Text = Year & "/" & "Jun/" & Day
                End If
                If Month = "07" Then
                    TextBox6.Text = Year & "/" & "Jul/" & Day
                End If
                If Month = "08" Then
                    TextBox6.Text = Year & "/" & "Aug/" & Day
                End If
                If Month = "09" Then
                    TextBox6.Text = Year & "/" & "Sep/" & Day
                End If
                If Month = "10" Then
                    TextBox6.Text = Year & "/" & "Oct/" & Day
                End If
                If Month = "11" Then
                    TextBox6.Text = Year & "/" & "Nov/" & Day
                End If
                If Month = "12" Then
                    TextBox6.Text = Year & "/" & "Dec/" & Day
                End If

            ElseIf Button36.Text = "C" Then
                Button36.Text = "D"
                ' Label C shows Mon/day/year, with the same fallback to the source text when the
                ' month is unknown.
                If Month = "01" Then
                    TextBox6.Text = "Jan/" & Day & "/" & Year
                End If
                If Month = "02" Then
                    TextBox6.Text = "Feb/" & Day & "/" & Year
                End If
                If Month = "03" Then
                    TextBox6.Text = "Mar/" & Day & "/" & Year
                End If
                If Month = "04" Then
                    TextBox6.Text = "Apr/" & Day & "/" & Year
                End If
                If Month = "05" Then
                    TextBox6.Text = "May/" & Day & "/" & Year
                End If
                If Month = "06" Then
                    TextBox6.Text = "Jun/" & Day & "/" & Year
                End If
                If Month = "07" Then
                    TextBox6.Text = "Jul/" & Day & "/" & Year
                End If
                If Month = "08" Then
                    TextBox6.Text = "Aug/" & Day & "/" & Year
                End If
                If Month = "09" Then
                    TextBox6.Text = "Sep/" & Day & "/" & Year
                End If
                If Month = "10" Then
                    TextBox6.Text = "Oct/" & Day & "/" & Year
                End If
                If Month = "11" Then
                    TextBox6.Text = "Nov/" & Day & "/" & Year
                End If
                If Month = "12" Then
                    TextBox6.Text = "Dec/" & Day & "/" & Year
                End If

            ElseIf Button36.Text = "D" Then
                ' Label D restores the source text. A label matching none of A–D selects no
                ' branch: the label stays the same and TextBox6 keeps the copied source text.
                Button36.Text = "A"
                TextBox6.Text = s

            End If
            ' The UI thread sleeps THW_Get_CALL milliseconds before PictureBox13 is marked for
            ' repainting.
            Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox13.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error:Button36.MouseClick" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the send sequence: disables Button50 and Button51, clears TextBox16, sets the bar
    ''' range to 0–THW_ALL, and re-arms Button23 and Button28 according to CheckBox46 and
    ''' CheckBox47.
    ''' </summary>
    Private Sub Button37_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button37.MouseClick
        Try
            Button50.BackColor = Color.LightGray
            Button51.BackColor = Color.LightGray
            Button28.BackColor = Color.LightGray
            Button50.Enabled = False
            Button51.Enabled = False
            TextBox16.Text = ""

            ProgressBar1.Maximum = THW_ALL
            ProgressBar1.Minimum = 0
            ProgressBar1.Step = 1
            ProgressBar1.Value = 0

            If CheckBox46.Checked = True Then
                Button23.Enabled = True
                Button23.BackColor = Color.Red
            Else
                Button23.Enabled = False
                Button23.BackColor = Color.LightGray
            End If
            If CheckBox47.Checked = True Then
                Button28.Enabled = True
                Button28.BackColor = Color.Red
            Else
                Button28.Enabled = False
                Button28.BackColor = Color.LightGray
            End If
            ' Any TextBox115 text other than "ON" is rewritten as "OFF". CheckBox6 is set before
            ' CH6ch runs in both branches.
            If TextBox115.Text = "ON" Then
                CheckBox6.Checked = True
                CH6ch()
            Else
                TextBox115.Text = "OFF"
                CheckBox6.Checked = False
                CH6ch()
            End If

            ' Refresh repaints these controls immediately instead of waiting for the message loop.
            Button23.Refresh()
            Button28.Refresh()
            Button50.Refresh()
            Button51.Refresh()
            ProgressBar1.Refresh()

        Catch ex As Exception
            MessageBox.Show("Error:Button37.MouseClick" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raises the counter for the type named in ComboBox3, capped at 5: 4 becomes 5, and 5 goes to
    ''' 6 and is set back to 5. Text naming no type changes no counter, but the controls are still
    ''' repainted.
    ''' </summary>
    Private Sub Button42_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button42.MouseClick
        Try
            If ComboBox3.Text = "Type_A" Then
                A47F = A47F + 1
                If A47F > 4 Then
                    A47F = 5
                End If
            End If

            If ComboBox3.Text = "Type_B" Then
                B47F = B47F + 1
                If B47F > 4 Then
                    B47F = 5
                End If
            End If

            If ComboBox3.Text = "Type_C" Then
                C47F = C47F + 1
                If C47F > 4 Then
                    C47F = 5
                End If
            End If
            If ComboBox3.Text = "Type_D" Then
                D47F = D47F + 1
                If D47F > 4 Then
                    D47F = 5
                End If
            End If
            If ComboBox3.Text = "Type_E" Then
                E47F = E47F + 1
                If E47F > 4 Then
                    E47F = 5
                End If
            End If
            If ComboBox3.Text = "Type_F" Then
                F47F = F47F + 1
                If F47F > 4 Then
                    F47F = 5
                End If
            End If

            TextBox162.Refresh()
            PictureBox1.Invalidate()

        Catch ex As Exception
            MessageBox.Show("Error:Button42.MouseClick" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lowers the matching counter with a floor of 1: 2 becomes 1, and 1 goes to 0 and is set back
    ''' to 1. Exceptions are caught here without any message.
    ''' </summary>
    Private Sub Button43_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button43.MouseClick
        Try
            If ComboBox3.Text = "Type_A" Then
                A47F = A47F - 1
                If A47F < 1 Then
                    A47F = 1
                End If
            End If
            If ComboBox3.Text = "Type_B" Then
                B47F = B47F - 1
                If B47F < 1 Then
                    B47F = 1
                End If
            End If
            If ComboBox3.Text = "Type_C" Then
                C47F = C47F - 1
                If C47F < 1 Then
                    C47F = 1
                End If
            End If
            If ComboBox3.Text = "Type_D" Then
                D47F = D47F - 1
                If D47F < 1 Then
                    D47F = 1
                End If
            End If
            If ComboBox3.Text = "Type_E" Then
                E47F = E47F - 1
                If E47F < 1 Then
                    E47F = 1
                End If
            End If
            If ComboBox3.Text = "Type_F" Then
                F47F = F47F - 1
                If F47F < 1 Then
                    F47F = 1
                End If
            End If

            TextBox162.Refresh()
            PictureBox1.Invalidate()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Second stage, labelled email in its error text: runs QSLpEmai_SET and Email_AD_Save,
    ''' reselects tab pages, sets CheckBox6 from TextBox115 and clears TextBox16, then disables
    ''' itself and adds one to NumericUpDown11.
    ''' </summary>
    Private Sub Button50_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button50.MouseClick
        Button50.BackColor = Color.White
        Button50.ForeColor = Color.Black

        ' Everything up to Email_AD_Save runs outside the Try, so exceptions from the bar setup or
        ' from those two calls are not handled by this method's Catch. Setting Value to 1 requires
        ' THW_SAVE to be at least 1.
        ProgressBar1.Maximum = THW_SAVE
        ProgressBar1.Minimum = 0
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0

        ProgressBar1.Value = 1
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)
        QSLpEmai_SET()
        Email_AD_Save()

        Try
            ' DX_QTH picks a page of TabControl5 and DX_Msg a page of TabControl2; values outside
            ' 0–3 leave the current pages selected. The same selection is made a second time
            ' below.
            If DX_QTH = 0 Then
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                TabControl5.SelectedTab = TabPage19
            End If

            If DX_Msg = 0 Then
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                TabControl2.SelectedTab = TabPage7
            End If

            If DX_QTH = 0 Then
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                TabControl5.SelectedTab = TabPage19
            End If

            If DX_Msg = 0 Then
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                TabControl2.SelectedTab = TabPage7
            End If


            ' Same ON/OFF handling as Button37, except that TextBox16 is cleared before CH6ch
            ' runs.
            If TextBox115.Text = "ON" Then
                CheckBox6.Checked = True
                TextBox16.Text = ""
                CH6ch()
            Else
                CheckBox6.Checked = False
                TextBox115.Text = "OFF"
                TextBox16.Text = ""
                CH6ch()
            End If

            Button50.BackColor = Color.LightGray
            Button50.Enabled = False
            Button50.Refresh()


            ' Both branches add one, with 0 becoming 1. A value already at the control's Maximum
            ' makes the assignment throw, and the Catch reports it.
            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1
            End If

            ProgressBar1.Value = THW_SAVE
            ProgressBar1.Refresh()
            ' The full bar is held for 3 s on the UI thread, during which the form does not
            ' respond, and is then cleared.
            Threading.Thread.Sleep(3000)
            ProgressBar1.Value = 0
            Me.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
        Catch ex As Exception
            MessageBox.Show("Email_2/2        TX      Error !!  Button50.MouseClick  " & vbCrLf & "Error:" + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Second stage, labelled FTP upload in its error text: runs QSLpFTP_SET and steps the bar
    ''' through THW_REMARKS1, THW_REMARKS2 and THW_ALL while reselecting tabs, then disables itself
    ''' and adds one to NumericUpDown11.
    ''' </summary>
    Private Sub Button51_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button51.MouseClick

        ' The range is fixed at 0–16 here, so THW_REMARKS1, THW_REMARKS2 and THW_ALL must each
        ' fall within it or setting Value throws. The first of these assignments sits outside the
        ' Try.
        ProgressBar1.Maximum = 16
        ProgressBar1.Minimum = 0
        ProgressBar1.Step = 1
        ProgressBar1.Value = 0

        ProgressBar1.Value = 1
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)

        Button51.BackColor = Color.White
        Button51.ForeColor = Color.Black
        Button51.Refresh()
        QSLpFTP_SET()

        ProgressBar1.Value = THW_REMARKS1
        ProgressBar1.Refresh()
        Threading.Thread.Sleep(THW_Get_CALL)

        Try

            If DX_QTH = 0 Then
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                TabControl5.SelectedTab = TabPage19
            End If

            If DX_Msg = 0 Then
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                TabControl2.SelectedTab = TabPage7
            End If

            ProgressBar1.Value = THW_REMARKS2
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)

            If DX_QTH = 0 Then
                TabControl5.SelectedTab = TabPage16
            End If
            If DX_QTH = 1 Then
                TabControl5.SelectedTab = TabPage17
            End If
            If DX_QTH = 2 Then
                TabControl5.SelectedTab = TabPage18
            End If
            If DX_QTH = 3 Then
                TabControl5.SelectedTab = TabPage19
            End If

            If DX_Msg = 0 Then
                TabControl2.SelectedTab = TabPage4
            End If
            If DX_Msg = 1 Then
                TabControl2.SelectedTab = TabPage5
            End If
            If DX_Msg = 2 Then
                TabControl2.SelectedTab = TabPage6
            End If
            If DX_Msg = 3 Then
                TabControl2.SelectedTab = TabPage7
            End If

            ProgressBar1.Value = THW_ALL
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)

            Button51.BackColor = Color.LightGray
            Button51.Enabled = False
            Button51.Refresh()

            If NumericUpDown11.Value = 0 Then
                NumericUpDown11.Value = 1
            Else
                NumericUpDown11.Value = NumericUpDown11.Value + 1
            End If

            ProgressBar1.Value = 16
            ' The yellow background remains after the bar is reset to 0 below; nothing in this
            ' file sets it back.
            ProgressBar1.BackColor = Color.Yellow
            ProgressBar1.Refresh()
            Threading.Thread.Sleep(2000)

            ProgressBar1.Value = 0
            Me.Refresh()
            Threading.Thread.Sleep(THW_Get_CALL)
        Catch ex As Exception
            MessageBox.Show("FTPup_2/2        TX      Error !!  Button51.MouseClick " + vbCrLf + "Error:" + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens Form2's default instance modelessly, so this form stays usable.
    ''' </summary>
    Private Sub Button53_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button53.MouseClick
        Try
            Form2.Show()
        Catch ex As Exception
            MessageBox.Show("Error:Button53.MouseClick" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles CheckBox28 and CheckBox29 so exactly one is checked, and shows the matching
    ''' extension on the button: "_QSL.bmp" with CheckBox29 and "_QSL.jpg" with CheckBox28.
    ''' </summary>
    Private Sub Button54_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button54.MouseClick
        Try
            If CheckBox28.Checked Then
                CheckBox28.Checked = False
                CheckBox29.Checked = True
                Button54.Text = "_QSL.bmp"
                Button54.BackColor = Color.Violet
            Else
                CheckBox29.Checked = False
                CheckBox28.Checked = True
                Button54.Text = "_QSL.jpg"
                Button54.BackColor = Color.GreenYellow
            End If
            Button54.Refresh()
        Catch ex As Exception
            MessageBox.Show("Error:Button54.MouseClick" + ex.Message)
        End Try
    End Sub
End Class
