Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lays out the six call-sign boxes PictureBox61 to PictureBox66 and starts loading one image
    ''' into each, from TextBox261 to TextBox266 in the same order. CheckBox13 selects the vertical
    ''' layout and CheckBox14 the horizontal one. If neither is checked, no box is moved or loaded,
    ''' and only PictureBox1 is repainted.
    ''' </summary>
    Private Sub JARL_CALL_SET()

        ' Each box waits for its load (WaitOnLoad, set in Form1_Load), so a missing or unreadable
        ' image file reaches the Catch below.
        Try


            ' The two checkboxes are tested separately, not with Else. If both are checked, this
            ' block runs first and the horizontal block then overwrites every location and size,
            ' so the horizontal layout wins.
            If CheckBox13.Checked = True Then     '縦表示     

                ' In the vertical layout every box shares the X value THW_DUP. Y grows downward in
                ' Windows Forms, so PictureBox61 (the first character) at Y 192 is the lowest box
                ' and the column is stacked upward from it.
                PictureBox61.Location = New Point(THW_DUP, 192)
                ' Vertical boxes are 40 wide and 28 high. The horizontal layout swaps this to 28
                ' by 40, and the file suffix changes from "y" to "t" to match.
                PictureBox61.Width = 40
                ' Height is set as its own property after Width, so between the two lines the box
                ' is briefly 40 wide with its old height. Nothing in this method reads a size
                ' before both are set, so the order of the pair does not matter here. Box 1 ends
                ' up spanning Y 192 to 220 and X THW_DUP to THW_DUP + 40.
                PictureBox61.Height = 28

                ' 158 is 192 minus 34. That step is the 28-pixel box height plus a 6-pixel gap, so
                ' box 2 spans Y 158 to 186 and box 1 spans 192 to 220.
                PictureBox62.Location = New Point(THW_DUP, 158)
                ' Box 2 has the same 40 width as box 1, so the left edges line up at THW_DUP. The
                ' column keeps straight sides whatever value THW_DUP holds.
                PictureBox62.Width = 40
                ' With height 28 at Y 158, the lower edge lands at 186, which leaves exactly 6
                ' pixels before box 1 starts at 192. A larger height here would make the two boxes
                ' overlap.
                PictureBox62.Height = 28

                ' Position 3 takes its Y from THW_GetPTTOFF, not from a literal. The column keeps
                ' its 34-pixel spacing only while that field sits one step above 158, between
                ' boxes 2 and 4.
                PictureBox63.Location = New Point(THW_DUP, THW_GetPTTOFF)
                ' Worked example: for the 34-pixel step, THW_GetPTTOFF would be 158 − 34 = 124.
                ' Box 3 would then span 124 to 152, leaving 6 pixels above box 2's top at 158 and
                ' 6 pixels below box 4's lower edge at 118.
                PictureBox63.Width = 40
                ' Only this box's Y comes from a field. Its width and height are the same fixed
                ' literals as the others, so a change to THW_GetPTTOFF moves box 3 without
                ' resizing it.
                PictureBox63.Height = 28

                ' 90 and 56 continue the 34 step above position 3. Box 4 spans 90 to 118 and box 5
                ' spans 56 to 84.
                PictureBox64.Location = New Point(THW_DUP, 90)
                ' Box 4 has a literal Y, so changing THW_GetPTTOFF never shifts it. The space
                ' between box 4's lower edge at 90 + 28 = 118 and box 3's top is decided entirely
                ' by that field.
                PictureBox64.Width = 40
                PictureBox64.Height = 28

                ' Counting down from 192 in steps of 34 gives 192, 158, 124, 90, 56 and 22. Of
                ' these, the first, second, fourth and fifth appear here as literals, and
                ' positions 3 and 6 come from fields.
                PictureBox65.Location = New Point(THW_DUP, 56)
                ' All six vertical boxes share the 40 by 28 size, so one image file looks the same
                ' whichever position of the column it is loaded into.
                PictureBox65.Width = 40
                PictureBox65.Height = 28

                ' Position 6, the top box, takes its Y from THW_PTTONOFF. Any change to that field
                ' moves only this box, not the rest of the column.
                PictureBox66.Location = New Point(THW_DUP, THW_PTTONOFF)
                ' Box 6 stays clear of box 5, which spans 56 to 84, only while THW_PTTONOFF + 28
                ' is at most 56, that is while THW_PTTONOFF is at most 28. The regular 34 step
                ' would put it at 22, spanning 22 to 50.
                PictureBox66.Width = 40
                ' At this point all six boxes are placed and sized before any load starts, so each
                ' image goes into a box that already has its final vertical size.
                PictureBox66.Height = 28



                ' Each character maps to the file MyPath_JARL & "\" & character & "y.jpg", so "A"
                ' loads Ay.jpg from that folder. Every name starts with a backslash, so
                ' MyPath_JARL is joined as a folder path without its own trailing separator. Each
                ' If is independent, but the tested values differ, so at most one load starts per
                ' box. Text that matches none of them, such as two characters or a space, starts
                ' no load, and the box keeps the image it already had.
                If TextBox261.Text = "A" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ay.jpg")
                ' The = comparison on strings follows the project's Option Compare setting. Under
                ' the default Binary setting it is case-sensitive, so a lowercase "b" matches none
                ' of these tests and starts no load.
                If TextBox261.Text = "B" Then PictureBox61.LoadAsync(MyPath_JARL & "\By.jpg")
                ' LoadAsync stores the path in ImageLocation. When WaitOnLoad is False it returns
                ' at once and reports completion or failure through the LoadCompleted event
                ' instead of throwing. When WaitOnLoad is True it loads before returning, and a
                ' failure is thrown into the Catch.
                If TextBox261.Text = "C" Then PictureBox61.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox261.Text = "D" Then PictureBox61.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox261.Text = "E" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox261.Text = "F" Then PictureBox61.LoadAsync(MyPath_JARL & "\Fy.jpg")
                ' Each file name is built by concatenation at the moment of the call. A change to
                ' MyPath_JARL between calls therefore takes effect on the next call with no other
                ' update.
                If TextBox261.Text = "G" Then PictureBox61.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox261.Text = "H" Then PictureBox61.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox261.Text = "I" Then PictureBox61.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox261.Text = "J" Then PictureBox61.LoadAsync(MyPath_JARL & "\Jy.jpg")
                ' Every call reloads the file from disk, even when the character has not changed,
                ' because the method keeps no record of what a box last showed.
                If TextBox261.Text = "K" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox261.Text = "L" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox261.Text = "M" Then PictureBox61.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox261.Text = "N" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ny.jpg")
                ' The letter O loads Oy.jpg while the digit 0 loads 0y.jpg. Typing one in place of
                ' the other in the text box selects a different image file.
                If TextBox261.Text = "O" Then PictureBox61.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox261.Text = "P" Then PictureBox61.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox261.Text = "Q" Then PictureBox61.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox261.Text = "R" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ry.jpg")
                ' If MyPath_JARL is Nothing, VB's & operator treats it as an empty string. The
                ' path then becomes "\Sy.jpg", which Windows resolves against the root of the
                ' current drive.
                If TextBox261.Text = "S" Then PictureBox61.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox261.Text = "T" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ty.jpg")
                ' The image is drawn in the 40 by 28 box according to the box's SizeMode, which
                ' this method leaves unchanged. Under the default Normal mode, an image larger
                ' than the box is clipped at the right and bottom.
                If TextBox261.Text = "U" Then PictureBox61.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox261.Text = "V" Then PictureBox61.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox261.Text = "W" Then PictureBox61.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox261.Text = "X" Then PictureBox61.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox261.Text = "Y" Then PictureBox61.LoadAsync(MyPath_JARL & "\Yy.jpg")
                ' Z is the last letter test, but the ten digit tests and the empty test for this
                ' box still run after it. Each test is a separate If rather than a Select Case, so
                ' one box's text is compared with 37 literals on every call.
                If TextBox261.Text = "Z" Then PictureBox61.LoadAsync(MyPath_JARL & "\Zy.jpg")

                ' Digits follow the same naming as letters, so "1" loads 1y.jpg. All 26 letters
                ' and 10 digits need a matching file in the folder for the vertical layout.
                If TextBox261.Text = "1" Then PictureBox61.LoadAsync(MyPath_JARL & "\1y.jpg")
                ' The order of the tests has no effect on which file loads. A text can equal only
                ' one of these literals, so at most one test in the group can succeed.
                If TextBox261.Text = "2" Then PictureBox61.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox261.Text = "3" Then PictureBox61.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox261.Text = "4" Then PictureBox61.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox261.Text = "5" Then PictureBox61.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox261.Text = "6" Then PictureBox61.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox261.Text = "7" Then PictureBox61.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox261.Text = "8" Then PictureBox61.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox261.Text = "9" Then PictureBox61.LoadAsync(MyPath_JARL & "\9y.jpg")
                ' The 26 letters and 10 digits give 36 images per orientation. Adding the shared
                ' blank Xx.jpg, the two layouts together need 36 × 2 + 1 = 73 image files in
                ' MyPath_JARL.
                If TextBox261.Text = "0" Then PictureBox61.LoadAsync(MyPath_JARL & "\0y.jpg")
                ' Empty text loads Xx.jpg as the blank image. This name differs from Xy.jpg, which
                ' is the letter X, so the two files must stay separate or an empty position would
                ' print as X. The same blank file is also used by the horizontal layout.
                If TextBox261.Text = "" Then PictureBox61.LoadAsync(MyPath_JARL & "\Xx.jpg")
                ' The image is loaded by now; this repaint shows it.
                PictureBox61.Invalidate()


                ' The second character uses the same table as the first, but drives PictureBox62,
                ' which sits one step above it in the column.
                If TextBox262.Text = "A" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ay.jpg")
                ' Box 2's tests read only TextBox262. Each box is tied to exactly one text box, so
                ' the six characters can change independently, and only TextBox261 to TextBox266
                ' feed this method.
                If TextBox262.Text = "B" Then PictureBox62.LoadAsync(MyPath_JARL & "\By.jpg")
                If TextBox262.Text = "C" Then PictureBox62.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox262.Text = "D" Then PictureBox62.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox262.Text = "E" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox262.Text = "F" Then PictureBox62.LoadAsync(MyPath_JARL & "\Fy.jpg")
                If TextBox262.Text = "G" Then PictureBox62.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox262.Text = "H" Then PictureBox62.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox262.Text = "I" Then PictureBox62.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox262.Text = "J" Then PictureBox62.LoadAsync(MyPath_JARL & "\Jy.jpg")
                If TextBox262.Text = "K" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox262.Text = "L" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox262.Text = "M" Then PictureBox62.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox262.Text = "N" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ny.jpg")
                If TextBox262.Text = "O" Then PictureBox62.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox262.Text = "P" Then PictureBox62.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox262.Text = "Q" Then PictureBox62.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox262.Text = "R" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ry.jpg")
                If TextBox262.Text = "S" Then PictureBox62.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox262.Text = "T" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ty.jpg")
                If TextBox262.Text = "U" Then PictureBox62.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox262.Text = "V" Then PictureBox62.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox262.Text = "W" Then PictureBox62.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox262.Text = "X" Then PictureBox62.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox262.Text = "Y" Then PictureBox62.LoadAsync(MyPath_JARL & "\Yy.jpg")
                If TextBox262.Text = "Z" Then PictureBox62.LoadAsync(MyPath_JARL & "\Zy.jpg")

                ' A file name depends only on the character and the layout, never on the position.
                ' A repeated character, such as "1" in both TextBox261 and TextBox262, loads the
                ' same 1y.jpg into two boxes.
                If TextBox262.Text = "1" Then PictureBox62.LoadAsync(MyPath_JARL & "\1y.jpg")
                If TextBox262.Text = "2" Then PictureBox62.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox262.Text = "3" Then PictureBox62.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox262.Text = "4" Then PictureBox62.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox262.Text = "5" Then PictureBox62.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox262.Text = "6" Then PictureBox62.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox262.Text = "7" Then PictureBox62.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox262.Text = "8" Then PictureBox62.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox262.Text = "9" Then PictureBox62.LoadAsync(MyPath_JARL & "\9y.jpg")
                If TextBox262.Text = "0" Then PictureBox62.LoadAsync(MyPath_JARL & "\0y.jpg")

                ' Empty text in position 2 also loads Xx.jpg. A shorter call sign can therefore
                ' show blanks in its unused positions rather than an old character, provided those
                ' text boxes are emptied before the call.
                If TextBox262.Text = "" Then PictureBox62.LoadAsync(MyPath_JARL & "\Xx.jpg")

                ' Invalidate only marks the box for repainting. The paint itself happens later,
                ' when the message loop handles it after this method has returned.
                PictureBox62.Invalidate()

                ' The third character drives PictureBox63, whose Y comes from THW_GetPTTOFF.
                If TextBox263.Text = "A" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ay.jpg")
                If TextBox263.Text = "B" Then PictureBox63.LoadAsync(MyPath_JARL & "\By.jpg")
                If TextBox263.Text = "C" Then PictureBox63.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox263.Text = "D" Then PictureBox63.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox263.Text = "E" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox263.Text = "F" Then PictureBox63.LoadAsync(MyPath_JARL & "\Fy.jpg")
                If TextBox263.Text = "G" Then PictureBox63.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox263.Text = "H" Then PictureBox63.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox263.Text = "I" Then PictureBox63.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox263.Text = "J" Then PictureBox63.LoadAsync(MyPath_JARL & "\Jy.jpg")
                If TextBox263.Text = "K" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox263.Text = "L" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox263.Text = "M" Then PictureBox63.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox263.Text = "N" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ny.jpg")
                If TextBox263.Text = "O" Then PictureBox63.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox263.Text = "P" Then PictureBox63.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox263.Text = "Q" Then PictureBox63.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox263.Text = "R" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ry.jpg")
                If TextBox263.Text = "S" Then PictureBox63.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox263.Text = "T" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ty.jpg")
                If TextBox263.Text = "U" Then PictureBox63.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox263.Text = "V" Then PictureBox63.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox263.Text = "W" Then PictureBox63.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox263.Text = "X" Then PictureBox63.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox263.Text = "Y" Then PictureBox63.LoadAsync(MyPath_JARL & "\Yy.jpg")
                If TextBox263.Text = "Z" Then PictureBox63.LoadAsync(MyPath_JARL & "\Zy.jpg")

                ' For position 3, text "7" loads 7y.jpg. As with every box, the digit tests run
                ' even when a letter test above has already matched.
                If TextBox263.Text = "1" Then PictureBox63.LoadAsync(MyPath_JARL & "\1y.jpg")
                If TextBox263.Text = "2" Then PictureBox63.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox263.Text = "3" Then PictureBox63.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox263.Text = "4" Then PictureBox63.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox263.Text = "5" Then PictureBox63.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox263.Text = "6" Then PictureBox63.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox263.Text = "7" Then PictureBox63.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox263.Text = "8" Then PictureBox63.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox263.Text = "9" Then PictureBox63.LoadAsync(MyPath_JARL & "\9y.jpg")
                If TextBox263.Text = "0" Then PictureBox63.LoadAsync(MyPath_JARL & "\0y.jpg")

                ' Empty text and unmatched text look different on screen. Empty text shows the
                ' blank Xx.jpg, while unmatched text leaves box 3 with whatever image it had
                ' before.
                If TextBox263.Text = "" Then PictureBox63.LoadAsync(MyPath_JARL & "\Xx.jpg")
                ' The repaint for box 3 is queued whatever its text was, even when no load
                ' started, so the box is redrawn with its current image at its possibly new
                ' location.
                PictureBox63.Invalidate()


                ' The fourth character drives PictureBox64 at Y 90.
                If TextBox264.Text = "A" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ay.jpg")
                ' Every test compares against a literal and uses a literal file name, rather than
                ' building the name from the text. Only the 37 listed values ever lead to a file
                ' path, and any other text never becomes part of a path.
                If TextBox264.Text = "B" Then PictureBox64.LoadAsync(MyPath_JARL & "\By.jpg")
                If TextBox264.Text = "C" Then PictureBox64.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox264.Text = "D" Then PictureBox64.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox264.Text = "E" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox264.Text = "F" Then PictureBox64.LoadAsync(MyPath_JARL & "\Fy.jpg")
                If TextBox264.Text = "G" Then PictureBox64.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox264.Text = "H" Then PictureBox64.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox264.Text = "I" Then PictureBox64.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox264.Text = "J" Then PictureBox64.LoadAsync(MyPath_JARL & "\Jy.jpg")
                If TextBox264.Text = "K" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox264.Text = "L" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox264.Text = "M" Then PictureBox64.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox264.Text = "N" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ny.jpg")
                If TextBox264.Text = "O" Then PictureBox64.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox264.Text = "P" Then PictureBox64.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox264.Text = "Q" Then PictureBox64.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox264.Text = "R" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ry.jpg")
                If TextBox264.Text = "S" Then PictureBox64.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox264.Text = "T" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ty.jpg")
                If TextBox264.Text = "U" Then PictureBox64.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox264.Text = "V" Then PictureBox64.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox264.Text = "W" Then PictureBox64.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox264.Text = "X" Then PictureBox64.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox264.Text = "Y" Then PictureBox64.LoadAsync(MyPath_JARL & "\Yy.jpg")
                If TextBox264.Text = "Z" Then PictureBox64.LoadAsync(MyPath_JARL & "\Zy.jpg")

                If TextBox264.Text = "1" Then PictureBox64.LoadAsync(MyPath_JARL & "\1y.jpg")
                If TextBox264.Text = "2" Then PictureBox64.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox264.Text = "3" Then PictureBox64.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox264.Text = "4" Then PictureBox64.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox264.Text = "5" Then PictureBox64.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox264.Text = "6" Then PictureBox64.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox264.Text = "7" Then PictureBox64.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox264.Text = "8" Then PictureBox64.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox264.Text = "9" Then PictureBox64.LoadAsync(MyPath_JARL & "\9y.jpg")
                If TextBox264.Text = "0" Then PictureBox64.LoadAsync(MyPath_JARL & "\0y.jpg")

                If TextBox264.Text = "" Then PictureBox64.LoadAsync(MyPath_JARL & "\Xx.jpg")
                PictureBox64.Invalidate()


                ' The fifth character drives PictureBox65 at Y 56.
                If TextBox265.Text = "A" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ay.jpg")
                ' Position 5 at Y 56 is the highest box with a literal Y. Only position 6 above it
                ' depends on a field for its place.
                If TextBox265.Text = "B" Then PictureBox65.LoadAsync(MyPath_JARL & "\By.jpg")
                If TextBox265.Text = "C" Then PictureBox65.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox265.Text = "D" Then PictureBox65.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox265.Text = "E" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox265.Text = "F" Then PictureBox65.LoadAsync(MyPath_JARL & "\Fy.jpg")
                If TextBox265.Text = "G" Then PictureBox65.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox265.Text = "H" Then PictureBox65.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox265.Text = "I" Then PictureBox65.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox265.Text = "J" Then PictureBox65.LoadAsync(MyPath_JARL & "\Jy.jpg")
                If TextBox265.Text = "K" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox265.Text = "L" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox265.Text = "M" Then PictureBox65.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox265.Text = "N" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ny.jpg")
                If TextBox265.Text = "O" Then PictureBox65.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox265.Text = "P" Then PictureBox65.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox265.Text = "Q" Then PictureBox65.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox265.Text = "R" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ry.jpg")
                If TextBox265.Text = "S" Then PictureBox65.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox265.Text = "T" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ty.jpg")
                If TextBox265.Text = "U" Then PictureBox65.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox265.Text = "V" Then PictureBox65.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox265.Text = "W" Then PictureBox65.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox265.Text = "X" Then PictureBox65.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox265.Text = "Y" Then PictureBox65.LoadAsync(MyPath_JARL & "\Yy.jpg")
                If TextBox265.Text = "Z" Then PictureBox65.LoadAsync(MyPath_JARL & "\Zy.jpg")

                If TextBox265.Text = "1" Then PictureBox65.LoadAsync(MyPath_JARL & "\1y.jpg")
                If TextBox265.Text = "2" Then PictureBox65.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox265.Text = "3" Then PictureBox65.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox265.Text = "4" Then PictureBox65.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox265.Text = "5" Then PictureBox65.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox265.Text = "6" Then PictureBox65.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox265.Text = "7" Then PictureBox65.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox265.Text = "8" Then PictureBox65.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox265.Text = "9" Then PictureBox65.LoadAsync(MyPath_JARL & "\9y.jpg")
                If TextBox265.Text = "0" Then PictureBox65.LoadAsync(MyPath_JARL & "\0y.jpg")

                If TextBox265.Text = "" Then PictureBox65.LoadAsync(MyPath_JARL & "\Xx.jpg")

                PictureBox65.Invalidate()


                ' The sixth character drives PictureBox66, the top box, whose Y comes from
                ' THW_PTTONOFF.
                If TextBox266.Text = "A" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ay.jpg")
                ' Position 6 is the box whose vertical placement can change at run time through
                ' THW_PTTONOFF. The image it shows depends only on TextBox266.
                If TextBox266.Text = "B" Then PictureBox66.LoadAsync(MyPath_JARL & "\By.jpg")
                If TextBox266.Text = "C" Then PictureBox66.LoadAsync(MyPath_JARL & "\Cy.jpg")
                If TextBox266.Text = "D" Then PictureBox66.LoadAsync(MyPath_JARL & "\Dy.jpg")
                If TextBox266.Text = "E" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ey.jpg")
                If TextBox266.Text = "F" Then PictureBox66.LoadAsync(MyPath_JARL & "\Fy.jpg")
                If TextBox266.Text = "G" Then PictureBox66.LoadAsync(MyPath_JARL & "\Gy.jpg")
                If TextBox266.Text = "H" Then PictureBox66.LoadAsync(MyPath_JARL & "\Hy.jpg")
                If TextBox266.Text = "I" Then PictureBox66.LoadAsync(MyPath_JARL & "\Iy.jpg")
                If TextBox266.Text = "J" Then PictureBox66.LoadAsync(MyPath_JARL & "\Jy.jpg")
                If TextBox266.Text = "K" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ky.jpg")
                If TextBox266.Text = "L" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ly.jpg")
                If TextBox266.Text = "M" Then PictureBox66.LoadAsync(MyPath_JARL & "\My.jpg")
                If TextBox266.Text = "N" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ny.jpg")
                If TextBox266.Text = "O" Then PictureBox66.LoadAsync(MyPath_JARL & "\Oy.jpg")
                If TextBox266.Text = "P" Then PictureBox66.LoadAsync(MyPath_JARL & "\Py.jpg")
                If TextBox266.Text = "Q" Then PictureBox66.LoadAsync(MyPath_JARL & "\Qy.jpg")
                If TextBox266.Text = "R" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ry.jpg")
                If TextBox266.Text = "S" Then PictureBox66.LoadAsync(MyPath_JARL & "\Sy.jpg")
                If TextBox266.Text = "T" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ty.jpg")
                If TextBox266.Text = "U" Then PictureBox66.LoadAsync(MyPath_JARL & "\Uy.jpg")
                If TextBox266.Text = "V" Then PictureBox66.LoadAsync(MyPath_JARL & "\Vy.jpg")
                If TextBox266.Text = "W" Then PictureBox66.LoadAsync(MyPath_JARL & "\Wy.jpg")
                If TextBox266.Text = "X" Then PictureBox66.LoadAsync(MyPath_JARL & "\Xy.jpg")
                If TextBox266.Text = "Y" Then PictureBox66.LoadAsync(MyPath_JARL & "\Yy.jpg")
                If TextBox266.Text = "Z" Then PictureBox66.LoadAsync(MyPath_JARL & "\Zy.jpg")

                If TextBox266.Text = "1" Then PictureBox66.LoadAsync(MyPath_JARL & "\1y.jpg")
                If TextBox266.Text = "2" Then PictureBox66.LoadAsync(MyPath_JARL & "\2y.jpg")
                If TextBox266.Text = "3" Then PictureBox66.LoadAsync(MyPath_JARL & "\3y.jpg")
                If TextBox266.Text = "4" Then PictureBox66.LoadAsync(MyPath_JARL & "\4y.jpg")
                If TextBox266.Text = "5" Then PictureBox66.LoadAsync(MyPath_JARL & "\5y.jpg")
                If TextBox266.Text = "6" Then PictureBox66.LoadAsync(MyPath_JARL & "\6y.jpg")
                If TextBox266.Text = "7" Then PictureBox66.LoadAsync(MyPath_JARL & "\7y.jpg")
                If TextBox266.Text = "8" Then PictureBox66.LoadAsync(MyPath_JARL & "\8y.jpg")
                If TextBox266.Text = "9" Then PictureBox66.LoadAsync(MyPath_JARL & "\9y.jpg")
                If TextBox266.Text = "0" Then PictureBox66.LoadAsync(MyPath_JARL & "\0y.jpg")

                ' Empty text in the last position gives the blank Xx.jpg. A call sign shorter than
                ' six characters then leaves a blank image at the top of the column, provided
                ' TextBox266 is empty.
                If TextBox266.Text = "" Then PictureBox66.LoadAsync(MyPath_JARL & "\Xx.jpg")
                ' This is the last repaint of the vertical block. If CheckBox14 is also checked,
                ' the block below moves every box again and issues a second load for each box
                ' whose text matches, all before this method returns.
                PictureBox66.Invalidate()


            End If

            ' This test is not an ElseIf of the vertical one. When both boxes are checked, this
            ' block runs last, and its locations, sizes and loads are the ones issued most
            ' recently.
            If CheckBox14.Checked = True Then                           '横表示

                ' In the horizontal layout THW_DUP becomes the shared Y value, where the vertical
                ' layout used it as X. X runs left to right from the first character: 170 + 34 ×
                ' (n − 1), so position 6 is at 170 + 34 × 5 = 340 and its right edge is at 368.
                PictureBox61.Location = New Point(170, THW_DUP)
                ' 28 wide plus a 6-pixel gap gives the 34-pixel X step, so neighbouring boxes
                ' never overlap.
                PictureBox61.Width = 28
                ' With Y THW_DUP and height 40, every horizontal box spans THW_DUP to THW_DUP +
                ' 40. The vertical layout used the same 40 as its width, so THW_DUP places a
                ' 40-pixel band in either orientation.
                PictureBox61.Height = 40

                ' 204 is 170 + 34. Box 1 ends at 170 + 28 = 198, which leaves a 6-pixel gap before
                ' this box.
                PictureBox62.Location = New Point(204, THW_DUP)
                PictureBox62.Width = 28
                PictureBox62.Height = 40

                ' 238 is 170 + 2 × 34, so box 3 spans 238 to 266. Unlike the vertical layout,
                ' every horizontal position is a literal, and no field takes part.
                PictureBox63.Location = New Point(238, THW_DUP)
                PictureBox63.Width = 28
                PictureBox63.Height = 40

                ' 272 is 170 + 3 × 34, so box 4 spans 272 to 300, 6 pixels short of box 5.
                PictureBox64.Location = New Point(272, THW_DUP)
                PictureBox64.Width = 28
                PictureBox64.Height = 40

                ' 306 is 170 + 4 × 34, so box 5 spans 306 to 334, leaving the usual 6 pixels
                ' before box 6.
                PictureBox65.Location = New Point(306, THW_DUP)
                PictureBox65.Width = 28
                PictureBox65.Height = 40

                PictureBox66.Location = New Point(340, THW_DUP)
                PictureBox66.Width = 28
                ' The row reads left to right from position 1, while the column put position 1 at
                ' the bottom. The first character is therefore leftmost here and lowest in the
                ' vertical layout.
                PictureBox66.Height = 40


                ' Horizontal images use the suffix "t" instead of "y", so "A" loads At.jpg. Both
                ' file sets are needed if both orientations are offered. The matching rules are
                ' the same as in the vertical block: exact text, at most one load per box, and no
                ' load at all for unmatched text.
                If TextBox261.Text = "A" Then PictureBox61.LoadAsync(MyPath_JARL & "\At.jpg")
                ' The letter and digit tests here repeat those of the vertical block with "t" in
                ' place of "y". Any change to the accepted characters must be made in both blocks
                ' for all six boxes, 12 groups of tests in all.
                If TextBox261.Text = "B" Then PictureBox61.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox261.Text = "C" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox261.Text = "D" Then PictureBox61.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox261.Text = "E" Then PictureBox61.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox261.Text = "F" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox261.Text = "G" Then PictureBox61.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox261.Text = "H" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox261.Text = "I" Then PictureBox61.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox261.Text = "J" Then PictureBox61.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox261.Text = "K" Then PictureBox61.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox261.Text = "L" Then PictureBox61.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox261.Text = "M" Then PictureBox61.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox261.Text = "N" Then PictureBox61.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox261.Text = "O" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox261.Text = "P" Then PictureBox61.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox261.Text = "Q" Then PictureBox61.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox261.Text = "R" Then PictureBox61.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox261.Text = "S" Then PictureBox61.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox261.Text = "T" Then PictureBox61.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox261.Text = "U" Then PictureBox61.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox261.Text = "V" Then PictureBox61.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox261.Text = "W" Then PictureBox61.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox261.Text = "X" Then PictureBox61.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox261.Text = "Y" Then PictureBox61.LoadAsync(MyPath_JARL & "\Yt.jpg")
                ' If both checkboxes are checked, this is the second load issued for PictureBox61
                ' in one call, after the "y" file above. When loads complete before returning, the
                ' "t" image replaces the "y" one.
                If TextBox261.Text = "Z" Then PictureBox61.LoadAsync(MyPath_JARL & "\Zt.jpg")

                If TextBox261.Text = "1" Then PictureBox61.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox261.Text = "2" Then PictureBox61.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox261.Text = "3" Then PictureBox61.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox261.Text = "4" Then PictureBox61.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox261.Text = "5" Then PictureBox61.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox261.Text = "6" Then PictureBox61.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox261.Text = "7" Then PictureBox61.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox261.Text = "8" Then PictureBox61.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox261.Text = "9" Then PictureBox61.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox261.Text = "0" Then PictureBox61.LoadAsync(MyPath_JARL & "\0t.jpg")
                ' Empty text loads the same Xx.jpg as in the vertical layout. That one file is
                ' shown in a 40 by 28 box there and in a 28 by 40 box here.
                If TextBox261.Text = "" Then PictureBox61.LoadAsync(MyPath_JARL & "\Xx.jpg")
                ' As in the vertical block, the image is loaded by now.
                PictureBox61.Invalidate()


                ' The second character drives PictureBox62 at X 204.
                If TextBox262.Text = "A" Then PictureBox62.LoadAsync(MyPath_JARL & "\At.jpg")
                ' Position 2 of the row reads TextBox262, the same source as position 2 of the
                ' column. Switching orientation keeps each character in its place within the call
                ' sign.
                If TextBox262.Text = "B" Then PictureBox62.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox262.Text = "C" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox262.Text = "D" Then PictureBox62.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox262.Text = "E" Then PictureBox62.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox262.Text = "F" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox262.Text = "G" Then PictureBox62.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox262.Text = "H" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox262.Text = "I" Then PictureBox62.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox262.Text = "J" Then PictureBox62.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox262.Text = "K" Then PictureBox62.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox262.Text = "L" Then PictureBox62.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox262.Text = "M" Then PictureBox62.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox262.Text = "N" Then PictureBox62.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox262.Text = "O" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox262.Text = "P" Then PictureBox62.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox262.Text = "Q" Then PictureBox62.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox262.Text = "R" Then PictureBox62.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox262.Text = "S" Then PictureBox62.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox262.Text = "T" Then PictureBox62.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox262.Text = "U" Then PictureBox62.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox262.Text = "V" Then PictureBox62.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox262.Text = "W" Then PictureBox62.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox262.Text = "X" Then PictureBox62.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox262.Text = "Y" Then PictureBox62.LoadAsync(MyPath_JARL & "\Yt.jpg")
                If TextBox262.Text = "Z" Then PictureBox62.LoadAsync(MyPath_JARL & "\Zt.jpg")

                ' The digit tests for position 2 of the row use the same "t" files as position 1,
                ' so "5" in either text box loads 5t.jpg.
                If TextBox262.Text = "1" Then PictureBox62.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox262.Text = "2" Then PictureBox62.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox262.Text = "3" Then PictureBox62.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox262.Text = "4" Then PictureBox62.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox262.Text = "5" Then PictureBox62.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox262.Text = "6" Then PictureBox62.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox262.Text = "7" Then PictureBox62.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox262.Text = "8" Then PictureBox62.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox262.Text = "9" Then PictureBox62.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox262.Text = "0" Then PictureBox62.LoadAsync(MyPath_JARL & "\0t.jpg")

                If TextBox262.Text = "" Then PictureBox62.LoadAsync(MyPath_JARL & "\Xx.jpg")
                PictureBox62.Invalidate()


                ' The third character drives PictureBox63 at X 238.
                If TextBox263.Text = "A" Then PictureBox63.LoadAsync(MyPath_JARL & "\At.jpg")
                If TextBox263.Text = "B" Then PictureBox63.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox263.Text = "C" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox263.Text = "D" Then PictureBox63.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox263.Text = "E" Then PictureBox63.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox263.Text = "F" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox263.Text = "G" Then PictureBox63.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox263.Text = "H" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox263.Text = "I" Then PictureBox63.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox263.Text = "J" Then PictureBox63.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox263.Text = "K" Then PictureBox63.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox263.Text = "L" Then PictureBox63.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox263.Text = "M" Then PictureBox63.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox263.Text = "N" Then PictureBox63.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox263.Text = "O" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox263.Text = "P" Then PictureBox63.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox263.Text = "Q" Then PictureBox63.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox263.Text = "R" Then PictureBox63.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox263.Text = "S" Then PictureBox63.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox263.Text = "T" Then PictureBox63.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox263.Text = "U" Then PictureBox63.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox263.Text = "V" Then PictureBox63.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox263.Text = "W" Then PictureBox63.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox263.Text = "X" Then PictureBox63.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox263.Text = "Y" Then PictureBox63.LoadAsync(MyPath_JARL & "\Yt.jpg")
                If TextBox263.Text = "Z" Then PictureBox63.LoadAsync(MyPath_JARL & "\Zt.jpg")

                If TextBox263.Text = "1" Then PictureBox63.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox263.Text = "2" Then PictureBox63.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox263.Text = "3" Then PictureBox63.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox263.Text = "4" Then PictureBox63.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox263.Text = "5" Then PictureBox63.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox263.Text = "6" Then PictureBox63.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox263.Text = "7" Then PictureBox63.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox263.Text = "8" Then PictureBox63.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox263.Text = "9" Then PictureBox63.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox263.Text = "0" Then PictureBox63.LoadAsync(MyPath_JARL & "\0t.jpg")

                If TextBox263.Text = "" Then PictureBox63.LoadAsync(MyPath_JARL & "\Xx.jpg")
                PictureBox63.Invalidate()


                ' The fourth character drives PictureBox64 at X 272.
                If TextBox264.Text = "A" Then PictureBox64.LoadAsync(MyPath_JARL & "\At.jpg")
                If TextBox264.Text = "B" Then PictureBox64.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox264.Text = "C" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox264.Text = "D" Then PictureBox64.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox264.Text = "E" Then PictureBox64.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox264.Text = "F" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox264.Text = "G" Then PictureBox64.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox264.Text = "H" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox264.Text = "I" Then PictureBox64.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox264.Text = "J" Then PictureBox64.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox264.Text = "K" Then PictureBox64.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox264.Text = "L" Then PictureBox64.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox264.Text = "M" Then PictureBox64.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox264.Text = "N" Then PictureBox64.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox264.Text = "O" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox264.Text = "P" Then PictureBox64.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox264.Text = "Q" Then PictureBox64.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox264.Text = "R" Then PictureBox64.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox264.Text = "S" Then PictureBox64.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox264.Text = "T" Then PictureBox64.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox264.Text = "U" Then PictureBox64.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox264.Text = "V" Then PictureBox64.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox264.Text = "W" Then PictureBox64.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox264.Text = "X" Then PictureBox64.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox264.Text = "Y" Then PictureBox64.LoadAsync(MyPath_JARL & "\Yt.jpg")
                If TextBox264.Text = "Z" Then PictureBox64.LoadAsync(MyPath_JARL & "\Zt.jpg")

                If TextBox264.Text = "1" Then PictureBox64.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox264.Text = "2" Then PictureBox64.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox264.Text = "3" Then PictureBox64.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox264.Text = "4" Then PictureBox64.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox264.Text = "5" Then PictureBox64.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox264.Text = "6" Then PictureBox64.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox264.Text = "7" Then PictureBox64.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox264.Text = "8" Then PictureBox64.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox264.Text = "9" Then PictureBox64.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox264.Text = "0" Then PictureBox64.LoadAsync(MyPath_JARL & "\0t.jpg")

                If TextBox264.Text = "" Then PictureBox64.LoadAsync(MyPath_JARL & "\Xx.jpg")
                PictureBox64.Invalidate()


                ' The fifth character drives PictureBox65 at X 306.
                If TextBox265.Text = "A" Then PictureBox65.LoadAsync(MyPath_JARL & "\At.jpg")
                ' Position 5 sits at X 306 in the row and reads TextBox265, the same source as the
                ' column's fifth box at Y 56.
                If TextBox265.Text = "B" Then PictureBox65.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox265.Text = "C" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox265.Text = "D" Then PictureBox65.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox265.Text = "E" Then PictureBox65.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox265.Text = "F" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox265.Text = "G" Then PictureBox65.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox265.Text = "H" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox265.Text = "I" Then PictureBox65.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox265.Text = "J" Then PictureBox65.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox265.Text = "K" Then PictureBox65.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox265.Text = "L" Then PictureBox65.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox265.Text = "M" Then PictureBox65.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox265.Text = "N" Then PictureBox65.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox265.Text = "O" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox265.Text = "P" Then PictureBox65.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox265.Text = "Q" Then PictureBox65.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox265.Text = "R" Then PictureBox65.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox265.Text = "S" Then PictureBox65.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox265.Text = "T" Then PictureBox65.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox265.Text = "U" Then PictureBox65.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox265.Text = "V" Then PictureBox65.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox265.Text = "W" Then PictureBox65.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox265.Text = "X" Then PictureBox65.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox265.Text = "Y" Then PictureBox65.LoadAsync(MyPath_JARL & "\Yt.jpg")
                If TextBox265.Text = "Z" Then PictureBox65.LoadAsync(MyPath_JARL & "\Zt.jpg")

                If TextBox265.Text = "1" Then PictureBox65.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox265.Text = "2" Then PictureBox65.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox265.Text = "3" Then PictureBox65.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox265.Text = "4" Then PictureBox65.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox265.Text = "5" Then PictureBox65.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox265.Text = "6" Then PictureBox65.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox265.Text = "7" Then PictureBox65.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox265.Text = "8" Then PictureBox65.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox265.Text = "9" Then PictureBox65.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox265.Text = "0" Then PictureBox65.LoadAsync(MyPath_JARL & "\0t.jpg")

                If TextBox265.Text = "" Then PictureBox65.LoadAsync(MyPath_JARL & "\Xx.jpg")
                PictureBox65.Invalidate()


                ' The sixth character drives PictureBox66 at X 340, the rightmost box.
                If TextBox266.Text = "A" Then PictureBox66.LoadAsync(MyPath_JARL & "\At.jpg")
                ' In this layout position 6 has a literal X of 340, where in the column its Y came
                ' from THW_PTTONOFF.
                If TextBox266.Text = "B" Then PictureBox66.LoadAsync(MyPath_JARL & "\Bt.jpg")
                If TextBox266.Text = "C" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ct.jpg")
                If TextBox266.Text = "D" Then PictureBox66.LoadAsync(MyPath_JARL & "\Dt.jpg")
                If TextBox266.Text = "E" Then PictureBox66.LoadAsync(MyPath_JARL & "\Et.jpg")
                If TextBox266.Text = "F" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ft.jpg")
                If TextBox266.Text = "G" Then PictureBox66.LoadAsync(MyPath_JARL & "\Gt.jpg")
                If TextBox266.Text = "H" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ht.jpg")
                If TextBox266.Text = "I" Then PictureBox66.LoadAsync(MyPath_JARL & "\It.jpg")
                If TextBox266.Text = "J" Then PictureBox66.LoadAsync(MyPath_JARL & "\Jt.jpg")
                If TextBox266.Text = "K" Then PictureBox66.LoadAsync(MyPath_JARL & "\Kt.jpg")
                If TextBox266.Text = "L" Then PictureBox66.LoadAsync(MyPath_JARL & "\Lt.jpg")
                If TextBox266.Text = "M" Then PictureBox66.LoadAsync(MyPath_JARL & "\Mt.jpg")
                If TextBox266.Text = "N" Then PictureBox66.LoadAsync(MyPath_JARL & "\Nt.jpg")
                If TextBox266.Text = "O" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ot.jpg")
                If TextBox266.Text = "P" Then PictureBox66.LoadAsync(MyPath_JARL & "\Pt.jpg")
                If TextBox266.Text = "Q" Then PictureBox66.LoadAsync(MyPath_JARL & "\Qt.jpg")
                If TextBox266.Text = "R" Then PictureBox66.LoadAsync(MyPath_JARL & "\Rt.jpg")
                If TextBox266.Text = "S" Then PictureBox66.LoadAsync(MyPath_JARL & "\St.jpg")
                If TextBox266.Text = "T" Then PictureBox66.LoadAsync(MyPath_JARL & "\Tt.jpg")
                If TextBox266.Text = "U" Then PictureBox66.LoadAsync(MyPath_JARL & "\Ut.jpg")
                If TextBox266.Text = "V" Then PictureBox66.LoadAsync(MyPath_JARL & "\Vt.jpg")
                If TextBox266.Text = "W" Then PictureBox66.LoadAsync(MyPath_JARL & "\Wt.jpg")
                If TextBox266.Text = "X" Then PictureBox66.LoadAsync(MyPath_JARL & "\Xt.jpg")
                If TextBox266.Text = "Y" Then PictureBox66.LoadAsync(MyPath_JARL & "\Yt.jpg")
                If TextBox266.Text = "Z" Then PictureBox66.LoadAsync(MyPath_JARL & "\Zt.jpg")

                ' These are the last digit tests in the method. After them only the blank test,
                ' this box's repaint and the shared PictureBox1 repaint remain.
                If TextBox266.Text = "1" Then PictureBox66.LoadAsync(MyPath_JARL & "\1t.jpg")
                If TextBox266.Text = "2" Then PictureBox66.LoadAsync(MyPath_JARL & "\2t.jpg")
                If TextBox266.Text = "3" Then PictureBox66.LoadAsync(MyPath_JARL & "\3t.jpg")
                If TextBox266.Text = "4" Then PictureBox66.LoadAsync(MyPath_JARL & "\4t.jpg")
                If TextBox266.Text = "5" Then PictureBox66.LoadAsync(MyPath_JARL & "\5t.jpg")
                If TextBox266.Text = "6" Then PictureBox66.LoadAsync(MyPath_JARL & "\6t.jpg")
                If TextBox266.Text = "7" Then PictureBox66.LoadAsync(MyPath_JARL & "\7t.jpg")
                If TextBox266.Text = "8" Then PictureBox66.LoadAsync(MyPath_JARL & "\8t.jpg")
                If TextBox266.Text = "9" Then PictureBox66.LoadAsync(MyPath_JARL & "\9t.jpg")
                If TextBox266.Text = "0" Then PictureBox66.LoadAsync(MyPath_JARL & "\0t.jpg")

                ' Empty text here puts the blank Xx.jpg at the right end of the row. A
                ' five-character entry with TextBox266 empty shows a blank box from X 340 to 368.
                If TextBox266.Text = "" Then PictureBox66.LoadAsync(MyPath_JARL & "\Xx.jpg")
                ' This is the last repaint for a single box. PictureBox1 is invalidated after the
                ' End If, so its repaint is queued after those of all six boxes.
                PictureBox66.Invalidate()


            End If
            ' This runs after both blocks and whatever the checkboxes hold, so PictureBox1 is
            ' repainted on every successful call, even when no layout was applied.
            PictureBox1.Invalidate()


        Catch ex As Exception

            ' The error is shown and swallowed, so the caller carries on. If the exception came
            ' partway through, the boxes already handled keep their new position and load, and the
            ' rest are left as they were.
            MessageBox.Show("JARL CALL Print         Error  ! !  JARL_CALL_SET" & vbCrLf & "エラー内容:" & ex.Message)
        End Try

    End Sub




End Class
