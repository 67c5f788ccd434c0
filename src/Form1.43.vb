' A one-shot Timer4 tick runs this layout pass, and it does anything only while CheckBox17 is
' checked. It compares the ComboBox3 text with the six names "Type_A" to "Type_F". For the
' matching name it stores that text in WakuABC, writes the type's letter to TextBox215 and moves
' PictureBox47 to that type's origin field pair (A47X/A47Y to F47X/F47Y). It then places the ten
' picture boxes PictureBox10 to PictureBox17 and PictureBox20 to PictureBox23 at fixed or
' THW_-field offsets from that origin, sets CheckBox8 and CheckBox9 to opposite states and
' requests a repaint.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' Disabling the timer first makes each enable produce exactly one layout pass. Code
        ' elsewhere must set Timer4.Enabled again before the layout is redone.
        Timer4.Enabled = False

        ' The Catch is empty, so an exception part way through is discarded with no message. Any
        ' boxes already moved stay where they are, and the timer stays off.
        Try

            ' If CheckBox17 is unchecked, the handler moves nothing, changes no checkbox or text,
            ' and calls no Invalidate.
            If CheckBox17.Checked = True Then

                ' The match is an exact string comparison, so any other ComboBox3 text leaves
                ' every control in place. Each of the six blocks tests the text on its own rather
                ' than through ElseIf.
                If ComboBox3.Text = "Type_A" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "A"

                    PictureBox47.Location = New Point(A47X, A47Y)

                    If CheckBox17.Checked = True Then
                        ' Types A, B, E and F check CheckBox8 and clear CheckBox9, while types C
                        ' and D do the reverse, so exactly one of the two ends up checked.
                        CheckBox8.Checked = True
                        CheckBox9.Checked = False
                        ' Type A puts PictureBox10 and PictureBox11 in a top row at y+5. The other
                        ' eight boxes form vertical pairs in columns at THW_Get_QSL, 205, 290 and
                        ' 415, with rows at y+35 and y+65. For example, with A47X = 100,
                        ' PictureBox16 lands at x 305.
                        PictureBox10.Location = New Point(A47X + THW_TEISEI, A47Y + 5)
                        PictureBox11.Location = New Point(A47X + THW_Get_CALL, A47Y + 5)

                        PictureBox12.Location = New Point(A47X + 5, A47Y + 35)
                        PictureBox13.Location = New Point(A47X + 5, A47Y + 65)

                        PictureBox14.Location = New Point(A47X + THW_Get_QSL, A47Y + 35)
                        PictureBox15.Location = New Point(A47X + THW_Get_QSL, A47Y + 65)

                        PictureBox16.Location = New Point(A47X + 205, A47Y + 35)
                        PictureBox17.Location = New Point(A47X + 205, A47Y + 65)

                        PictureBox20.Location = New Point(A47X + 290, A47Y + 35)
                        PictureBox21.Location = New Point(A47X + 290, A47Y + 65)

                        PictureBox22.Location = New Point(A47X + 415, A47Y + 35)
                        PictureBox23.Location = New Point(A47X + 415, A47Y + 65)
                    End If

                End If

                If ComboBox3.Text = "Type_B" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "B"

                    PictureBox47.Location = New Point(B47X, B47Y)

                    If CheckBox17.Checked = True Then
                        CheckBox8.Checked = True
                        CheckBox9.Checked = False
                        ' Type B lifts the top pair above the origin by THW_PTTON instead of
                        ' placing it below. The eight paired boxes sit on row THW_ALL and row
                        ' y+45, and PictureBox11 uses a fixed x of 85.
                        PictureBox10.Location = New Point(B47X + THW_QSL, B47Y - THW_PTTON)
                        PictureBox11.Location = New Point(B47X + 85, B47Y - THW_PTTON)

                        PictureBox12.Location = New Point(B47X + 5, B47Y + THW_ALL)
                        PictureBox13.Location = New Point(B47X + 5, B47Y + 45)

                        PictureBox14.Location = New Point(B47X + THW_Get_QSL, B47Y + THW_ALL)
                        PictureBox15.Location = New Point(B47X + THW_Get_QSL, B47Y + 45)

                        PictureBox16.Location = New Point(B47X + 205, B47Y + THW_ALL)
                        PictureBox17.Location = New Point(B47X + 205, B47Y + 45)

                        PictureBox20.Location = New Point(B47X + 290, B47Y + THW_ALL)
                        PictureBox21.Location = New Point(B47X + 290, B47Y + 45)

                        PictureBox22.Location = New Point(B47X + 415, B47Y + THW_ALL)
                        PictureBox23.Location = New Point(B47X + 415, B47Y + 45)
                    End If

                End If

                If ComboBox3.Text = "Type_C" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "C"

                    PictureBox47.Location = New Point(C47X, C47Y)

                    If CheckBox17.Checked = True Then
                        CheckBox9.Checked = True
                        CheckBox8.Checked = False
                        ' Type C turns the pairs sideways. Each pair sits side by side at x+2 and
                        ' x+85, and the five rows are stacked at y+45, y+75, y+THW_Get_MY, y+135
                        ' and y+165. For example, with C47Y = 50, PictureBox20 and PictureBox21
                        ' land at y 185.
                        PictureBox10.Location = New Point(C47X + THW_TEISEI, C47Y + THW_QSL)
                        PictureBox11.Location = New Point(C47X + THW_Get_CALL, C47Y + THW_QSL)

                        PictureBox12.Location = New Point(C47X + 2, C47Y + 45)
                        PictureBox13.Location = New Point(C47X + 85, C47Y + 45)

                        PictureBox14.Location = New Point(C47X + 2, C47Y + 75)
                        PictureBox15.Location = New Point(C47X + 85, C47Y + 75)

                        PictureBox16.Location = New Point(C47X + 2, C47Y + THW_Get_MY)
                        PictureBox17.Location = New Point(C47X + 85, C47Y + THW_Get_MY)

                        PictureBox20.Location = New Point(C47X + 2, C47Y + 135)
                        PictureBox21.Location = New Point(C47X + 85, C47Y + 135)

                        PictureBox22.Location = New Point(C47X + 2, C47Y + 165)
                        PictureBox23.Location = New Point(C47X + 85, C47Y + 165)
                    End If
                End If

                If ComboBox3.Text = "Type_D" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "D"

                    PictureBox47.Location = New Point(D47X, D47Y)

                    If CheckBox17.Checked = True Then
                        CheckBox9.Checked = True
                        CheckBox8.Checked = False
                        ' Type D uses exactly the same offsets as type C, so the two layouts
                        ' differ only by their origin, D47X/D47Y versus C47X/C47Y.
                        PictureBox10.Location = New Point(D47X + THW_TEISEI, D47Y + THW_QSL)
                        PictureBox11.Location = New Point(D47X + THW_Get_CALL, D47Y + THW_QSL)

                        PictureBox12.Location = New Point(D47X + 2, D47Y + 45)
                        PictureBox13.Location = New Point(D47X + 85, D47Y + 45)

                        PictureBox14.Location = New Point(D47X + 2, D47Y + 75)
                        PictureBox15.Location = New Point(D47X + 85, D47Y + 75)

                        PictureBox16.Location = New Point(D47X + 2, D47Y + THW_Get_MY)
                        PictureBox17.Location = New Point(D47X + 85, D47Y + THW_Get_MY)

                        PictureBox20.Location = New Point(D47X + 2, D47Y + 135)
                        PictureBox21.Location = New Point(D47X + 85, D47Y + 135)

                        PictureBox22.Location = New Point(D47X + 2, D47Y + 165)
                        PictureBox23.Location = New Point(D47X + 85, D47Y + 165)
                    End If
                End If

                If ComboBox3.Text = "Type_E" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "E"

                    PictureBox47.Location = New Point(E47X, E47Y)
                    ' Only types E and F copy their origin into Pic47X and Pic47Y. Choosing A to D
                    ' leaves those fields holding whatever value they had before.
                    Pic47X = E47X
                    Pic47Y = E47Y

                    If CheckBox17.Checked = True Then
                        CheckBox8.Checked = True
                        CheckBox9.Checked = False
                        PictureBox10.Location = New Point(E47X + THW_TEISEI, E47Y + THW_QSL)
                        PictureBox11.Location = New Point(E47X + THW_Get_CALL, E47Y + THW_QSL)

                        ' Type E places the pairs in columns at THW_ALL, THW_GetTEISEI, 220, 310
                        ' and 420, with rows at y+48 and y+68.
                        PictureBox12.Location = New Point(E47X + THW_ALL, E47Y + 48)
                        PictureBox13.Location = New Point(E47X + THW_ALL, E47Y + 68)

                        PictureBox14.Location = New Point(E47X + THW_GetTEISEI, E47Y + 48)
                        PictureBox15.Location = New Point(E47X + THW_GetTEISEI, E47Y + 68)

                        PictureBox16.Location = New Point(E47X + 220, E47Y + 48)
                        PictureBox17.Location = New Point(E47X + 220, E47Y + 68)

                        PictureBox20.Location = New Point(E47X + 310, E47Y + 48)
                        PictureBox21.Location = New Point(E47X + 310, E47Y + 68)

                        PictureBox22.Location = New Point(E47X + 420, E47Y + 48)
                        PictureBox23.Location = New Point(E47X + 420, E47Y + 68)
                    End If
                End If

                If ComboBox3.Text = "Type_F" Then
                    WakuABC = ComboBox3.Text
                    TextBox215.Text = "F"

                    PictureBox47.Location = New Point(F47X, F47Y)
                    Pic47X = F47X
                    Pic47Y = F47Y

                    If CheckBox17.Checked = True Then
                        CheckBox8.Checked = True
                        CheckBox9.Checked = False
                        ' Type F lifts the top pair above the origin by THW_PTTONOFF. The paired
                        ' rows use THW_SAVE for the first row and a fixed y+48 for the second, in
                        ' columns at THW_QSL, THW_Get_QSL, 200, 275 and 390.
                        PictureBox10.Location = New Point(F47X + THW_QSL, F47Y - THW_PTTONOFF)
                        PictureBox11.Location = New Point(F47X + THW_Get_CALL, F47Y - THW_PTTONOFF)

                        PictureBox12.Location = New Point(F47X + THW_QSL, F47Y + THW_SAVE)
                        PictureBox13.Location = New Point(F47X + THW_QSL, F47Y + 48)

                        PictureBox14.Location = New Point(F47X + THW_Get_QSL, F47Y + THW_SAVE)
                        PictureBox15.Location = New Point(F47X + THW_Get_QSL, F47Y + 48)

                        PictureBox16.Location = New Point(F47X + 200, F47Y + THW_SAVE)
                        PictureBox17.Location = New Point(F47X + 200, F47Y + 48)

                        PictureBox20.Location = New Point(F47X + 275, F47Y + THW_SAVE)
                        PictureBox21.Location = New Point(F47X + 275, F47Y + 48)

                        PictureBox22.Location = New Point(F47X + 390, F47Y + THW_SAVE)
                        PictureBox23.Location = New Point(F47X + 390, F47Y + 48)
                    End If
                End If

                ' Invalidate only queues a repaint of PictureBox47 and PictureBox1 so they redraw
                ' after the moves. It runs whenever CheckBox17 is checked, even if no type name
                ' matched.
                PictureBox47.Invalidate()
                PictureBox1.Invalidate()


            End If
        Catch ex As Exception

        End Try

        Try

        Catch ex As Exception

        End Try

    End Sub

End Class
