Imports TKMP
Imports System
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "QSLp保存"
    ''' <summary>
    ''' Writes the whole layout to the file at QSLpSaveAD, replacing what was there. Each block is a
    ''' "[Name]" header, "Key=Value" lines and a closing "[EOF]" line, written in this fixed order.
    ''' Headers and keys are the file format, so a renamed one no longer matches files saved
    ''' earlier. Errors while opening reach the caller; errors while writing only show a message.
    ''' </summary>
    Private Sub QSLp_SAVE_ini()

        ' Both boxes are cleared before the file is opened, so they stay empty even when opening
        ' fails. TextBox3 is also read for QTH_QRA_5 at the end, after this clear.
        TextBox3.Text = ""
        TextBox49.Text = ""

        ' The shared path field is set before the file is opened, so it names the new file even if
        ' opening or writing then fails.
        MyPath_QSLp_ini = QSLpSaveAD
        ' Created outside the Try, so an invalid path, a missing folder or a file opened elsewhere
        ' throws straight to the caller with no message box. The path constructor truncates an
        ' existing file and writes UTF-8, so from this point the earlier contents are gone.
        Dim QSLpSave As New System.IO.StreamWriter(MyPath_QSLp_ini)

        ' Only the writes are inside this Try. An exception from any WriteLine, such as a full
        ' disk, jumps to the Catch, so every block after the failing line is left out of the file.
        ' An exception raised by Close inside the Catch is not caught by this Try and reaches the
        ' caller.
        Try
            'QSLp Version
            QSLpSave.WriteLine("[VersionQSLp]")
            ' Label67 is both the source and the target of this value. QSLp_LOAD_ini copies
            ' VersionQSLp straight back into Label67.Text, so a load followed by a save writes the
            ' version text that was loaded, not anything computed here.
            QSLpSave.WriteLine("VersionQSLp=" & Label67.Text)
            ' "[EOF]" closes each block, not the file; every block below ends with one.
            QSLpSave.WriteLine("[EOF]")
            'Pic
            QSLpSave.WriteLine("[Picture_XY]")
            ' Locations are in pixels, relative to each box's parent, as Control.Location gives
            ' them.
            QSLpSave.WriteLine("Pic10X=" & PictureBox10.Location.X)
            QSLpSave.WriteLine("Pic10Y=" & PictureBox10.Location.Y)
            ' Each X and Y is a plain integer, since Location is a Point. A negative position is
            ' written as is, for example "Pic12X=-5", and the loader only stores it, with no check
            ' against the form's bounds.
            QSLpSave.WriteLine("Pic12X=" & PictureBox12.Location.X)
            QSLpSave.WriteLine("Pic12Y=" & PictureBox12.Location.Y)
            QSLpSave.WriteLine("Pic14X=" & PictureBox14.Location.X)
            QSLpSave.WriteLine("Pic14Y=" & PictureBox14.Location.Y)
            QSLpSave.WriteLine("Pic16X=" & PictureBox16.Location.X)
            QSLpSave.WriteLine("Pic16Y=" & PictureBox16.Location.Y)
            QSLpSave.WriteLine("Pic20X=" & PictureBox20.Location.X)
            QSLpSave.WriteLine("Pic20Y=" & PictureBox20.Location.Y)
            QSLpSave.WriteLine("Pic22X=" & PictureBox22.Location.X)
            QSLpSave.WriteLine("Pic22Y=" & PictureBox22.Location.Y)


            ' The blank lines split the list but not the block: Pic30 to Pic37 still belong to
            ' [Picture_XY], since no header or "[EOF]" is written in between. The loader ignores
            ' headers and matches each line by its key alone, so every key here must stay unique
            ' across the whole file, whichever block it sits in.
            QSLpSave.WriteLine("Pic30X=" & PictureBox30.Location.X)
            QSLpSave.WriteLine("Pic30Y=" & PictureBox30.Location.Y)
            QSLpSave.WriteLine("Pic32X=" & PictureBox32.Location.X)
            QSLpSave.WriteLine("Pic32Y=" & PictureBox32.Location.Y)
            QSLpSave.WriteLine("Pic34X=" & PictureBox34.Location.X)
            QSLpSave.WriteLine("Pic34Y=" & PictureBox34.Location.Y)
            QSLpSave.WriteLine("Pic37X=" & PictureBox37.Location.X)
            QSLpSave.WriteLine("Pic37Y=" & PictureBox37.Location.Y)
            QSLpSave.WriteLine("[EOF]")

            'Pic2
            QSLpSave.WriteLine("[Picture2]")
            ' Block names do not follow the box numbers. [Picture2] holds the location of
            ' PictureBox48 with the size of PictureBox2. The same pairing holds for [Picture3]
            ' with PictureBox49, [Picture40] with PictureBox50 and [Picture42] with PictureBox52.
            QSLpSave.WriteLine("Pic48X=" & PictureBox48.Location.X)
            QSLpSave.WriteLine("Pic48Y=" & PictureBox48.Location.Y)
            ' Width and Height are the box's current pixel size, saved alongside another box's
            ' location.
            QSLpSave.WriteLine("Pic2SizeW=" & PictureBox2.Width)
            QSLpSave.WriteLine("Pic2SizeH=" & PictureBox2.Height)
            QSLpSave.WriteLine("[EOF]")

            'Pic3
            QSLpSave.WriteLine("[Picture3]")
            QSLpSave.WriteLine("Pic49X=" & PictureBox49.Location.X)
            QSLpSave.WriteLine("Pic49Y=" & PictureBox49.Location.Y)
            QSLpSave.WriteLine("Pic3SizeW=" & PictureBox3.Width)
            QSLpSave.WriteLine("Pic3SizeH=" & PictureBox3.Height)
            QSLpSave.WriteLine("[EOF]")

            'Pic40
            QSLpSave.WriteLine("[Picture40]")
            QSLpSave.WriteLine("Pic50X=" & PictureBox50.Location.X)
            QSLpSave.WriteLine("Pic50Y=" & PictureBox50.Location.Y)
            ' [Picture40] mixes three kinds of value: the location of PictureBox50, the size of
            ' PictureBox40 and the Obi1 number below. On load the size goes straight into
            ' PictureBox40, the location only into the Pic50X and Pic50Y members, and the number
            ' into Obi1_NumericUpDown1.
            QSLpSave.WriteLine("Pic40W=" & PictureBox40.Width)
            QSLpSave.WriteLine("Pic40H=" & PictureBox40.Height)

            ' NumericUpDown values are Decimal and are turned into text with the current culture.
            ' A value with decimal places may therefore be written with a comma as separator in
            ' some locales.
            QSLpSave.WriteLine("S_Bar1=" & Obi1_NumericUpDown1.Value)
            QSLpSave.WriteLine("[EOF]")


            'Pic42
            QSLpSave.WriteLine("[Picture42]")
            QSLpSave.WriteLine("Pic52X=" & PictureBox52.Location.X)
            QSLpSave.WriteLine("Pic52Y=" & PictureBox52.Location.Y)
            QSLpSave.WriteLine("Pic42W=" & PictureBox42.Width)
            QSLpSave.WriteLine("Pic42H=" & PictureBox42.Height)

            ' S_Bar2 comes back through CInt like S_Bar1, so only a whole number within the
            ' control's range survives the round trip.
            QSLpSave.WriteLine("S_Bar2=" & Obi2_NumericUpDown1.Value)

            ' S_Bar1 and S_Bar2 are the only number entries stored inside picture blocks. The
            ' loader does not care which block they sit in, only that each key appears once.
            QSLpSave.WriteLine("[EOF]")

            'Text
            QSLpSave.WriteLine("[ALL_Text]")


            ' Checked is written as "True" or "False" by the & conversion.
            QSLpSave.WriteLine("ALL_CH2=" & ALL_CheckBox2.Checked)
            ' The A, B, F and FZ numbers of each text block are Decimal here but are parsed back
            ' with CInt, so a fraction is rounded on load. A value outside the control's Minimum
            ' and Maximum makes the Value setter throw, which ends the load at that line.
            QSLpSave.WriteLine("ALL_A=" & ALL_NumericUpDown1.Value)
            QSLpSave.WriteLine("ALL_B=" & ALL_NumericUpDown2.Value)
            QSLpSave.WriteLine("ALL_F=" & ALL_NumericUpDown3.Value)
            QSLpSave.WriteLine("ALL_FZ=" & ALL_NumericUpDown4.Value)
            ' Text values are written unescaped, so a line break, "=" or "[EOF]" typed into one of
            ' these boxes lands in the file as is.
            QSLpSave.WriteLine("ALL_Name=" & ALL_TextBox1.Text)
            QSLpSave.WriteLine("ALL_Size=" & ALL_TextBox2.Text)
            QSLpSave.WriteLine("ALL_Color=" & ALL_TextBox3.Text)
            QSLpSave.WriteLine("ALL_Bold=" & ALL_TextBox4.Text)
            QSLpSave.WriteLine("ALL_Italic=" & ALL_TextBox5.Text)
            QSLpSave.WriteLine("ALL_Underline=" & ALL_TextBox6.Text)
            QSLpSave.WriteLine("ALL_Style=" & ALL_TextBox7.Text)
            QSLpSave.WriteLine("ALL_BackColor=" & ALL_TextBox8.Text)
            QSLpSave.WriteLine("ALL_FutiColor=" & ALL_TextBox9.Text)
            QSLpSave.WriteLine("ALL_Yobi=" & ALL_TextBox10.Text)

            ' The check-box entries come back through CBool, which maps the "True" and "False"
            ' text written here to the same state. A value edited by hand to other non-numeric
            ' text throws and stops the load at that line.
            QSLpSave.WriteLine("QSL_No=" & Qsl_CheckBox1.Checked)

            QSLpSave.WriteLine("JCC_JCG=" & Jcc_CheckBox1.Checked)


            ' ToString gives the same "True" or "False" as the implicit conversion used for the
            ' other check boxes.
            QSLpSave.WriteLine("GL=" & GL_CheckBox1.Checked.ToString)

            QSLpSave.WriteLine("[EOF]")

            'Picture4 0
            QSLpSave.WriteLine("[Picture4]")
            QSLpSave.WriteLine("Conf_CH1=" & Conf_CheckBox1.Checked)
            QSLpSave.WriteLine("Conf_CH2=" & Conf_CheckBox2.Checked)
            ' Each block's single-line text is saved from a box outside the block's own naming:
            ' Conf_T from TextBox1, ToUrCall_T from TextBox20, Rem_T1 and Rem_T2 from TextBox118
            ' and TextBox15, RigAnt_T from TextBox114 and QthQra_T from TextBox116. The loader
            ' writes each key back into the same box, so the key, not the box name, ties the two
            ' sides together.
            QSLpSave.WriteLine("Conf_T=" & TextBox1.Text)
            QSLpSave.WriteLine("Conf_A=" & Conf_NumericUpDown1.Value)
            QSLpSave.WriteLine("Conf_B=" & Conf_NumericUpDown2.Value)
            QSLpSave.WriteLine("Conf_F=" & Conf_NumericUpDown3.Value)
            QSLpSave.WriteLine("Conf_FZ=" & Conf_NumericUpDown4.Value)
            ' PictureBox4's location is written in the middle of the block. On load it is kept in
            ' the Pic4X and Pic4Y members rather than applied to the box. The same holds for Pic5,
            ' Pic6, Pic24, Pic51, Pic53 and Pic38 below.
            QSLpSave.WriteLine("Pic4X=" & PictureBox4.Location.X)
            QSLpSave.WriteLine("Pic4Y=" & PictureBox4.Location.Y)
            QSLpSave.WriteLine("Conf_Name=" & Conf_TextBox1.Text)
            QSLpSave.WriteLine("Conf_Size=" & Conf_TextBox2.Text)
            QSLpSave.WriteLine("Conf_Color=" & Conf_TextBox3.Text)
            QSLpSave.WriteLine("Conf_Bold=" & Conf_TextBox4.Text)
            QSLpSave.WriteLine("Conf_Italic=" & Conf_TextBox5.Text)
            QSLpSave.WriteLine("Conf_Underline=" & Conf_TextBox6.Text)
            QSLpSave.WriteLine("Conf_Style=" & Conf_TextBox7.Text)
            QSLpSave.WriteLine("Conf_BackColor=" & Conf_TextBox8.Text)
            QSLpSave.WriteLine("Conf_FutiColor=" & Conf_TextBox9.Text)
            QSLpSave.WriteLine("Conf_Yobi=" & Conf_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")


            'My_Callsign 1
            QSLpSave.WriteLine("[Picture5]")
            ' This block has MyCall_CH2 and MyCall_CH3 but no CH1, and the loader has cases for
            ' exactly these two. The keys therefore match on both sides even though the numbering
            ' skips.
            QSLpSave.WriteLine("MyCall_CH2=" & My_CheckBox2.Checked)
            QSLpSave.WriteLine("MyCall_CH3=" & My_CheckBox3.Checked)
            QSLpSave.WriteLine("MyCall_T1=" & MyT_TextBox1.Text)
            QSLpSave.WriteLine("MyCall_T2=" & MyT_TextBox2.Text)
            QSLpSave.WriteLine("MyCall_A=" & My_NumericUpDown1.Value)
            QSLpSave.WriteLine("MyCall_B=" & My_NumericUpDown2.Value)
            QSLpSave.WriteLine("MyCall_F=" & My_NumericUpDown3.Value)
            QSLpSave.WriteLine("MyCall_FZ=" & My_NumericUpDown4.Value)
            QSLpSave.WriteLine("Pic5X=" & PictureBox5.Location.X)
            QSLpSave.WriteLine("Pic5Y=" & PictureBox5.Location.Y)
            QSLpSave.WriteLine("MyCall_Name=" & My_TextBox1.Text)
            QSLpSave.WriteLine("MyCall_Size=" & My_TextBox2.Text)
            QSLpSave.WriteLine("MyCall_Color=" & My_TextBox3.Text)
            QSLpSave.WriteLine("MyCall_Bold=" & My_TextBox4.Text)
            QSLpSave.WriteLine("MyCall_Italic=" & My_TextBox5.Text)
            QSLpSave.WriteLine("MyCall_Underline=" & My_TextBox6.Text)
            QSLpSave.WriteLine("MyCall_Style=" & My_TextBox7.Text)
            QSLpSave.WriteLine("MyCall_BackColor=" & My_TextBox8.Text)
            QSLpSave.WriteLine("MyCall_FutiColor=" & My_TextBox9.Text)
            QSLpSave.WriteLine("MyCall_Yobi=" & My_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")


            'To_Your_Callsign
            QSLpSave.WriteLine("[Picture6]")
            ' ToUrCall is the one text block that saves three check boxes; each of CH1 to CH3 has
            ' its own case in the loader.
            QSLpSave.WriteLine("ToUrCall_CH1=" & Ur_CheckBox1.Checked)
            QSLpSave.WriteLine("ToUrCall_CH2=" & Ur_CheckBox2.Checked)
            QSLpSave.WriteLine("ToUrCall_CH3=" & Ur_CheckBox3.Checked)
            QSLpSave.WriteLine("ToUrCall_T=" & TextBox20.Text)
            QSLpSave.WriteLine("ToUrCall_A=" & Ur_NumericUpDown1.Value)
            QSLpSave.WriteLine("ToUrCall_B=" & Ur_NumericUpDown2.Value)
            QSLpSave.WriteLine("ToUrCall_F=" & Ur_NumericUpDown3.Value)
            QSLpSave.WriteLine("ToUrCall_FZ=" & Ur_NumericUpDown4.Value)
            QSLpSave.WriteLine("Pic6X=" & PictureBox6.Location.X)
            QSLpSave.WriteLine("Pic6Y=" & PictureBox6.Location.Y)
            QSLpSave.WriteLine("ToUrCall_Name=" & Ur_TextBox1.Text)
            QSLpSave.WriteLine("ToUrCall_Size=" & Ur_TextBox2.Text)
            QSLpSave.WriteLine("ToUrCall_Color=" & Ur_TextBox3.Text)
            QSLpSave.WriteLine("ToUrCall_Bold=" & Ur_TextBox4.Text)
            QSLpSave.WriteLine("ToUrCall_Italic=" & Ur_TextBox5.Text)
            QSLpSave.WriteLine("ToUrCall_Underline=" & Ur_TextBox6.Text)
            QSLpSave.WriteLine("ToUrCall_Style=" & Ur_TextBox7.Text)
            QSLpSave.WriteLine("ToUrCall_BackColor=" & Ur_TextBox8.Text)
            QSLpSave.WriteLine("ToUrCall_FutiColor=" & Ur_TextBox9.Text)
            QSLpSave.WriteLine("ToUrCall_Yobi=" & Ur_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")

            'Rem
            QSLpSave.WriteLine("[Picture24_25]")
            QSLpSave.WriteLine("Rem_CH1=" & Rem_CheckBox1.Checked)
            QSLpSave.WriteLine("Rem_CH2=" & Rem_CheckBox2.Checked)
            QSLpSave.WriteLine("Rem_T1=" & TextBox118.Text)
            QSLpSave.WriteLine("Rem_T2=" & TextBox15.Text)
            QSLpSave.WriteLine("Rem_A=" & Rem_NumericUpDown1.Value)
            QSLpSave.WriteLine("Rem_B=" & Rem_NumericUpDown2.Value)
            QSLpSave.WriteLine("Rem_F=" & Rem_NumericUpDown3.Value)
            QSLpSave.WriteLine("Rem_FZ=" & Rem_NumericUpDown4.Value)
            QSLpSave.WriteLine("Pic24X=" & PictureBox24.Location.X)
            QSLpSave.WriteLine("Pic24Y=" & PictureBox24.Location.Y)
            QSLpSave.WriteLine("Rem_Name=" & Rem_TextBox1.Text)
            QSLpSave.WriteLine("Rem_Size=" & Rem_TextBox2.Text)
            QSLpSave.WriteLine("Rem_Color=" & Rem_TextBox3.Text)
            QSLpSave.WriteLine("Rem_Bold=" & Rem_TextBox4.Text)
            QSLpSave.WriteLine("Rem_Italic=" & Rem_TextBox5.Text)
            QSLpSave.WriteLine("Rem_Underline=" & Rem_TextBox6.Text)
            QSLpSave.WriteLine("Rem_Style=" & Rem_TextBox7.Text)
            QSLpSave.WriteLine("Rem_BackColor=" & Rem_TextBox8.Text)
            QSLpSave.WriteLine("Rem_FutiColor=" & Rem_TextBox9.Text)
            QSLpSave.WriteLine("Rem_Yobi=" & Rem_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")

            'Rig Ant
            QSLpSave.WriteLine("[Picture26_27]")
            QSLpSave.WriteLine("RigAnt_CH1=" & Rig_CheckBox1.Checked)
            QSLpSave.WriteLine("RigAnt_CH2=" & Rig_CheckBox2.Checked)
            QSLpSave.WriteLine("RigAnt_T=" & TextBox114.Text)
            QSLpSave.WriteLine("RigAnt_A=" & Rig_NumericUpDown1.Value)
            QSLpSave.WriteLine("RigAnt_B=" & Rig_NumericUpDown2.Value)
            QSLpSave.WriteLine("RigAnt_F=" & Rig_NumericUpDown3.Value)
            QSLpSave.WriteLine("RigAnt_FZ=" & Rig_NumericUpDown4.Value)
            ' [Picture26_27] stores the location of PictureBox51, and [Picture28_29] below stores
            ' PictureBox53. The header numbers do not name the saved box.
            QSLpSave.WriteLine("Pic51X=" & PictureBox51.Location.X)
            QSLpSave.WriteLine("Pic51Y=" & PictureBox51.Location.Y)
            QSLpSave.WriteLine("RigAnt_Name=" & Rig_TextBox1.Text)
            QSLpSave.WriteLine("RigAnt_Size=" & Rig_TextBox2.Text)
            QSLpSave.WriteLine("RigAnt_Color=" & Rig_TextBox3.Text)
            QSLpSave.WriteLine("RigAnt_Bold=" & Rig_TextBox4.Text)
            QSLpSave.WriteLine("RigAnt_Italic=" & Rig_TextBox5.Text)
            QSLpSave.WriteLine("RigAnt_Underline=" & Rig_TextBox6.Text)
            QSLpSave.WriteLine("RigAnt_Style=" & Rig_TextBox7.Text)
            QSLpSave.WriteLine("RigAnt_BackColor=" & Rig_TextBox8.Text)
            QSLpSave.WriteLine("RigAnt_FutiColor=" & Rig_TextBox9.Text)
            QSLpSave.WriteLine("RigAnt_Yobi=" & Rig_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")

            'Qth Qra
            QSLpSave.WriteLine("[Picture28_29]")
            QSLpSave.WriteLine("QthQra_CH1=" & Qth_CheckBox1.Checked)
            QSLpSave.WriteLine("QthQra_CH2=" & Qth_CheckBox2.Checked)
            QSLpSave.WriteLine("QthQra_T=" & TextBox116.Text)
            QSLpSave.WriteLine("QthQra_A=" & Qth_NumericUpDown1.Value)
            QSLpSave.WriteLine("QthQra_B=" & Qth_NumericUpDown2.Value)
            QSLpSave.WriteLine("QthQra_F=" & Qth_NumericUpDown3.Value)
            QSLpSave.WriteLine("QthQra_FZ=" & Qth_NumericUpDown4.Value)
            QSLpSave.WriteLine("Pic53X=" & PictureBox53.Location.X)
            QSLpSave.WriteLine("Pic53Y=" & PictureBox53.Location.Y)
            QSLpSave.WriteLine("QthQra_Name=" & Qth_TextBox1.Text)
            QSLpSave.WriteLine("QthQra_Size=" & Qth_TextBox2.Text)
            QSLpSave.WriteLine("QthQra_Color=" & Qth_TextBox3.Text)
            QSLpSave.WriteLine("QthQra_Bold=" & Qth_TextBox4.Text)
            QSLpSave.WriteLine("QthQra_Italic=" & Qth_TextBox5.Text)
            QSLpSave.WriteLine("QthQra_Underline=" & Qth_TextBox6.Text)
            QSLpSave.WriteLine("QthQra_Style=" & Qth_TextBox7.Text)
            QSLpSave.WriteLine("QthQra_BackColor=" & Qth_TextBox8.Text)
            QSLpSave.WriteLine("QthQra_FutiColor=" & Qth_TextBox9.Text)
            QSLpSave.WriteLine("QthQra_Yobi=" & Qth_TextBox10.Text)
            QSLpSave.WriteLine("[EOF]")

            'Free Text1
            QSLpSave.WriteLine("[Picture38]")
            ' The F1 block has no single-line _T entry, unlike the Conf, MyCall, ToUrCall, Rem,
            ' RigAnt and QthQra blocks. Otherwise its keys follow the same pattern: check states,
            ' four numbers, a location and ten text values.
            QSLpSave.WriteLine("F1_CH1=" & F1_CheckBox1.Checked)
            QSLpSave.WriteLine("F1_CH2=" & F1_CheckBox2.Checked)
            QSLpSave.WriteLine("F1_A=" & F1_NumericUpDown1.Value)
            QSLpSave.WriteLine("F1_B=" & F1_NumericUpDown2.Value)
            QSLpSave.WriteLine("F1_F=" & F1_NumericUpDown3.Value)
            QSLpSave.WriteLine("F1_FZ=" & F1_NumericUpDown4.Value)
            QSLpSave.WriteLine("Pic38X=" & PictureBox38.Location.X)
            QSLpSave.WriteLine("Pic38Y=" & PictureBox38.Location.Y)
            QSLpSave.WriteLine("F1_Name=" & F1_TextBox1.Text)
            QSLpSave.WriteLine("F1_Size=" & F1_TextBox2.Text)
            QSLpSave.WriteLine("F1_Color=" & F1_TextBox3.Text)
            QSLpSave.WriteLine("F1_Bold=" & F1_TextBox4.Text)
            QSLpSave.WriteLine("F1_Italic=" & F1_TextBox5.Text)
            QSLpSave.WriteLine("F1_Underline=" & F1_TextBox6.Text)
            QSLpSave.WriteLine("F1_Style=" & F1_TextBox7.Text)
            QSLpSave.WriteLine("F1_BackColor=" & F1_TextBox8.Text)
            QSLpSave.WriteLine("F1_FutiColor=" & F1_TextBox9.Text)
            QSLpSave.WriteLine("F1_Yobi=" & F1_TextBox10.Text)


            QSLpSave.WriteLine("[EOF]")

            'QsoWaku
            QSLpSave.WriteLine("[QsoWaku]")
            ' Saves the combo's displayed text, not its SelectedIndex, so the value may be empty.
            QSLpSave.WriteLine("WakuABC=" & ComboBox3.Text)
            ' PictureBox47's location is read back into the Pic47X and Pic47Y members. The WakuABC
            ' text above goes into the WakuABC member on load, not back into ComboBox3.
            QSLpSave.WriteLine("Pic47X=" & PictureBox47.Location.X)
            QSLpSave.WriteLine("Pic47Y=" & PictureBox47.Location.Y)
            ' These come from form fields rather than controls, four values for each letter A to F
            ' in X, Y, F, C order, so they are saved as last assigned elsewhere.
            QSLpSave.WriteLine("A47X=" & A47X)
            QSLpSave.WriteLine("A47Y=" & A47Y)
            QSLpSave.WriteLine("A47F=" & A47F)
            QSLpSave.WriteLine("A47C=" & A47C)
            QSLpSave.WriteLine("B47X=" & B47X)
            QSLpSave.WriteLine("B47Y=" & B47Y)
            QSLpSave.WriteLine("B47F=" & B47F)
            QSLpSave.WriteLine("B47C=" & B47C)
            QSLpSave.WriteLine("C47X=" & C47X)
            QSLpSave.WriteLine("C47Y=" & C47Y)
            QSLpSave.WriteLine("C47F=" & C47F)
            QSLpSave.WriteLine("C47C=" & C47C)
            QSLpSave.WriteLine("D47X=" & D47X)
            QSLpSave.WriteLine("D47Y=" & D47Y)
            QSLpSave.WriteLine("D47F=" & D47F)
            QSLpSave.WriteLine("D47C=" & D47C)
            QSLpSave.WriteLine("E47X=" & E47X)
            QSLpSave.WriteLine("E47Y=" & E47Y)
            QSLpSave.WriteLine("E47F=" & E47F)
            QSLpSave.WriteLine("E47C=" & E47C)
            QSLpSave.WriteLine("F47X=" & F47X)
            QSLpSave.WriteLine("F47Y=" & F47Y)
            QSLpSave.WriteLine("F47F=" & F47F)
            QSLpSave.WriteLine("F47C=" & F47C)
            QSLpSave.WriteLine("[EOF]")


            'QSO_Data
            QSLpSave.WriteLine("[QSO_Data]")
            ' These texts are written without the "#" ending used by the multi-line entries. If
            ' one holds a line break, its second line usually reaches the loader's Case Else and
            ' is added to the Bmoji buffer. That buffer is thrown away when RIG_ANT_1 replaces it,
            ' so only the first line comes back.
            QSLpSave.WriteLine("ToRadio=" & TextBox100.Text)
            QSLpSave.WriteLine("DATE=" & TextBox102.Text)
            QSLpSave.WriteLine("TIME=" & TextBox104.Text)
            QSLpSave.WriteLine("UrRST=" & TextBox106.Text)
            QSLpSave.WriteLine("BAND=" & TextBox110.Text)
            QSLpSave.WriteLine("2xMODE=" & TextBox112.Text)

            QSLpSave.WriteLine("[EOF]")

            'QSO_DataX
            QSLpSave.WriteLine("[QSO_DataX]")
            ' SelectedIndex is -1 when the tab control has no tabs, so a reader has to accept -1
            ' as well as 0 and up.
            QSLpSave.WriteLine("RIG_ANT_P=" & TabControl4.SelectedIndex)
            QSLpSave.WriteLine("QTH_QRA_P=" & TabControl5.SelectedIndex)
            ' IdouP is kept in [QSO_DataX] although it comes from My_CheckBox4 of the MyCall
            ' group; the loader restores it to that same box.
            QSLpSave.WriteLine("IdouP=" & My_CheckBox4.Checked)
            QSLpSave.WriteLine("[EOF]")

            'QSLp_Tate_Yoko
            QSLpSave.WriteLine("[QSLp_Tate_Yoko]")
            ' Both check states are saved independently; nothing here keeps only one of them set.
            QSLpSave.WriteLine("QSLp_Yoko_CH=" & CheckBox13.Checked)
            QSLpSave.WriteLine("QSLp_Tate_CH=" & CheckBox14.Checked)
            QSLpSave.WriteLine("[EOF]")


            'TempJpg
            QSLpSave.WriteLine("[TempJpg]")
            ' [TempJpg] stores only four check states and no image data; each key has its own case
            ' in the loader.
            QSLpSave.WriteLine("P2_CH=" & P2_CheckBox1.Checked)
            QSLpSave.WriteLine("P3_CH=" & P3_CheckBox1.Checked)
            QSLpSave.WriteLine("Obi1_CH=" & Obi1_CheckBox1.Checked)
            QSLpSave.WriteLine("Obi2_CH=" & Obi2_CheckBox1.Checked)

            QSLpSave.WriteLine("[EOF]")

            'QSO_Data ON OFF
            QSLpSave.WriteLine("[QSO_DataWaku]")
            QSLpSave.WriteLine("QSO_DataWaku_CH=" & CheckBox17.Checked)
            QSLpSave.WriteLine("[EOF]")


            'QSLp_UeSita_MigiHidari
            QSLpSave.WriteLine("[QSO_UeSita_MigiHidari]")
            ' The two directions are saved as separate states, so each of the four combinations of
            ' CheckBox8 and CheckBox9 is restored as it was.
            QSLpSave.WriteLine("QsoD_UeSita=" & CheckBox8.Checked)
            QSLpSave.WriteLine("QsoD_MigiHidari=" & CheckBox9.Checked)
            QSLpSave.WriteLine("[EOF]")

            'QSLp_Waku
            QSLpSave.WriteLine("[QSLp_Waku]")
            QSLpSave.WriteLine("MgazouWaku=" & CheckBox18.Checked)
            ' The colour entries are copied as raw box text with no check that they hold a colour,
            ' and the loader copies them back unchanged. The three widths are Decimal values in
            ' current-culture text, like S_Bar1, and come back through CInt as whole numbers.
            QSLpSave.WriteLine("MgazouWakuColor=" & TextBox210.Text)
            QSLpSave.WriteLine("MgazouWakuHaba=" & NumericUpDown1.Value)
            QSLpSave.WriteLine("P2_WakuColor=" & TextBox211.Text)
            QSLpSave.WriteLine("P2_WakuHaba=" & P2_NumericUpDown1.Value)
            QSLpSave.WriteLine("P3_WakuColor=" & TextBox212.Text)
            QSLpSave.WriteLine("P3_WakuHaba=" & P3_NumericUpDown1.Value)

            QSLpSave.WriteLine("[EOF]")

            '(1)
            QSLpSave.WriteLine("[RIG_ANT_1]")
            ' The text is written with its own line breaks, so the value can span several lines.
            ' The trailing "#" marks where it ends, because the next line cannot. A "#" typed into
            ' the text is not escaped.
            QSLpSave.WriteLine("RIG_ANT_1=" & TextBoxRig1.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(2)
            QSLpSave.WriteLine("[RIG_ANT_2]")
            QSLpSave.WriteLine("RIG_ANT_2=" & TextBoxRig2.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(3)
            QSLpSave.WriteLine("[RIG_ANT_3]")
            QSLpSave.WriteLine("RIG_ANT_3=" & TextBoxRig3.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(4)
            QSLpSave.WriteLine("[RIG_ANT_4]")
            QSLpSave.WriteLine("RIG_ANT_4=" & TextBoxRig4.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(5)
            QSLpSave.WriteLine("[RIG_ANT_5]")
            QSLpSave.WriteLine("RIG_ANT_5=" & TextBoxRig5.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(6)
            QSLpSave.WriteLine("[RIG_ANT_6]")
            QSLpSave.WriteLine("RIG_ANT_6=" & TextBoxRig6.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(7)
            QSLpSave.WriteLine("[RIG_ANT_7]")
            QSLpSave.WriteLine("RIG_ANT_7=" & TextBoxRig7.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(8)
            QSLpSave.WriteLine("[RIG_ANT_8]")
            QSLpSave.WriteLine("RIG_ANT_8=" & TextBoxRig8.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(9)
            QSLpSave.WriteLine("[RIG_ANT_9]")
            QSLpSave.WriteLine("RIG_ANT_9=" & TextBoxRig9.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(10)
            QSLpSave.WriteLine("[RIG_ANT_10]")
            QSLpSave.WriteLine("RIG_ANT_10=" & TextBoxRig10.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            'Free text box
            QSLpSave.WriteLine("[FreeTMsg_1]")
            ' Same rule as the RIG_ANT entries: the text may span lines and "#" marks its end.
            QSLpSave.WriteLine("FreeTMsg_1=" & Free_TextBox1.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(1)
            QSLpSave.WriteLine("[QTH_QRA_1]")
            ' TextBox54 to TextBox57 are saved as QTH_QRA_1 to QTH_QRA_4. Each comes back into its
            ' own box only when the loader reads the next QTH_QRA key.
            QSLpSave.WriteLine("QTH_QRA_1=" & TextBox54.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(2)
            QSLpSave.WriteLine("[QTH_QRA_2]")
            QSLpSave.WriteLine("QTH_QRA_2=" & TextBox55.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(3)
            QSLpSave.WriteLine("[QTH_QRA_3]")
            QSLpSave.WriteLine("QTH_QRA_3=" & TextBox56.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(4)
            QSLpSave.WriteLine("[QTH_QRA_4]")
            QSLpSave.WriteLine("QTH_QRA_4=" & TextBox57.Text & "#")
            QSLpSave.WriteLine("[EOF]")

            '(5)
            QSLpSave.WriteLine("[QTH_QRA_5]")
            ' This block is what lets the loader place QTH_QRA_4's text. That text is written into
            ' TextBox57 only when the QTH_QRA_5 key is read, so without this line TextBox57 would
            ' keep its old contents on load.
            QSLpSave.WriteLine("QTH_QRA_5=" & TextBox3.Text & "#")
            QSLpSave.WriteLine("[EOF]")


            ' Close flushes the buffered lines; until it runs, part of the layout may not be on
            ' disk yet.
            QSLpSave.Close()
            ' Dispose after Close releases nothing further. The same pair in the Catch means the
            ' file is released on both paths unless Close itself throws.
            QSLpSave.Dispose()

        Catch ex As System.Exception
            ' The user learns of the failure only from this message; the caller sees a normal
            ' return. The file keeps the blocks written before the error, since it was already
            ' truncated when opened.
            MessageBox.Show("QSLp_SAVE_B        Error !!               " & vbCrLf & "Error:" & ex.Message)
            ' Closing here flushes the partial content and releases the file, so a later save can
            ' open it again.
            QSLpSave.Close()
            QSLpSave.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the "key=value" lines of the layout file at QSLpLoadAD, as written by QSLp_SAVE_ini,
    ''' back into the controls and fields they came from. Errors only show a message; values read
    ''' before the failing line stay applied.
    ''' </summary>
    Private Sub QSLp_LOAD_ini()
        ' r starts as Nothing so that the Finally can tell whether the constructor succeeded. On a
        ' missing file or a bad path, r stays Nothing and only the message box is shown.
        Dim r As System.IO.StreamReader = Nothing
        ' The 257 slots are never used as such: the first Split replaces this array with the one-
        ' or two-element array it returns.
        Dim aryString(256) As String
        ' Sp is used twice: as the separator for Split, and as the joiner that rebuilds
        ' continuation lines in Case Else.
        Dim Sp As String = "="
        Dim lline As String
        Try
            ' The reader detects a byte-order mark and otherwise reads UTF-8, which is the
            ' encoding QSLp_SAVE_ini's StreamWriter writes.
            r = New System.IO.StreamReader(QSLpLoadAD)

            ' Peek returns -1 only at the end of the stream, so every line is read once, in file
            ' order. The multi-line chain at the end of the Select Case depends on that order.
            While r.Peek() > -1
                ' ReadLine strips the line ending, so each multi-line piece is re-ended with
                ' vbNewLine when it is buffered. The restored box text therefore uses CR LF breaks
                ' whatever the file used.
                lline = r.ReadLine()
                ' Block headers and "[EOF]" lines are skipped.
                If Mid(lline, 1, 1) <> "[" Then
                    ' The limit of 2 splits at the first "=" only, so "ALL_Name=A=B" gives
                    ' "ALL_Name" and "A=B" and values may contain "=". A line with no "=" gives
                    ' one element, so any case that reads aryString(1) for such a line throws
                    ' IndexOutOfRangeException.
                    aryString = lline.Split(Sp.ToCharArray(), 2)

                    ' The whole text before the first "=" is compared with each key, so "Pic10X
                    ' =5", with a space, matches nothing and is handled by Case Else. A line of
                    ' multi-line text that begins with a known key and "=" is taken as that key.
                    Select Case aryString(0)
                        Case "VersionQSLp"
                            ' The file's version text replaces what Label67 showed, and
                            ' QSLp_SAVE_ini writes it back as is.
                            Label67.Text = aryString(1)

                        Case "Pic10X"
                            ' Location entries go into members named after their keys, not into
                            ' PictureBox10.Location, so reading the file does not move any box by
                            ' itself. The same holds for every PicNNX and PicNNY case in this
                            ' Select Case.
                            Pic10X = aryString(1)
                        Case "Pic10Y"
                            Pic10Y = aryString(1)
                        Case "Pic12X"
                            Pic12X = aryString(1)
                        Case "Pic12Y"
                            Pic12Y = aryString(1)
                        Case "Pic14X"
                            Pic14X = aryString(1)
                        Case "Pic14Y"
                            Pic14Y = aryString(1)
                        Case "Pic16X"
                            Pic16X = aryString(1)
                        Case "Pic16Y"
                            Pic16Y = aryString(1)
                        Case "Pic20X"
                            Pic20X = aryString(1)
                        Case "Pic20Y"
                            Pic20Y = aryString(1)
                        Case "Pic22X"
                            Pic22X = aryString(1)
                        Case "Pic22Y"
                            Pic22Y = aryString(1)
                        Case "Pic30X"
                            Pic30X = aryString(1)
                        Case "Pic30Y"
                            Pic30Y = aryString(1)
                        Case "Pic32X"
                            Pic32X = aryString(1)
                        Case "Pic32Y"
                            Pic32Y = aryString(1)
                        Case "Pic34X"
                            Pic34X = aryString(1)
                        Case "Pic34Y"
                            Pic34Y = aryString(1)
                        Case "Pic37X"
                            Pic37X = aryString(1)
                        Case "Pic37Y"
                            Pic37Y = aryString(1)

                        Case "Pic48X"
                            Pic48X = aryString(1)
                        Case "Pic48Y"
                            Pic48Y = aryString(1)
                        Case "Pic2SizeW"
                            ' Sizes, unlike locations, are applied to the control at once. The
                            ' text converts implicitly to Integer: "320" sets a width of 320,
                            ' while an empty or non-numeric value throws InvalidCastException and
                            ' ends the load here.
                            PictureBox2.Width = aryString(1)
                        Case "Pic2SizeH"
                            PictureBox2.Height = aryString(1)

                        Case "Pic49X"
                            Pic49X = aryString(1)
                        Case "Pic49Y"
                            Pic49Y = aryString(1)
                        Case "Pic3SizeW"
                            PictureBox3.Width = aryString(1)
                        Case "Pic3SizeH"
                            PictureBox3.Height = aryString(1)

                        Case "Pic50X"
                            Pic50X = aryString(1)
                        Case "Pic50Y"
                            Pic50Y = aryString(1)
                        Case "Pic40W"
                            PictureBox40.Width = aryString(1)
                        Case "Pic40H"
                            PictureBox40.Height = aryString(1)
                        Case "S_Bar1"
                            ' CInt reads the current-culture text the saver wrote and rounds it to
                            ' a whole number, ties to even, so "2.5" loads as 2 and "3.5" as 4.
                            ' Setting Value outside the control's Minimum and Maximum throws
                            ' ArgumentOutOfRangeException, and every line after this one is
                            ' skipped.
                            Obi1_NumericUpDown1.Value = CInt(aryString(1))

                        Case "Pic52X"
                            Pic52X = aryString(1)
                        Case "Pic52Y"
                            Pic52Y = aryString(1)
                        Case "Pic42W"
                            PictureBox42.Width = aryString(1)
                        Case "Pic42H"
                            PictureBox42.Height = aryString(1)
                        Case "S_Bar2"
                            Obi2_NumericUpDown1.Value = CInt(aryString(1))

                        Case "ALL_CH2"
                            ' Setting Checked to a value that differs from the current one raises
                            ' the box's CheckedChanged event. Any handlers therefore run in the
                            ' middle of the load, before the later keys are applied.
                            ALL_CheckBox2.Checked = CBool(aryString(1))
                        Case "ALL_A"
                            ALL_NumericUpDown1.Value = CInt(aryString(1))
                        Case "ALL_B"
                            ALL_NumericUpDown2.Value = CInt(aryString(1))
                        Case "ALL_F"
                            ALL_NumericUpDown3.Value = CInt(aryString(1))
                        Case "ALL_FZ"
                            ALL_NumericUpDown4.Value = CInt(aryString(1))
                        Case "ALL_Name"
                            ' Text values are applied exactly as read, including any spaces after
                            ' the "=", since nothing trims them.
                            ALL_TextBox1.Text = aryString(1)
                        Case "ALL_Size"
                            ALL_TextBox2.Text = aryString(1)
                        Case "ALL_Color"
                            ALL_TextBox3.Text = aryString(1)
                        Case "ALL_Bold"
                            ALL_TextBox4.Text = aryString(1)
                        Case "ALL_Italic"
                            ALL_TextBox5.Text = aryString(1)
                        Case "ALL_Underline"
                            ALL_TextBox6.Text = aryString(1)
                        Case "ALL_Style"
                            ALL_TextBox7.Text = aryString(1)
                        Case "ALL_BackColor"
                            ALL_TextBox8.Text = aryString(1)
                        Case "ALL_FutiColor"
                            ALL_TextBox9.Text = aryString(1)
                        Case "ALL_Yobi"
                            ALL_TextBox10.Text = aryString(1)
                        Case "QSL_No"
                            Qsl_CheckBox1.Checked = CBool(aryString(1))
                        Case "JCC_JCG"
                            Jcc_CheckBox1.Checked = CBool(aryString(1))
                        Case "GL"
                            GL_CheckBox1.Checked = CBool(aryString(1))

                        Case "Conf_CH1"
                            Conf_CheckBox1.Checked = CBool(aryString(1))
                        Case "Conf_CH2"
                            Conf_CheckBox2.Checked = CBool(aryString(1))
                        Case "Conf_T"
                            TextBox1.Text = aryString(1)
                        Case "Conf_A"
                            Conf_NumericUpDown1.Value = CInt(aryString(1))
                        Case "Conf_B"
                            Conf_NumericUpDown2.Value = CInt(aryString(1))
                        Case "Conf_F"
                            Conf_NumericUpDown3.Value = CInt(aryString(1))
                        Case "Conf_FZ"
                            Conf_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic4X"
                            Pic4X = aryString(1)
                        Case "Pic4Y"
                            Pic4Y = aryString(1)
                        Case "Conf_Name"
                            Conf_TextBox1.Text = aryString(1)
                        Case "Conf_Size"
                            Conf_TextBox2.Text = aryString(1)
                        Case "Conf_Color"
                            Conf_TextBox3.Text = aryString(1)
                        Case "Conf_Bold"
                            Conf_TextBox4.Text = aryString(1)
                        Case "Conf_Italic"
                            Conf_TextBox5.Text = aryString(1)
                        Case "Conf_Underline"
                            Conf_TextBox6.Text = aryString(1)
                        Case "Conf_Style"
                            Conf_TextBox7.Text = aryString(1)
                        Case "Conf_BackColor"
                            Conf_TextBox8.Text = aryString(1)
                        Case "Conf_FutiColor"
                            Conf_TextBox9.Text = aryString(1)
                        Case "Conf_Yobi"
                            Conf_TextBox10.Text = aryString(1)

                        Case "MyCall_CH2"
                            My_CheckBox2.Checked = CBool(aryString(1))
                        Case "MyCall_CH3"
                            My_CheckBox3.Checked = CBool(aryString(1))
                        Case "MyCall_T1"
                            MyT_TextBox1.Text = aryString(1)
                        Case "MyCall_T2"
                            MyT_TextBox2.Text = aryString(1)
                        Case "MyCall_A"
                            My_NumericUpDown1.Value = CInt(aryString(1))
                        Case "MyCall_B"
                            My_NumericUpDown2.Value = CInt(aryString(1))
                        Case "MyCall_F"
                            My_NumericUpDown3.Value = CInt(aryString(1))
                        Case "MyCall_FZ"
                            My_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic5X"
                            Pic5X = aryString(1)
                        Case "Pic5Y"
                            Pic5Y = aryString(1)
                        Case "MyCall_Name"
                            My_TextBox1.Text = aryString(1)
                        Case "MyCall_Size"
                            My_TextBox2.Text = aryString(1)
                        Case "MyCall_Color"
                            My_TextBox3.Text = aryString(1)
                        Case "MyCall_Bold"
                            My_TextBox4.Text = aryString(1)
                        Case "MyCall_Italic"
                            My_TextBox5.Text = aryString(1)
                        Case "MyCall_Underline"
                            My_TextBox6.Text = aryString(1)
                        Case "MyCall_Style"
                            My_TextBox7.Text = aryString(1)
                        Case "MyCall_BackColor"
                            My_TextBox8.Text = aryString(1)
                        Case "MyCall_FutiColor"
                            My_TextBox9.Text = aryString(1)
                        Case "MyCall_Yobi"
                            My_TextBox10.Text = aryString(1)

                        Case "ToUrCall_CH1"
                            Ur_CheckBox1.Checked = CBool(aryString(1))
                        Case "ToUrCall_CH2"
                            Ur_CheckBox2.Checked = CBool(aryString(1))
                        Case "ToUrCall_CH3"
                            Ur_CheckBox3.Checked = CBool(aryString(1))
                        Case "ToUrCall_T"
                            TextBox20.Text = aryString(1)
                        Case "ToUrCall_A"
                            Ur_NumericUpDown1.Value = CInt(aryString(1))
                        Case "ToUrCall_B"
                            Ur_NumericUpDown2.Value = CInt(aryString(1))
                        Case "ToUrCall_F"
                            Ur_NumericUpDown3.Value = CInt(aryString(1))
                        Case "ToUrCall_FZ"
                            Ur_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic6X"
                            Pic6X = aryString(1)
                        Case "Pic6Y"
                            Pic6Y = aryString(1)
                        Case "ToUrCall_Name"
                            Ur_TextBox1.Text = aryString(1)
                        Case "ToUrCall_Size"
                            Ur_TextBox2.Text = aryString(1)
                        Case "ToUrCall_Color"
                            Ur_TextBox3.Text = aryString(1)
                        Case "ToUrCall_Bold"
                            Ur_TextBox4.Text = aryString(1)
                        Case "ToUrCall_Italic"
                            Ur_TextBox5.Text = aryString(1)
                        Case "ToUrCall_Underline"
                            Ur_TextBox6.Text = aryString(1)
                        Case "ToUrCall_Style"
                            Ur_TextBox7.Text = aryString(1)
                        Case "ToUrCall_BackColor"
                            Ur_TextBox8.Text = aryString(1)
                        Case "ToUrCall_FutiColor"
                            Ur_TextBox9.Text = aryString(1)
                        Case "ToUrCall_Yobi"
                            Ur_TextBox10.Text = aryString(1)

                        Case "Rem_CH1"
                            Rem_CheckBox1.Checked = CBool(aryString(1))
                        Case "Rem_CH2"
                            Rem_CheckBox2.Checked = CBool(aryString(1))
                        Case "Rem_T1"
                            TextBox118.Text = aryString(1)
                        Case "Rem_T2"
                            TextBox15.Text = aryString(1)
                        Case "Rem_A"
                            Rem_NumericUpDown1.Value = CInt(aryString(1))
                        Case "Rem_B"
                            Rem_NumericUpDown2.Value = CInt(aryString(1))
                        Case "Rem_F"
                            Rem_NumericUpDown3.Value = CInt(aryString(1))
                        Case "Rem_FZ"
                            Rem_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic24X"
                            Pic24X = aryString(1)
                        Case "Pic24Y"
                            Pic24Y = aryString(1)
                        Case "Rem_Name"
                            Rem_TextBox1.Text = aryString(1)
                        Case "Rem_Size"
                            Rem_TextBox2.Text = aryString(1)
                        Case "Rem_Color"
                            Rem_TextBox3.Text = aryString(1)
                        Case "Rem_Bold"
                            Rem_TextBox4.Text = aryString(1)
                        Case "Rem_Italic"
                            Rem_TextBox5.Text = aryString(1)
                        Case "Rem_Underline"
                            Rem_TextBox6.Text = aryString(1)
                        Case "Rem_Style"
                            Rem_TextBox7.Text = aryString(1)
                        Case "Rem_BackColor"
                            Rem_TextBox8.Text = aryString(1)
                        Case "Rem_FutiColor"
                            Rem_TextBox9.Text = aryString(1)
                        Case "Rem_Yobi"
                            Rem_TextBox10.Text = aryString(1)

                        Case "RigAnt_CH1"
                            Rig_CheckBox1.Checked = CBool(aryString(1))
                        Case "RigAnt_CH2"
                            Rig_CheckBox2.Checked = CBool(aryString(1))
                        Case "RigAnt_T"
                            TextBox114.Text = aryString(1)
                        Case "RigAnt_A"
                            Rig_NumericUpDown1.Value = CInt(aryString(1))
                        Case "RigAnt_B"
                            Rig_NumericUpDown2.Value = CInt(aryString(1))
                        Case "RigAnt_F"
                            Rig_NumericUpDown3.Value = CInt(aryString(1))
                        Case "RigAnt_FZ"
                            Rig_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic51X"
                            Pic51X = aryString(1)
                        Case "Pic51Y"
                            Pic51Y = aryString(1)
                        Case "RigAnt_Name"
                            Rig_TextBox1.Text = aryString(1)
                        Case "RigAnt_Size"
                            Rig_TextBox2.Text = aryString(1)
                        Case "RigAnt_Color"
                            Rig_TextBox3.Text = aryString(1)
                        Case "RigAnt_Bold"
                            Rig_TextBox4.Text = aryString(1)
                        Case "RigAnt_Italic"
                            Rig_TextBox5.Text = aryString(1)
                        Case "RigAnt_Underline"
                            Rig_TextBox6.Text = aryString(1)
                        Case "RigAnt_Style"
                            Rig_TextBox7.Text = aryString(1)
                        Case "RigAnt_BackColor"
                            Rig_TextBox8.Text = aryString(1)
                        Case "RigAnt_FutiColor"
                            Rig_TextBox9.Text = aryString(1)
                        Case "RigAnt_Yobi"
                            Rig_TextBox10.Text = aryString(1)

                        Case "QthQra_CH1"
                            Qth_CheckBox1.Checked = CBool(aryString(1))
                        Case "QthQra_CH2"
                            Qth_CheckBox2.Checked = CBool(aryString(1))
                        Case "QthQra_T"
                            TextBox116.Text = aryString(1)
                        Case "QthQra_A"
                            Qth_NumericUpDown1.Value = CInt(aryString(1))
                        Case "QthQra_B"
                            Qth_NumericUpDown2.Value = CInt(aryString(1))
                        Case "QthQra_F"
                            Qth_NumericUpDown3.Value = CInt(aryString(1))
                        Case "QthQra_FZ"
                            Qth_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic53X"
                            Pic53X = aryString(1)
                        Case "Pic53Y"
                            Pic53Y = aryString(1)
                        Case "QthQra_Name"
                            Qth_TextBox1.Text = aryString(1)
                        Case "QthQra_Size"
                            Qth_TextBox2.Text = aryString(1)
                        Case "QthQra_Color"
                            Qth_TextBox3.Text = aryString(1)
                        Case "QthQra_Bold"
                            Qth_TextBox4.Text = aryString(1)
                        Case "QthQra_Italic"
                            Qth_TextBox5.Text = aryString(1)
                        Case "QthQra_Underline"
                            Qth_TextBox6.Text = aryString(1)
                        Case "QthQra_Style"
                            Qth_TextBox7.Text = aryString(1)
                        Case "QthQra_BackColor"
                            Qth_TextBox8.Text = aryString(1)
                        Case "QthQra_FutiColor"
                            Qth_TextBox9.Text = aryString(1)
                        Case "QthQra_Yobi"
                            Qth_TextBox10.Text = aryString(1)

                        Case "F1_CH1"
                            F1_CheckBox1.Checked = CBool(aryString(1))
                        Case "F1_CH2"
                            F1_CheckBox2.Checked = CBool(aryString(1))
                        Case "F1_A"
                            F1_NumericUpDown1.Value = CInt(aryString(1))
                        Case "F1_B"
                            F1_NumericUpDown2.Value = CInt(aryString(1))
                        Case "F1_F"
                            F1_NumericUpDown3.Value = CInt(aryString(1))
                        Case "F1_FZ"
                            F1_NumericUpDown4.Value = CInt(aryString(1))
                        Case "Pic38X"
                            Pic38X = aryString(1)
                        Case "Pic38Y"
                            Pic38Y = aryString(1)
                        Case "F1_Name"
                            F1_TextBox1.Text = aryString(1)
                        Case "F1_Size"
                            F1_TextBox2.Text = aryString(1)
                        Case "F1_Color"
                            F1_TextBox3.Text = aryString(1)
                        Case "F1_Bold"
                            F1_TextBox4.Text = aryString(1)
                        Case "F1_Italic"
                            F1_TextBox5.Text = aryString(1)
                        Case "F1_Underline"
                            F1_TextBox6.Text = aryString(1)
                        Case "F1_Style"
                            F1_TextBox7.Text = aryString(1)
                        Case "F1_BackColor"
                            F1_TextBox8.Text = aryString(1)
                        Case "F1_FutiColor"
                            F1_TextBox9.Text = aryString(1)
                        Case "F1_Yobi"
                            F1_TextBox10.Text = aryString(1)

                        Case "WakuABC"
                            ' The combo text saved from ComboBox3 lands in the WakuABC member;
                            ' ComboBox3 itself is not set here.
                            WakuABC = aryString(1)
                        Case "Pic47X"
                            Pic47X = aryString(1)
                        Case "Pic47Y"
                            Pic47Y = aryString(1)
                        Case "A47X"
                            A47X = aryString(1)
                        Case "A47Y"
                            A47Y = aryString(1)
                        Case "A47F"
                            A47F = aryString(1)
                        Case "A47C"
                            A47C = aryString(1)
                        Case "B47X"
                            B47X = aryString(1)
                        Case "B47Y"
                            B47Y = aryString(1)
                        Case "B47F"
                            B47F = aryString(1)
                        Case "B47C"
                            B47C = aryString(1)
                        Case "C47X"
                            C47X = aryString(1)
                        Case "C47Y"
                            C47Y = aryString(1)
                        Case "C47F"
                            C47F = aryString(1)
                        Case "C47C"
                            C47C = aryString(1)
                        Case "D47X"
                            D47X = aryString(1)
                        Case "D47Y"
                            D47Y = aryString(1)
                        Case "D47F"
                            D47F = aryString(1)
                        Case "D47C"
                            D47C = aryString(1)
                        Case "E47X"
                            E47X = aryString(1)
                        Case "E47Y"
                            E47Y = aryString(1)
                        Case "E47F"
                            E47F = aryString(1)
                        Case "E47C"
                            E47C = aryString(1)
                        Case "F47X"
                            F47X = aryString(1)
                        Case "F47Y"
                            F47Y = aryString(1)
                        Case "F47F"
                            F47F = aryString(1)
                        Case "F47C"
                            F47C = aryString(1)

                        Case "ToRadio"
                            TextBox100.Text = aryString(1)
                        Case "DATE"
                            TextBox102.Text = aryString(1)
                        Case "TIME"
                            TextBox104.Text = aryString(1)
                        Case "UrRST"
                            TextBox106.Text = aryString(1)
                        Case "BAND"
                            TextBox110.Text = aryString(1)
                        Case "2xMODE"
                            TextBox112.Text = aryString(1)

                        Case "RIG_ANT_P"
                            ' The index text converts implicitly to Integer. A saved -1 is
                            ' accepted by the setter and leaves no tab selected; non-numeric text
                            ' throws InvalidCastException.
                            TabControl4.SelectedIndex = aryString(1)
                        Case "QTH_QRA_P"
                            TabControl5.SelectedIndex = aryString(1)
                        Case "IdouP"
                            My_CheckBox4.Checked = CBool(aryString(1))

                        Case "QSLp_Yoko_CH"
                            CheckBox13.Checked = CBool(aryString(1))
                        Case "QSLp_Tate_CH"
                            CheckBox14.Checked = CBool(aryString(1))

                        Case "P2_CH"
                            P2_CheckBox1.Checked = CBool(aryString(1))
                        Case "P3_CH"
                            P3_CheckBox1.Checked = CBool(aryString(1))
                        Case "Obi1_CH"
                            Obi1_CheckBox1.Checked = CBool(aryString(1))
                        Case "Obi2_CH"
                            Obi2_CheckBox1.Checked = CBool(aryString(1))

                        Case "QSO_DataWaku_CH"
                            CheckBox17.Checked = CBool(aryString(1))

                        Case "QsoD_UeSita"
                            CheckBox8.Checked = CBool(aryString(1))
                        Case "QsoD_MigiHidari"
                            CheckBox9.Checked = CBool(aryString(1))

                        Case "MgazouWaku"
                            CheckBox18.Checked = CBool(aryString(1))
                        Case "MgazouWakuColor"
                            TextBox210.Text = aryString(1)
                        Case "MgazouWakuHaba"
                            ' The border widths use the same CInt conversion and range rule as the
                            ' other numbers.
                            NumericUpDown1.Value = CInt(aryString(1))
                        Case "P2_WakuColor"
                            TextBox211.Text = aryString(1)
                        Case "P2_WakuHaba"
                            P2_NumericUpDown1.Value = CInt(aryString(1))
                        Case "P3_WakuColor"
                            TextBox212.Text = aryString(1)
                        Case "P3_WakuHaba"
                            P3_NumericUpDown1.Value = CInt(aryString(1))

                        ' Multi-line texts, each ending in "#", go through the Bmoji buffer in the
                        ' same way as the templates in LOAD_ini_File: each key writes the buffer into
                        ' the box of the key before it and starts a new one. QTH_QRA_5 (always "#")
                        ' only flushes QTH_QRA_4.
                        Case "RIG_ANT_1"
                            ' Example: the saved lines "RIG_ANT_1=Rig A" and "Ant B#" set Bmoji
                            ' here to "Rig A" plus a line break. Case Else then appends "Ant B#"
                            ' and another break. When RIG_ANT_2 is read, that whole string, "#"
                            ' and final break included, goes into TextBoxRig1. Whatever Bmoji held
                            ' before this key is discarded.
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_2"
                            TextBoxRig1.Text = Bmoji
                            ' Each flush copies the whole buffer, so a text saved empty, as
                            ' "RIG_ANT_2=#", comes back as "#" followed by a line break.
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_3"
                            TextBoxRig2.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_4"
                            TextBoxRig3.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_5"
                            TextBoxRig4.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_6"
                            TextBoxRig5.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_7"
                            TextBoxRig6.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_8"
                            TextBoxRig7.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_9"
                            TextBoxRig8.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "RIG_ANT_10"
                            TextBoxRig9.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "FreeTMsg_1"
                            ' FreeTMsg_1 crosses from one group to the next: its arrival writes
                            ' the RIG_ANT_10 text into TextBoxRig10. The QTH_QRA_1 key below then
                            ' writes the free text into Free_TextBox1.
                            TextBoxRig10.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "QTH_QRA_1"
                            Free_TextBox1.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "QTH_QRA_2"
                            TextBox54.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "QTH_QRA_3"
                            TextBox55.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "QTH_QRA_4"
                            TextBox56.Text = Bmoji
                            Bmoji = aryString(1) & vbNewLine
                        Case "QTH_QRA_5"
                            TextBox57.Text = Bmoji
                            ' After this key the buffer holds QTH_QRA_5's own text, which no later
                            ' key writes into any box; lines after it only grow the buffer.
                            Bmoji = aryString(1) & vbNewLine

                        ' Lines that match no key are continuation lines of the text being buffered.
                        ' TextBox3 is this reader's scratch box, as TextBox49 is LOAD_ini_File's.
                        Case Else
                            ' TextBox3 gets the buffer before this line is added, so after the
                            ' loop it holds the last multi-line text without its final
                            ' continuation line. QSLp_SAVE_ini empties it at its start.
                            TextBox3.Text = Bmoji
                            ' Join puts back the "=" removed by the split: "x=y=z" became "x" and
                            ' "y=z" and is rebuilt as "x=y=z". A line without "=" is unchanged.
                            lline = String.Join(Sp, aryString)
                            ' Unknown keys also land here. Before RIG_ANT_1 their text is added to
                            ' a buffer that RIG_ANT_1 then replaces, so they have no effect.
                            ' Between RIG_ANT_1 and QTH_QRA_5 they become part of the text being
                            ' filled.
                            Bmoji = Bmoji & lline & vbNewLine
                    End Select
                End If
            End While
            ' Closing here releases the file as soon as the loop ends. The Finally closes the
            ' reader again, which has no effect on a StreamReader that is already closed.
            r.Close()

        Catch ex As Exception
            ' Any exception in the loop ends here, from a missing file to a failed conversion.
            ' Lines after the failing one are not read, and the text still in Bmoji is not written
            ' to its box. For example, if "S_Bar1" is out of range, none of the ALL_, Conf_ or
            ' RIG_ANT values later in the file are loaded.
            MessageBox.Show("QSLp_LOAD_ini        Error !!               " & vbCrLf & "Error:" & ex.Message)
        Finally
            If Not r Is Nothing Then
                r.Close()
            End If
        End Try
    End Sub

#End Region

End Class
