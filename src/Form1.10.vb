' Applies stored settings to the form's controls. It pulls the window position back into range and
' reloads five picture boxes from their stored paths or from bitmaps in the startup folder. It
' rewrites the date and frequency text boxes in the format chosen by Button36 and Button14, and
' fills three combo boxes from shared fields. It then sets the colour, enabled and visible state
' of check boxes, buttons, tabs and picture boxes to match the stored checks. Each step has its
' own Try, so a failing step is ignored or replaced by a fixed default and later steps still run.
Imports System.Text 'ADD 2016-05-31
Imports System.Math 'ADD 2014-05-05
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the shared fields (Pic*_Jpg, HamlogQSL, SmtpPortNo, Pop3PortNo, Pic33X and others) as
    ''' they stand and writes fallback paths back into them, so they must hold their stored values
    ''' before this runs.
    ''' </summary>
    Private Sub LOAD_ini_SET()

        Try '=== ADD 2014-02-02 ==
            ' A coordinate below 0 or above MaxFormL or MaxFormT is replaced by THW_QSL. If
            ' reading or setting the position throws, the catch applies the same reset to both
            ' coordinates.
            If Me.Left < 0 Then Me.Left = THW_QSL
            If Me.Left > MaxFormL Then Me.Left = THW_QSL
            If Me.Top < 0 Then Me.Top = THW_QSL
            If Me.Top > MaxFormT Then Me.Top = THW_QSL
        Catch ex As Exception
            Me.Left = THW_QSL
            Me.Top = THW_QSL
        End Try

        Try   '=== UPDATE 2014-04-26 ===
            ' If the stored path names an existing file, its containing folder is kept in Pic1_AD.
            ' Otherwise the folder and the path are both replaced, so afterwards the shared field
            ' points at the bitmap in the startup folder.
            If File.Exists(Pic1_Jpg) Then
                Pic1_AD = Directory.GetParent(Pic1_Jpg).ToString
            Else
                Pic1_AD = "C:\"
                Pic1_Jpg = Application.StartupPath + "\1010pM.bmp"
            End If
            ' The old image is disposed and cleared before loading so its resources are released.
            ' LoadAsync then loads in the background, so a bad file is reported through the
            ' LoadCompleted event, not through this catch.
            If Not PictureBox1.Image Is Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
            PictureBox1.LoadAsync(Pic1_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic1_LOAD" + vbCrLf + "Error:" + ex.Message)
        End Try

        Try   '=== UPDATE 2014-04-26 ===
            ' Same pattern as the first box, but the fallback folder is under the startup path
            ' rather than a drive root.
            If File.Exists(Pic2_Jpg) Then
                Pic2_AD = Directory.GetParent(Pic2_Jpg).ToString
            Else
                Pic2_AD = Application.StartupPath + "\QSLp_Play\"
                Pic2_Jpg = Application.StartupPath + "\1010pT.bmp"
            End If
            If Not PictureBox2.Image Is Nothing Then
                PictureBox2.Image.Dispose()
                PictureBox2.Image = Nothing
            End If
            PictureBox2.LoadAsync(Pic2_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic2_LOAD" + vbCrLf + "Error:" + ex.Message)
        End Try

        Try   '=== UPDATE 2014-04-26 ===
            If File.Exists(Pic3_Jpg) Then
                Pic3_AD = Directory.GetParent(Pic3_Jpg).ToString
            Else
                Pic3_AD = Application.StartupPath + "\QSLp_Play\"    'ADD 2014-04-30
                Pic3_Jpg = Application.StartupPath + "\1010pH.bmp"
            End If
            If Not PictureBox3.Image Is Nothing Then
                PictureBox3.Image.Dispose()
                PictureBox3.Image = Nothing
            End If
            PictureBox3.LoadAsync(Pic3_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic3_LOAD" + vbCrLf + "Error:" + ex.Message)
        End Try

        Try   '=== UPDATE 2014-05-07 ===
            ' Same pattern again, with the fallback folder and bitmap under the startup path;
            ' PictureBox42 below follows it exactly.
            If File.Exists(Pic40_Jpg) Then
                Pic40_AD = Directory.GetParent(Pic40_Jpg).ToString  'UP Date2014-04-30
            Else
                Pic40_AD = Application.StartupPath + "\1010p_DataColor\"
                Pic40_Jpg = Application.StartupPath + "\1010pD40.bmp"
            End If
            If Not PictureBox40.Image Is Nothing Then
                PictureBox40.Image.Dispose()
                PictureBox40.Image = Nothing
            End If
            PictureBox40.LoadAsync(Pic40_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic40_LOAD" + vbCrLf + "Error:" + ex.Message)
        End Try

        Try   '=== UPDATE 2014-04-26 ===
            If File.Exists(Pic42_Jpg) Then
                Pic42_AD = Directory.GetParent(Pic42_Jpg).ToString
            Else
                Pic42_AD = Application.StartupPath + "\1010p_DataColor\"
                Pic42_Jpg = Application.StartupPath + "\1010pD42.bmp"
            End If
            If Not PictureBox42.Image Is Nothing Then
                PictureBox42.Image.Dispose()
                PictureBox42.Image = Nothing
            End If
            PictureBox42.LoadAsync(Pic42_Jpg)
        Catch ex As Exception
            MessageBox.Show("Pic42_LOAD" + vbCrLf + "Error:" + ex.Message)
        End Try

        '====yyyy/mm/dd → A ==========
        Try '=== UPDATE 2015-04-02 ===
            ' TextBox166 is the source each time, so repeated calls always convert from the same
            ' unformatted text rather than from an earlier result.
            TextBox6.Text = TextBox166.Text   'UPDATE 2015-04-10
            Dim s As String = TextBox6.Text
            ' The text must follow the yyyy/mm/dd layout: year from characters 0–3, month from
            ' 5–6, day from 8–9. Text shorter than ten characters makes Substring throw, and the
            ' catch shows the message with TextBox6 still holding the plain copy.
            Dim stryyyy As String = s.Substring(0, 4)
            Dim strmm As String = s.Substring(5, 2)
            Dim strdd As String = s.Substring(8, 2)

            ' A keeps the text and B gives mm/dd/yyyy. C swaps the month number for its
            ' three-letter name in place, and D puts that name first. For C or D, a month outside
            ' 01–12 matches no line, so the text stays as copied.
            If Button36.Text = "A" Then TextBox6.Text = s
            If Button36.Text = "B" Then TextBox6.Text = strmm + "/" + strdd + "/" + stryyyy
            If Button36.Text = "C" Then
                If strmm = "01" Then TextBox6.Text = stryyyy + "/" + "Jan" + "/" + strdd
                If strmm = "02" Then TextBox6.Text = stryyyy + "/" + "Feb" + "/" + strdd
                If strmm = "03" Then TextBox6.Text = stryyyy + "/" + "Mar" + "/" + strdd
                If strmm = "04" Then TextBox6.Text = stryyyy + "/" + "Apr" + "/" + strdd
                If strmm = "05" Then TextBox6.Text = stryyyy + "/" + "May" + "/" + strdd
                If strmm = "06" Then TextBox6.Text = stryyyy + "/" + "Jun" + "/" + strdd
                If strmm = "07" Then TextBox6.Text = stryyyy + "/" + "Jul" + "/" + strdd
                If strmm = "08" Then TextBox6.Text = stryyyy + "/" + "Aug" + "/" + strdd
                If strmm = "09" Then TextBox6.Text = stryyyy + "/" + "Sep" + "/" + strdd
                If strmm = "10" Then TextBox6.Text = stryyyy + "/" + "Oct" + "/" + strdd
                If strmm = "11" Then TextBox6.Text = stryyyy + "/" + "Nov" + "/" + strdd
                If strmm = "12" Then TextBox6.Text = stryyyy + "/" + "Dec" + "/" + strdd
            End If
            If Button36.Text = "D" Then
                If strmm = "01" Then TextBox6.Text = "Jan" + "/" + strdd + "/" + stryyyy
                If strmm = "02" Then TextBox6.Text = "Feb" + "/" + strdd + "/" + stryyyy
                If strmm = "03" Then TextBox6.Text = "Mar" + "/" + strdd + "/" + stryyyy
                If strmm = "04" Then TextBox6.Text = "Apr" + "/" + strdd + "/" + stryyyy
                If strmm = "05" Then TextBox6.Text = "May" + "/" + strdd + "/" + stryyyy
                If strmm = "06" Then TextBox6.Text = "Jun" + "/" + strdd + "/" + stryyyy
                If strmm = "07" Then TextBox6.Text = "Jul" + "/" + strdd + "/" + stryyyy
                If strmm = "08" Then TextBox6.Text = "Aug" + "/" + strdd + "/" + stryyyy
                If strmm = "09" Then TextBox6.Text = "Sep" + "/" + strdd + "/" + stryyyy
                If strmm = "10" Then TextBox6.Text = "Oct" + "/" + strdd + "/" + stryyyy
                If strmm = "11" Then TextBox6.Text = "Nov" + "/" + strdd + "/" + stryyyy
                If strmm = "12" Then TextBox6.Text = "Dec" + "/" + strdd + "/" + stryyyy
            End If

            ' The UI thread is blocked for THW_Get_CALL milliseconds, and then PictureBox13 is
            ' marked for repainting after the new text is in place.
            Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox13.Invalidate()

        Catch ex As Exception
            MessageBox.Show(" [ yyyy/mm/dd                   Error ! !           ] " + vbCrLf + vbCrLf _
                            + " 年月日の変換時の Error !!" + vbCrLf _
                            + "Error:" + ex.Message)
        End Try

        Try
            Dim s As String = TextBox10.Text    '=== Update 2014-03-13 ===
            ' Only the " MHz" suffix is removed. M puts it back, and K multiplies by 1000, so
            ' "7.1" becomes "7100 KHz". CDbl uses the current culture, so the decimal separator in
            ' the text must match it.
            Dim syyyy As String = s.Replace(" MHz", "")
            If Button14.Text = "M" Then TextBox4.Text = syyyy + " MHz"
            If Button14.Text = "K" Then TextBox4.Text = CStr(CDbl(syyyy) * 1000) + " KHz"
            ' For the metre display 300 is divided by the frequency in MHz. For "7.1", 300 / 7.1
            ' = 42.25, and the result is "42 m". For 14.2 the result is 300 / 14.2,
            ' shown as "21 m".
            If Button14.Text = "m" Then
                ' A value of 0 gives 300 / 0 = infinity, and CInt throws OverflowException on it.
                ' That exception, like one from non-numeric text, ends in the empty catch, and
                ' TextBox4 keeps its previous text. CInt rounds exact halves to even.
                Dim x As Double = CDbl(syyyy)
                Dim y As Integer = CInt(300 / x)
                TextBox4.Text = CStr(y) + " m"
            End If

            ' Same pause as for the date, then PictureBox21 is marked for repainting.
            Threading.Thread.Sleep(THW_Get_CALL)
            PictureBox21.Invalidate()
        Catch ex As Exception
        End Try

        Try 'ADD 2014-03-10
            ' Appending a marker guarantees IndexOf finds one, so each box is cut at its first
            ' "#". For example, "ab" becomes "ab#" and returns as "ab", while "ab#cd" becomes
            ' "ab#cd#" and returns as "ab". Text without "#" is unchanged; anything from the first
            ' "#" onward is dropped.
            TextBox41.Text = TextBox41.Text + "#"
            TextBox42.Text = TextBox42.Text + "#"
            TextBox43.Text = TextBox43.Text + "#"
            TextBox44.Text = TextBox44.Text + "#"
            TextBox45.Text = TextBox45.Text + "#"
            TextBox46.Text = TextBox46.Text + "#"
            TextBox47.Text = TextBox47.Text + "#"
            TextBox48.Text = TextBox48.Text + "#"

            '=== Update2015-02-02 ===
            '=== ADD_chk_Set  2014-07-30 add ====
            'チェックセット Update 2015-02-02
            Dim s1 As String = TextBox41.Text
            ' Boxes are read back only after all eight markers are added, so the index here is
            ' never -1 and Substring cannot fail on a missing marker.
            Dim x1 As Integer = s1.IndexOf("#")
            Dim s1x As String = s1.Substring(0, x1)
            TextBox41.Text = s1x

            Dim s2 As String = TextBox42.Text
            Dim x2 As Integer = s2.IndexOf("#")
            Dim s2x As String = s2.Substring(0, x2)
            TextBox42.Text = s2x

            Dim s3 As String = TextBox43.Text
            Dim x3 As Integer = s3.IndexOf("#")
            Dim s3x As String = s3.Substring(0, x3)
            TextBox43.Text = s3x

            Dim s4 As String = TextBox44.Text
            Dim x4 As Integer = s4.IndexOf("#")
            Dim s4x As String = s4.Substring(0, x4)
            TextBox44.Text = s4x

            Dim s5 As String = TextBox45.Text
            Dim x5 As Integer = s5.IndexOf("#")
            Dim s5x As String = s5.Substring(0, x5)
            TextBox45.Text = s5x

            Dim s6 As String = TextBox46.Text
            Dim x6 As Integer = s6.IndexOf("#")
            Dim s6x As String = s6.Substring(0, x6)
            TextBox46.Text = s6x

            Dim s7 As String = TextBox47.Text
            Dim x7 As Integer = s7.IndexOf("#")
            Dim s7x As String = s7.Substring(0, x7)
            TextBox47.Text = s7x

            Dim s8 As String = TextBox48.Text
            Dim x8 As Integer = s8.IndexOf("#")
            Dim s8x As String = s8.Substring(0, x8)
            TextBox48.Text = s8x

        Catch ex As Exception
        End Try

        Try
            'ADD 2015-07-24 A
            ComboBox1.Items.Clear()
            With ComboBox1

                ' The five items are added in a fixed order, so HamlogQSL is a position in this
                ' list. A value above 4 or below -1 makes SelectedIndex throw, and the empty catch
                ' leaves the filled list unselected.
                .Items.Add(HamlogQSL_0)
                .Items.Add(HamlogQSL_1)
                .Items.Add(HamlogQSL_2)
                .Items.Add(HamlogQSL_3)
                .Items.Add(HamlogQSL_4)
                'ディフォルト値の設定
                .SelectedIndex = HamlogQSL
            End With
        Catch ex As Exception
        End Try

        Try
            'ADD 2015-07-24 B
            ComboBox2.Items.Clear()
            With ComboBox2

                ' SmtpPortNo indexes these five entries in the same way. An out-of-range value is
                ' swallowed by the catch.
                .Items.Add(SmtpPortNo_0)
                .Items.Add(SmtpPortNo_1)
                .Items.Add(SmtpPortNo_2)
                .Items.Add(SmtpPortNo_3)
                .Items.Add(SmtpPortNo_4)
                'ディフォルト値の設定
                .SelectedIndex = SmtpPortNo
            End With
        Catch ex As Exception
        End Try

        Try
            'ADD 2015-07-24 C
            ComboBox9.Items.Clear()
            With ComboBox9

                ' Pop3PortNo works like the two lists above. Because they share this Try, a bad
                ' index here also skips the two Scroll calls after the list.
                .Items.Add(Pop3PortNo_0)
                .Items.Add(Pop3PortNo_1)
                .Items.Add(Pop3PortNo_2)
                .Items.Add(Pop3PortNo_3)
                .Items.Add(Pop3PortNo_4)
                'ディフォルト値の設定
                .SelectedIndex = Pop3PortNo
            End With

            '=== テキストセット  ====
            Pic40T1_Scroll()
            Pic42T2_Scroll()

        Catch ex As Exception
        End Try

        '=== Config TAB画面開きます ===
        TabControl1.SelectedIndex = 0

        ' Button50 and Button51 are enabled here, before CH6ch runs. The block further down
        ' disables both again, so they end this method disabled.
        Button50.Enabled = True
        Button51.Enabled = True
        CH6ch()

        'Email Form ADD 2014-03-20

        Try '=== NULL設定 (二重保護 )2014-03-20 ==
            Dim s As String
            s = CheckBox5.Checked
            If s = "" Then CheckBox5.Checked = False
        Catch ex As Exception
            CheckBox5.Checked = False
        End Try

        Try
            Dim s1 As String
            s1 = CheckBox31.Checked
            If s1 = "" Then CheckBox31.Checked = False
        Catch ex As Exception
            CheckBox31.Checked = False
        End Try

        'email-1
        Try '=== NULL設定 (二重保護 )2014-03-20 ==
            ' TabControl3 follows CheckBox24. When checked it is shown and enabled with a red ON
            ' label; when unchecked it is hidden and disabled with a black OFF label. The catch
            ' forces the OFF state.
            Dim s1 As String
            s1 = CheckBox24.Checked
            If s1 = "" Then
                CheckBox24.Checked = False
                TabControl3.Visible = False
            End If
            If CheckBox24.Checked = True Then
                TabControl3.Enabled = True
                CheckBox24.Text = "Email-1_ON"
                CheckBox24.ForeColor = Color.Red
                TabControl3.Visible = True
            Else
                TabControl3.Enabled = False
                CheckBox24.Text = "Email-1_OFF"
                CheckBox24.ForeColor = Color.Black
                TabControl3.Visible = False
            End If
        Catch ex As Exception
            CheckBox24.Checked = False
            TabControl3.Enabled = False
            CheckBox24.Text = "Email-1_OFF"
            CheckBox24.ForeColor = Color.Black
            TabControl3.Visible = False
        End Try

        'email-2
        Try '=== NULL設定 (二重保護 )2014-03-20 ==
            ' Same rule for email-2, except CheckBox11 is also shown or hidden together with
            ' TabControl2.
            Dim s2 As String
            s2 = CheckBox25.Checked
            If s2 = "" Then
                CheckBox25.Checked = False
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If
            If CheckBox25.Checked = True Then
                TabControl2.Enabled = True
                CheckBox25.Text = "Email-2_ON"
                CheckBox25.ForeColor = Color.Red
                TabControl2.Visible = True
                CheckBox11.Visible = True
            Else
                TabControl2.Enabled = False
                CheckBox25.Text = "Email-2_OFF"
                CheckBox25.ForeColor = Color.Black
                TabControl2.Visible = False
                CheckBox11.Visible = False
            End If
        Catch ex As Exception
            CheckBox25.Checked = False
            TabControl2.Enabled = False
            CheckBox25.Text = "Email-2_OFF"
            CheckBox25.ForeColor = Color.Black
            TabControl2.Visible = False
            CheckBox11.Visible = False
        End Try

        '=== 設定チェック  デフォルト設定 add ===
        Try
            ' If none of the three checks is set, CheckBox61 becomes the default choice. An
            ' exception falls back to the same choice.
            If CheckBox60.Checked = False Then
                If CheckBox61.Checked = False Then
                    If CheckBox62.Checked = False Then
                        CheckBox61.Checked = True
                        CheckBox61.ForeColor = Color.Red
                    End If
                End If
            End If
        Catch ex As Exception
            CheckBox61.Checked = True
            CheckBox61.ForeColor = Color.Red
        End Try
        'チェック色 Update 2014-12-30
        If CheckBox60.Checked = True Then
            ' The three blocks run in order, and each later block repaints the other two black. So
            ' when several are checked, only the highest-numbered one is red; for example, with 60
            ' and 62 checked, 62 ends red.
            CheckBox60.ForeColor = Color.Red
            CheckBox61.ForeColor = Color.Black
            CheckBox62.ForeColor = Color.Black
        End If
        If CheckBox61.Checked = True Then
            CheckBox61.ForeColor = Color.Red
            CheckBox60.ForeColor = Color.Black
            CheckBox62.ForeColor = Color.Black
        End If
        If CheckBox62.Checked = True Then
            CheckBox62.ForeColor = Color.Red
            CheckBox60.ForeColor = Color.Black
            CheckBox61.ForeColor = Color.Black
        End If

        Try  '== CAT_Update 2014-05-12 ==
            ' Values inside -1 to 999 are kept; outside that range THW_QSL is written back. If
            ' writing throws because the value lies outside the control's Minimum–Maximum, the
            ' catch sets 10.
            Dim ErrSCT As Integer = Convert.ToInt32(NumericUpDown15.Value)
            If ErrSCT = 0 Then ErrSCT = 0
            If ErrSCT < -1 Then ErrSCT = THW_QSL
            If ErrSCT > 999 Then ErrSCT = THW_QSL
            NumericUpDown15.Value = ErrSCT
        Catch ex As Exception
            NumericUpDown15.Value = 10
        End Try

        'Dividier_Set
        Try
            ' This sets the starting state before the check boxes are read: Button23 enabled and
            ' red; Button28, Button50 and Button51 disabled and grey. Refresh repaints each button
            ' at once, and the catch repeats the same assignments.
            Button23.Enabled = True
            Button23.BackColor = Color.Red
            Button23.Refresh()
            Button28.Enabled = False
            Button28.BackColor = Color.LightGray
            Button28.Refresh()
            Button50.Enabled = False
            Button50.BackColor = Color.LightGray
            Button50.Refresh()
            Button51.Enabled = False
            Button51.BackColor = Color.LightGray
            Button51.Refresh()
        Catch ex As Exception
            Button23.Enabled = True
            Button23.BackColor = Color.Red
            Button23.Refresh()
            Button28.Enabled = False
            Button28.BackColor = Color.LightGray
            Button28.Refresh()
            Button50.Enabled = False
            Button50.BackColor = Color.LightGray
            Button50.Refresh()
            Button51.Enabled = False
            Button51.BackColor = Color.LightGray
            Button51.Refresh()
        End Try
        Try  '== add 2014-03-25 ===
            ' CheckBox46 is tested first, so it wins when both are checked: its branch clears
            ' CheckBox47, whose Else branch then disables Button28. If neither is checked,
            ' Button23 and Button28 both end disabled and grey. The catch falls back to CheckBox46
            ' on.
            If CheckBox46.Checked = True Then
                CheckBox46.ForeColor = Color.Red
                Button23.Enabled = True
                Button23.BackColor = Color.Red
                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black
                Button28.BackColor = Color.LightGray
                Button28.Enabled = False
            Else
                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black
                Button23.BackColor = Color.LightGray
                Button23.Enabled = False
            End If
            If CheckBox47.Checked = True Then
                CheckBox47.ForeColor = Color.Red
                Button28.Enabled = True
                Button28.BackColor = Color.Red
                CheckBox46.Checked = False
                CheckBox46.ForeColor = Color.Black
                Button23.BackColor = Color.LightGray
                Button23.Enabled = False
            Else
                CheckBox47.Checked = False
                CheckBox47.ForeColor = Color.Black
                Button28.BackColor = Color.LightGray
                Button28.Enabled = False
            End If
        Catch ex As Exception
            CheckBox46.Checked = True
            CheckBox46.ForeColor = Color.Red
            Button23.Enabled = True
            Button23.BackColor = Color.Red
            CheckBox47.Checked = False
            CheckBox47.ForeColor = Color.LightGray
            Button28.Enabled = False
            Button28.BackColor = Color.LightGray
        End Try


        '=== Update 2015-04-09 ===
        Try 'ADD 2014-08-25
            ' The six picture boxes follow CheckBox7, and JARL_CALL_SET is called only when it is
            ' checked. Exceptions from either branch are ignored.
            If CheckBox7.Checked = True Then
                CheckBox7.ForeColor = Color.Red
                PictureBox61.Visible = True
                PictureBox62.Visible = True
                PictureBox63.Visible = True
                PictureBox64.Visible = True
                PictureBox65.Visible = True
                PictureBox66.Visible = True

                JARL_CALL_SET()

            Else
                CheckBox7.ForeColor = Color.Black
                PictureBox61.Visible = False
                PictureBox62.Visible = False
                PictureBox63.Visible = False
                PictureBox64.Visible = False
                PictureBox65.Visible = False
                PictureBox66.Visible = False
            End If

        Catch ex As Exception
        End Try

        Try
            ' CheckBox4 and CheckBox10 each show their picture box at the stored Pic33X/Pic33Y or
            ' Pic36X/Pic36Y point, or hide it. The location is changed only when the box is shown.
            If CheckBox4.Checked = True Then      'ADD 2014-04-24
                PictureBox33.Visible = True
                PictureBox33.Location = New Point(Pic33X, Pic33Y)
            Else
                PictureBox33.Visible = False
            End If

            If CheckBox10.Checked = True Then     'ADD 2014-04-24
                PictureBox36.Visible = True
                PictureBox36.Location = New Point(Pic36X, Pic36Y)
            Else
                PictureBox36.Visible = False
            End If
        Catch ex As Exception
        End Try

    End Sub 'LOAD_ini_SET()

End Class
