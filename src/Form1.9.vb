' Writes the program's settings to an ini-style text file in the folder held in MyPath_exe,
' replacing any earlier copy. SAVE_ini_File first runs Text_SearchA and empties TextBox49 and
' TextBox3. It then writes a fixed series of sections, each opened by a bracketed name and closed
' by an [EOF] line, with Key=value lines taken from form controls and form-level fields. Controls
' are saved as their Text, Checked state (True/False), SelectedIndex or Value, so the file mirrors
' the form at the moment of the call. Errors while writing close the file and show a message box
' instead of reaching the caller.
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.IO
Imports System.Net.Mail
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '[Tab_Page]
    '[Tab_Page]

    '[Window Position]
    '[Window Position]

    '[QSLpNo]
    '[QSLpNo]

    '[HamlogQSL]
    '[HamlogQSL]

    '[SmtpPortNo]
    '[SmtpPortNo]

    '[Pop3PortNo]
    '[Pop3PortNo]

    '[UrQRA_QTH_CH]
    '[UrQRA_QTH_CH]

    Private Sub SAVE_ini_File()

        ' Text_SearchA runs before anything is cleared or written, so whatever it leaves in the
        ' controls is what gets saved.
        Text_SearchA()


        ' TextBox49 is emptied here and later written as FreeText5, so that key is always saved
        ' empty; TextBox3 is cleared but not written to the file.
        TextBox49.Text = ""
        TextBox3.Text = ""


        ' The writer is created before Try, so a failure opening the file is not caught by the
        ' handler below and goes to the caller. Without an append flag, StreamWriter overwrites an
        ' existing file.
        Dim objFile As New System.IO.StreamWriter(MyPath_exe & _
                                           "\0928-1010p.ini")
        Try



            ' Every section follows the pattern [Name], Key=value lines, [EOF]; new keys should
            ' keep that layout.
            objFile.WriteLine("[Version]")
            objFile.WriteLine("Version=" & Label45.Text)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[Window Position]")
            ' Left, Top, Width and Height are the form's current bounds in pixels, for example
            ' "Left=120".
            objFile.WriteLine("Left=" & Me.Left)
            objFile.WriteLine("Top=" & Me.Top)

            ' MaxFormL and MaxFormT are written as held in their fields, between the current
            ' position and the size.
            objFile.WriteLine("MaxLeft=" & MaxFormL)
            objFile.WriteLine("MaxTop=" & MaxFormT)

            objFile.WriteLine("Width=" & Me.Width)
            objFile.WriteLine("Height=" & Me.Height)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[HamlogAD]")
            objFile.WriteLine("HamlogAD=" & TextBox25.Text)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[Form2 Position]")
            ' The Form2 position comes from the text typed in TextBox119 and TextBox35, not from a
            ' live form.
            objFile.WriteLine("Form2_Left=" & TextBox119.Text)
            objFile.WriteLine("Form2_Top=" & TextBox35.Text)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[Form3 Position]")
            objFile.WriteLine("Form3_Left=" & TextBox175.Text)
            objFile.WriteLine("Form3_Top=" & TextBox176.Text)
            objFile.WriteLine("Form3_Hagaki_W=" & TextBox125.Text)
            objFile.WriteLine("Form3_Hagaki_H=" & TextBox130.Text)
            objFile.WriteLine("[EOF]")

            ' A second [Form2 Position] section with the same key names follows, filled from
            ' TextBox170 and TextBox171, so the file holds both pairs in this order.
            objFile.WriteLine("[Form2 Position]")
            objFile.WriteLine("Form2_Left=" & TextBox170.Text)
            objFile.WriteLine("Form2_Top=" & TextBox171.Text)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[MyData]")
            objFile.WriteLine("MyCALL=" & MyT_TextBox1.Text)
            objFile.WriteLine("EmailAD=" & TextBox22.Text)
            objFile.WriteLine("EmailSMTP=" & TextBox21.Text)
            objFile.WriteLine("EmailPOP3=" & TextBox169.Text)
            objFile.WriteLine("EmailPort=" & ComboBox2.Text)
            objFile.WriteLine("POP3Port=" & ComboBox9.Text)
            objFile.WriteLine("EmailUser=" & TextBox28.Text)
            objFile.WriteLine("Pass=" & TextBox23.Text)
            ' Concatenating a Checked property writes "True" or "False".
            objFile.WriteLine("PassXX=" & CheckBox5.Checked)

            objFile.WriteLine("Pop3CH=" & CheckBox31.Checked)

            ' ABCD and MKm store the current captions of Button36 and Button14, so the button text
            ' is the saved setting.
            objFile.WriteLine("ABCD=" & Button36.Text)
            objFile.WriteLine("MKm=" & Button14.Text)
            objFile.WriteLine("GL=" & TextBox27.Text)
            objFile.WriteLine("JCC_JCG=" & TextBox33.Text)
            objFile.WriteLine("JCC_JCG_No=" & TextBox26.Text)
            objFile.WriteLine("[EOF]")


            '[Tab_Page]
            objFile.WriteLine("[Tab_Page]")
            ' SelectedIndex is zero-based and -1 when no tab is selected; the third tab of
            ' TabControl2 saves "Teikei_M=2".
            objFile.WriteLine("Tab1_Page=" & Tab1_Page)
            objFile.WriteLine("Teikei_M=" & TabControl2.SelectedIndex)
            objFile.WriteLine("Free_M=" & TabControl3.SelectedIndex)
            objFile.WriteLine("Mail_M=" & TabControl6.SelectedIndex)
            objFile.WriteLine("[EOF]")


            '[HamlogQSL]
            objFile.WriteLine("[HamlogQSL]")
            ' HamlogQSL and the two port sections each write a current value followed by five
            ' numbered slots, _0 to _4, from form-level fields.
            objFile.WriteLine("HamlogQSL=" & HamlogQSL)
            objFile.WriteLine("HamlogQSL_0=" & HamlogQSL_0)
            objFile.WriteLine("HamlogQSL_1=" & HamlogQSL_1)
            objFile.WriteLine("HamlogQSL_2=" & HamlogQSL_2)
            objFile.WriteLine("HamlogQSL_3=" & HamlogQSL_3)
            objFile.WriteLine("HamlogQSL_4=" & HamlogQSL_4)
            objFile.WriteLine("[EOF]")

            '[SmtpPortNo]
            objFile.WriteLine("[SmtpPortNo]")
            objFile.WriteLine("SmtpPortNo=" & SmtpPortNo)
            objFile.WriteLine("SmtpPortNo_0=" & SmtpPortNo_0)
            objFile.WriteLine("SmtpPortNo_1=" & SmtpPortNo_1)
            objFile.WriteLine("SmtpPortNo_2=" & SmtpPortNo_2)
            objFile.WriteLine("SmtpPortNo_3=" & SmtpPortNo_3)
            objFile.WriteLine("SmtpPortNo_4=" & SmtpPortNo_4)
            objFile.WriteLine("[EOF]")

            '[Pop3PortNo]
            objFile.WriteLine("[Pop3PortNo]")
            objFile.WriteLine("Pop3PortNo=" & Pop3PortNo)
            objFile.WriteLine("Pop3PortNo_0=" & Pop3PortNo_0)
            objFile.WriteLine("Pop3PortNo_1=" & Pop3PortNo_1)
            objFile.WriteLine("Pop3PortNo_2=" & Pop3PortNo_2)
            objFile.WriteLine("Pop3PortNo_3=" & Pop3PortNo_3)
            objFile.WriteLine("Pop3PortNo_4=" & Pop3PortNo_4)
            objFile.WriteLine("[EOF]")

            ' These picture keys come after the [Pop3PortNo] section's [EOF] with no section
            ' header of their own, and another [EOF] closes them.
            objFile.WriteLine("Pic1_AD=" & Pic1_AD)
            objFile.WriteLine("Pic1_Jpg=" & Pic1_Jpg)
            objFile.WriteLine("Pic2_AD=" & Pic2_AD)
            objFile.WriteLine("Pic2_Jpg=" & Pic2_Jpg)
            objFile.WriteLine("Pic3_AD=" & Pic3_AD)
            objFile.WriteLine("Pic3_Jpg=" & Pic3_Jpg)
            objFile.WriteLine("Pic40_AD=" & Pic40_AD)
            objFile.WriteLine("Pic40_Jpg=" & Pic40_Jpg)
            objFile.WriteLine("Pic42_AD=" & Pic42_AD)
            objFile.WriteLine("Pic42_Jpg=" & Pic42_Jpg)
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[RigAuto]")
            objFile.WriteLine("RigAuto1=" & TextBoxRig1A.Text)
            objFile.WriteLine("RigAuto2=" & TextBoxRig2A.Text)
            objFile.WriteLine("RigAuto3=" & TextBoxRig3A.Text)
            objFile.WriteLine("RigAuto4=" & TextBoxRig4A.Text)
            objFile.WriteLine("RigAuto5=" & TextBoxRig5A.Text)
            objFile.WriteLine("RigAuto6=" & TextBoxRig6A.Text)
            objFile.WriteLine("RigAuto7=" & TextBoxRig7A.Text)
            objFile.WriteLine("RigAuto8=" & TextBoxRig8A.Text)
            objFile.WriteLine("RigAuto9=" & TextBoxRig9A.Text)
            objFile.WriteLine("RigAuto10=" & TextBoxRig10A.Text)
            ' RigAuto stores Rig_CheckBox3's checked state alongside the ten rig text boxes.
            objFile.WriteLine("RigAuto=" & Rig_CheckBox3.Checked)
            objFile.WriteLine("[EOF]")


            objFile.WriteLine("[HamLog_Get]")
            objFile.WriteLine("HamlogCopy=" & CheckBox47.Checked)
            objFile.WriteLine("HamlogData=" & CheckBox46.Checked)
            objFile.WriteLine("QSLp_jpg=" & CheckBox28.Checked)
            objFile.WriteLine("QSLp_bmp=" & CheckBox29.Checked)
            objFile.WriteLine("[EOF]")


            objFile.WriteLine("[Email_CH]")
            objFile.WriteLine("JiyuuTXT=" & CheckBox24.Checked)
            objFile.WriteLine("TeikeiTXT=" & CheckBox25.Checked)
            ' JARLcom is always written as the literal "True", whatever the form shows.
            objFile.WriteLine("JARLcom=" & "True")
            objFile.WriteLine("MyMAIL=" & CheckBox48.Checked)
            objFile.WriteLine("DX=" & CheckBox11.Checked)
            objFile.WriteLine("Mail_H=" & CheckBox60.Checked)
            objFile.WriteLine("Mail_N=" & CheckBox61.Checked)
            objFile.WriteLine("Mail_L=" & CheckBox62.Checked)

            '[Add 0917-1010a]

            objFile.WriteLine("QSLpNo=" & NumericUpDown11.Value)
            ' NumericUpDown.Value is a Decimal and is formatted with the current culture, for
            ' example "QSLpSaveMAX=50".
            objFile.WriteLine("QSLpSaveMAX=" & NumericUpDown15.Value)

            '[Add 0917-1010a]

            objFile.WriteLine("[EOF]")


            '[UrQRA_QTH_CH]
            objFile.WriteLine("[UrQRA_QTH_CH]")
            objFile.WriteLine("UrQRA=" & CheckBox4.Checked)
            ' Location coordinates are relative to the picture box's parent container, not the
            ' screen.
            objFile.WriteLine("Pic33X=" & PictureBox33.Location.X) '[add 0911-1010J]
            objFile.WriteLine("Pic33Y=" & PictureBox33.Location.Y) '[add 0911-1010J]

            objFile.WriteLine("UrQTH=" & CheckBox10.Checked)
            objFile.WriteLine("Pic36X=" & PictureBox36.Location.X) '[add 0911-1010J]
            objFile.WriteLine("Pic36Y=" & PictureBox36.Location.Y) '[add 0911-1010J]
            objFile.WriteLine("[EOF]")
            '[UrQRA_QTH_CH]

            objFile.WriteLine("[QSL]")
            ' QSL is likewise a fixed "True".
            objFile.WriteLine("QSL=" & "True")
            objFile.WriteLine("[EOF]")

            ''[add 0914-1010J]
            objFile.WriteLine("[TeikeiText1]")
            ' Each text ends with "#", so an empty TextBox41 gives "TeikeiText1=#". Text
            ' containing line breaks spans several file lines, because WriteLine does not escape
            ' them.
            objFile.WriteLine("TeikeiText1=" & TextBox41.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[TeikeiText2]")
            objFile.WriteLine("TeikeiText2=" & TextBox42.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[TeikeiText3]")
            objFile.WriteLine("TeikeiText3=" & TextBox43.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[TeikeiText4]")
            objFile.WriteLine("TeikeiText4=" & TextBox44.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[FreeText1]")
            objFile.WriteLine("FreeText1=" & TextBox45.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[FreeText2]")
            objFile.WriteLine("FreeText2=" & TextBox46.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[FreeText3]")
            objFile.WriteLine("FreeText3=" & TextBox47.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[FreeText4]")
            objFile.WriteLine("FreeText4=" & TextBox48.Text & "#")
            objFile.WriteLine("[EOF]")

            objFile.WriteLine("[FreeText5]")
            ' TextBox49 was cleared at the start, so this line is always "FreeText5=#".
            objFile.WriteLine("FreeText5=" & TextBox49.Text & "#")
            objFile.WriteLine("[EOF]")
            ''[add 0914-1010J]

            objFile.Close()

        Catch ex As Exception
            ' Closing here flushes and releases the file. Lines written before the error stay, so
            ' the file can end up holding only the earlier sections.
            objFile.Close()

            ' The error is reported only in a message box, and the method then returns normally.
            MessageBox.Show("0928-1010p.ini    Save                          Error ! !     " & vbCrLf & _
                            "Error:" & ex.Message)
        End Try


    End Sub


End Class
