' Runs on a timer to sanitize and apply the stored screen positions of the form's picture boxes
' and the check boxes and numeric up-downs that travel with them. Each tick works in three
' independent stages: negative coordinates are replaced with THW_TEISEI, coordinates beyond
' PictureBox1's width or height are pulled back inside it, and then each control's Location is set
' from the corrected values. The Pic...X/Pic...Y fields are rewritten in place, so the corrections
' persist into later ticks and into any other code that reads them. The timer is stopped while the
' work runs and restarted at the end with a 5000 ms interval.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields are declared in the same order as the Win32 COPYDATASTRUCT (dwData, cbData, lpData),
    ''' so keep this sequence if the structure is passed to native code.
    ''' </summary>
    Structure COPYDATASTRUCT
        Public dwData As Integer
        Public cbData As Integer
        Public lpData As String
    End Structure


    ''' <summary>
    ''' The stage order matters: a value that was negative becomes THW_TEISEI before the bounds
    ''' check, so if THW_TEISEI itself lies beyond PictureBox1 it is clamped again in the second
    ''' stage before any control is moved.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' Stopping the timer first keeps ticks from piling up while a modal error MessageBox is
        ' open, since a stage's Catch blocks until the user dismisses it.
        Timer5.Enabled = False

        ' Only strictly negative values are replaced; zero is kept. For example, Pic2X = -3
        ' becomes THW_TEISEI, while Pic2X = 0 stays 0.
        Try
            '*******************************
            '全部の値がマイナスだったら、
            '一時的にすべての値をずらして、
            'オフセット用のデータがゼロに
            'なってしまった時の対応として
            '強制設定させる

            If Pic2X < 0 Then Pic2X = THW_TEISEI
            If Pic2Y < 0 Then Pic2Y = THW_TEISEI
            If Pic48X < 0 Then Pic48X = THW_TEISEI
            If Pic48Y < 0 Then Pic48Y = THW_TEISEI
            If Pic3X < 0 Then Pic3X = THW_TEISEI
            If Pic3Y < 0 Then Pic3Y = THW_TEISEI
            If Pic49X < 0 Then Pic49X = THW_TEISEI
            If Pic49Y < 0 Then Pic49Y = THW_TEISEI

            If Pic4X < 0 Then Pic4X = THW_TEISEI
            If Pic4Y < 0 Then Pic4Y = THW_TEISEI

            If Pic5X < 0 Then Pic5X = THW_TEISEI
            If Pic5Y < 0 Then Pic5Y = THW_TEISEI

            If Pic6X < 0 Then Pic6X = THW_TEISEI
            If Pic6Y < 0 Then Pic6Y = THW_TEISEI
            If Pic10X < 0 Then Pic10X = THW_TEISEI
            If Pic10Y < 0 Then Pic10Y = THW_TEISEI
            If Pic12X < 0 Then Pic12X = THW_TEISEI
            If Pic12Y < 0 Then Pic12Y = THW_TEISEI
            If Pic14X < 0 Then Pic14X = THW_TEISEI
            If Pic14Y < 0 Then Pic14Y = THW_TEISEI
            If Pic16X < 0 Then Pic16X = THW_TEISEI
            If Pic16Y < 0 Then Pic16Y = THW_TEISEI
            If Pic18X < 0 Then Pic18X = THW_TEISEI
            If Pic18Y < 0 Then Pic18Y = THW_TEISEI
            If Pic20X < 0 Then Pic20X = THW_TEISEI
            If Pic20Y < 0 Then Pic20Y = THW_TEISEI
            If Pic22X < 0 Then Pic22X = THW_TEISEI
            If Pic22Y < 0 Then Pic22Y = THW_TEISEI
            If Pic24X < 0 Then Pic24X = THW_TEISEI
            If Pic24Y < 0 Then Pic24Y = THW_TEISEI
            If Pic26X < 0 Then Pic26X = THW_TEISEI
            If Pic26Y < 0 Then Pic26Y = THW_TEISEI
            If Pic51X < 0 Then Pic51X = THW_TEISEI
            If Pic51Y < 0 Then Pic51Y = THW_TEISEI
            If Pic28X < 0 Then Pic28X = THW_TEISEI
            If Pic28Y < 0 Then Pic28Y = THW_TEISEI
            If Pic53X < 0 Then Pic53X = THW_TEISEI
            If Pic53Y < 0 Then Pic53Y = THW_TEISEI
            If Pic30X < 0 Then Pic30X = THW_TEISEI
            If Pic30Y < 0 Then Pic30Y = THW_TEISEI
            If Pic32X < 0 Then Pic32X = THW_TEISEI
            If Pic32Y < 0 Then Pic32Y = THW_TEISEI
            If Pic33X < 0 Then Pic33X = THW_TEISEI
            If Pic33Y < 0 Then Pic33Y = THW_TEISEI
            If Pic34X < 0 Then Pic34X = THW_TEISEI
            If Pic34Y < 0 Then Pic34Y = THW_TEISEI
            If Pic36X < 0 Then Pic36X = THW_TEISEI
            If Pic36Y < 0 Then Pic36Y = THW_TEISEI
            If Pic37X < 0 Then Pic37X = THW_TEISEI
            If Pic37Y < 0 Then Pic37Y = THW_TEISEI
            If Pic38X < 0 Then Pic38X = THW_TEISEI
            If Pic38Y < 0 Then Pic38Y = THW_TEISEI
            If Pic40X < 0 Then Pic40X = THW_TEISEI
            If Pic40Y < 0 Then Pic40Y = THW_TEISEI
            If Pic50X < 0 Then Pic50X = THW_TEISEI
            If Pic50Y < 0 Then Pic50Y = THW_TEISEI
            If Pic42X < 0 Then Pic42X = THW_TEISEI
            If Pic42Y < 0 Then Pic42Y = THW_TEISEI
            If Pic52X < 0 Then Pic52X = THW_TEISEI
            If Pic52Y < 0 Then Pic52Y = THW_TEISEI
            If Pic47X < 0 Then Pic47X = THW_TEISEI
            If Pic47Y < 0 Then Pic47Y = THW_TEISEI

        Catch ex As Exception
            ' Each stage has its own Try, so a failure here still lets the clamping and placement
            ' stages run and the timer restart.
            MessageBox.Show(" Error !!   ALL_PicXY_LocationSET()      " & vbNewLine & "Error:" & ex.Message)
        End Try


        '****************************

        Try
            '--------------------
            '*******************************
            '座標位置チェック
            Dim memmock As Integer

            ' The bounds are read from PictureBox1 on every tick, so resizing it changes the
            ' limits on the next pass.
            memmock = PictureBox1.Width
            Dim memmogy As Integer
            memmogy = PictureBox1.Height

            ' The comparison is strict, so a value exactly equal to the width or height is left
            ' alone. If the width is 800 and Pic2X = 900, Pic2X becomes 790.
            If Pic2X > memmock Then Pic2X = memmock - 10
            If Pic2Y > memmogy Then Pic2Y = memmogy - 10
            If Pic48X > memmock Then Pic48X = memmock - 10
            If Pic48Y > memmogy Then Pic48Y = memmogy - 10
            ' Pic3, Pic26, Pic28, Pic40 and Pic42 are pulled back by 5 instead of 10. If the
            ' height is 600 and Pic3Y = 650, Pic3Y becomes 595.
            If Pic3X > memmock Then Pic3X = memmock - 5
            If Pic3Y > memmogy Then Pic3Y = memmogy - 5
            If Pic49X > memmock Then Pic49X = memmock - 10
            If Pic49Y > memmogy Then Pic49Y = memmogy - 10

            If Pic4X > memmock Then Pic4X = memmock - 10
            If Pic4Y > memmogy Then Pic4Y = memmogy - 10

            If Pic5X > memmock Then Pic5X = memmock - 10
            If Pic5Y > memmogy Then Pic5Y = memmogy - 10

            If Pic6X > memmock Then Pic6X = memmock - 10
            If Pic6Y > memmogy Then Pic6Y = memmogy - 10
            If Pic10X > memmock Then Pic10X = memmock - 10
            If Pic10Y > memmogy Then Pic10Y = memmogy - 10
            If Pic12X > memmock Then Pic12X = memmock - 10
            If Pic12Y > memmogy Then Pic12Y = memmogy - 10
            If Pic14X > memmock Then Pic14X = memmock - 10
            If Pic14Y > memmogy Then Pic14Y = memmogy - 10
            If Pic16X > memmock Then Pic16X = memmock - 10
            If Pic16Y > memmogy Then Pic16Y = memmogy - 10
            If Pic20X > memmock Then Pic20X = memmock - 10
            If Pic20Y > memmogy Then Pic20Y = memmogy - 10
            If Pic22X > memmock Then Pic22X = memmock - 10
            If Pic22Y > memmogy Then Pic22Y = memmogy - 10
            If Pic24X > memmock Then Pic24X = memmock - 10
            If Pic24Y > memmogy Then Pic24Y = memmogy - 10
            If Pic26X > memmock Then Pic26X = memmock - 5
            If Pic26Y > memmogy Then Pic26Y = memmogy - 5
            If Pic51X > memmock Then Pic51X = memmock - 10
            If Pic51Y > memmogy Then Pic51Y = memmogy - 10
            If Pic28X > memmock Then Pic28X = memmock - 5
            If Pic28Y > memmogy Then Pic28Y = memmogy - 5
            If Pic53X > memmock Then Pic53X = memmock - 10
            If Pic53Y > memmogy Then Pic53Y = memmogy - 10
            If Pic30X > memmock Then Pic30X = memmock - 10
            If Pic30Y > memmogy Then Pic30Y = memmogy - 10
            If Pic32X > memmock Then Pic32X = memmock - 10
            If Pic32Y > memmogy Then Pic32Y = memmogy - 10
            If Pic33X > memmock Then Pic33X = memmock - 10
            If Pic33Y > memmogy Then Pic33Y = memmogy - 10
            If Pic34X > memmock Then Pic34X = memmock - 10
            If Pic34Y > memmogy Then Pic34Y = memmogy - 10
            If Pic36X > memmock Then Pic36X = memmock - 10
            If Pic36Y > memmogy Then Pic36Y = memmogy - 10
            If Pic37X > memmock Then Pic37X = memmock - 10
            If Pic37Y > memmogy Then Pic37Y = memmogy - 10
            If Pic38X > memmock Then Pic38X = memmock - 10
            If Pic38Y > memmogy Then Pic38Y = memmogy - 10
            If Pic40X > memmock Then Pic40X = memmock - 5
            If Pic40Y > memmogy Then Pic40Y = memmogy - 5
            If Pic50X > memmock Then Pic50X = memmock - 10
            If Pic50Y > memmogy Then Pic50Y = memmogy - 10
            If Pic42X > memmock Then Pic42X = memmock - 5
            If Pic42Y > memmogy Then Pic42Y = memmogy - 5
            If Pic52X > memmock Then Pic52X = memmock - 10
            If Pic52Y > memmogy Then Pic52Y = memmogy - 10
            If Pic47X > memmock Then Pic47X = memmock - 10
            If Pic47Y > memmogy Then Pic47Y = memmogy - 10

        Catch ex As Exception
            MessageBox.Show(" Error !!   ALL_PicXY_LocationSET()_2      " & vbNewLine & "Error:" & ex.Message)
        End Try

        '---------------------------------

        Try
            '*********************************


            PictureBox2.Location = New System.Drawing.Point(Pic48X, Pic48Y)
            ' PictureBox2 and PictureBox48 share the Pic48 position, so Pic2X/Pic2Y are corrected
            ' above but not used for placement here. The same holds for PictureBox3 with Pic49.
            PictureBox48.Location = New System.Drawing.Point(Pic48X, Pic48Y)
            ' Each check box sits THW_ALL pixels to the left of its anchor, and its numeric
            ' up-down sits 30 pixels to the right. With Pic48X = 200, the up-down goes to x = 230
            ' at the same Y.
            P2_CheckBox1.Location = New System.Drawing.Point(Pic48X - THW_ALL, Pic48Y)
            P2_NumericUpDown1.Location = New System.Drawing.Point(Pic48X + 30, Pic48Y)

            PictureBox3.Location = New System.Drawing.Point(Pic49X, Pic49Y)
            PictureBox49.Location = New System.Drawing.Point(Pic49X, Pic49Y)
            P3_CheckBox1.Location = New System.Drawing.Point(Pic49X - THW_ALL, Pic49Y)
            P3_NumericUpDown1.Location = New System.Drawing.Point(Pic49X + 30, Pic49Y)

            PictureBox4.Location = New System.Drawing.Point(Pic4X, Pic4Y)

            PictureBox5.Location = New System.Drawing.Point(Pic5X, Pic5Y)

            ' While CheckBox17 is checked, these seven boxes keep their current Location even
            ' though their coordinates were still corrected above.
            If CheckBox17.Checked = False Then
                PictureBox6.Location = New System.Drawing.Point(Pic6X, Pic6Y)
                PictureBox10.Location = New System.Drawing.Point(Pic10X, Pic10Y)
                PictureBox12.Location = New System.Drawing.Point(Pic12X, Pic12Y)
                PictureBox14.Location = New System.Drawing.Point(Pic14X, Pic14Y)
                PictureBox16.Location = New System.Drawing.Point(Pic16X, Pic16Y)
                PictureBox20.Location = New System.Drawing.Point(Pic20X, Pic20Y)
                PictureBox22.Location = New System.Drawing.Point(Pic22X, Pic22Y)
            End If

            PictureBox24.Location = New System.Drawing.Point(Pic24X, Pic24Y)

            PictureBox51.Location = New System.Drawing.Point(Pic51X, Pic51Y)
            ' PictureBox26 is placed from Pic51, not Pic26, so the clamped Pic26 values do not
            ' move it. The same holds for PictureBox28 with Pic53, PictureBox40 with Pic50, and
            ' PictureBox42 with Pic52.
            PictureBox26.Location = New System.Drawing.Point(Pic51X + THW_ALL, Pic51Y)
            ' PictureBox27 follows PictureBox26's current width with an 8-pixel gap. For example,
            ' if Pic51X = 100, THW_ALL = 20 and PictureBox26 is 40 wide, PictureBox26 lands at 120
            ' and PictureBox27 at 168.
            PictureBox27.Location = New System.Drawing.Point(Pic51X + THW_ALL + PictureBox26.Width + 8, Pic51Y)
            CheckBox2.Location = New System.Drawing.Point(Pic51X - THW_ALL, Pic51Y)

            PictureBox53.Location = New System.Drawing.Point(Pic53X, Pic53Y)
            PictureBox28.Location = New System.Drawing.Point(Pic53X + THW_ALL, Pic53Y)
            PictureBox29.Location = New System.Drawing.Point(Pic53X + THW_ALL + PictureBox28.Width + 8, Pic53Y)
            CheckBox3.Location = New System.Drawing.Point(Pic53X - THW_ALL, Pic53Y)

            '-------位置移動-----------------
            PictureBox33.Location = New System.Drawing.Point(Pic33X, Pic33Y)
            PictureBox36.Location = New System.Drawing.Point(Pic36X, Pic36Y)

            '-------位置移動-----------------
            PictureBox30.Location = New System.Drawing.Point(Pic30X, Pic30Y)
            ' PictureBox31 is chained to the right edge of PictureBox30 with a 3-pixel gap, so
            ' changing PictureBox30's width shifts it. PictureBox35 follows PictureBox34 the same
            ' way.
            PictureBox31.Location = New System.Drawing.Point(Pic30X + PictureBox30.Width + 3, Pic30Y)
            PictureBox32.Location = New System.Drawing.Point(Pic32X, Pic32Y)
            PictureBox34.Location = New System.Drawing.Point(Pic34X, Pic34Y)
            PictureBox35.Location = New System.Drawing.Point(Pic34X + PictureBox34.Width + 3, Pic34Y)
            PictureBox37.Location = New System.Drawing.Point(Pic37X, Pic37Y)
            PictureBox38.Location = New System.Drawing.Point(Pic38X, Pic38Y)
            '-----------------------------

            PictureBox50.Location = New System.Drawing.Point(Pic50X, Pic50Y)
            ' PictureBox50 and PictureBox40 overlap exactly at the Pic50 position, and
            ' PictureBox52 and PictureBox42 overlap at the Pic52 position.
            PictureBox40.Location = New System.Drawing.Point(Pic50X, Pic50Y)
            Obi1_CheckBox1.Location = New System.Drawing.Point(Pic50X - THW_ALL, Pic50Y)
            Obi1_NumericUpDown1.Location = New System.Drawing.Point(Pic50X + 30, Pic50Y)

            PictureBox52.Location = New System.Drawing.Point(Pic52X, Pic52Y)
            PictureBox42.Location = New System.Drawing.Point(Pic52X, Pic52Y)
            Obi2_CheckBox1.Location = New System.Drawing.Point(Pic52X - THW_ALL, Pic52Y)
            Obi2_NumericUpDown1.Location = New System.Drawing.Point(Pic52X + 30, Pic52Y)

            '-------位置移動-----------------
            PictureBox47.Location = New System.Drawing.Point(Pic47X, Pic47Y)


        Catch ex As Exception
            MessageBox.Show(" Error !!   ALL_PicXY_LocationSET() _3     " & vbNewLine & "Error:" & ex.Message)
        End Try

        ' The interval is reset on every tick, so whatever interval the timer starts with applies
        ' only to the first tick; later ticks come 5000 ms after the previous pass finishes.
        Timer5.Interval = 5000

        ' Re-enabling sits outside all three Try blocks, so the timer restarts even when a stage
        ' has thrown and shown its error.
        Timer5.Enabled = True

    End Sub

End Class
