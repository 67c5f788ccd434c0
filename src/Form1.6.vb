Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Include Form-Designer generated code."

    'このコードはデザイナによって必要です。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        Me.PictureBox16.Location = New System.Drawing.Point(THW_TEISEI, 151)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 243
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.Location = New System.Drawing.Point(THW_Get_FREQ, 125)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 242
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.Location = New System.Drawing.Point(THW_TEISEI, 125)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 241
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.Location = New System.Drawing.Point(THW_Get_FREQ, 99)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 240
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Location = New System.Drawing.Point(THW_PTTON, THW_Get_CALL)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 239
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Location = New System.Drawing.Point(THW_Get_FREQ, 73)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(96, THW_TEISEI)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 238
        Me.PictureBox11.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Location = New System.Drawing.Point(THW_TEISEI, 73)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 237
        Me.PictureBox10.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Location = New System.Drawing.Point(52, THW_TEISEI)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(182, THW_PTTOFF)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 236
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Location = New System.Drawing.Point(276, 29)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(258, 29)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 232
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(351, 306)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(127, 85)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 231
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Location = New System.Drawing.Point(286, 73)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(291, 42)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 233
        Me.PictureBox5.TabStop = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, THW_REMARKS1)
        Me.Label45.TabIndex = 235
        Me.Label45.Text = "0928-1010p_Ver2016.10.09"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Location = New System.Drawing.Point(286, 326)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 234
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.F1_TextBox1)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox2)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox3)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox4)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox5)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox10)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox6)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox7)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox8)
        Me.GroupBox32.Controls.Add(Me.F1_TextBox9)
        Me.GroupBox32.Location = New System.Drawing.Point(928, 543)
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.Size = New System.Drawing.Size(38, 235)
        Me.GroupBox32.TabIndex = 265
        Me.GroupBox32.TabStop = False
        Me.GroupBox32.Text = "F1"
        Me.GroupBox32.Visible = False
        '
        'F1_TextBox1
        '
        Me.F1_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS2)
        Me.F1_TextBox1.Name = "F1_TextBox1"
        Me.F1_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.F1_TextBox1.TabIndex = 9
        Me.F1_TextBox1.Text = "Microsoft Sans Serif"
        '
        'F1_TextBox2
        '
        Me.F1_TextBox2.Location = New System.Drawing.Point(7, 39)
        Me.F1_TextBox2.Name = "F1_TextBox2"
        Me.F1_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox2.TabIndex = 8
        Me.F1_TextBox2.Text = "18"
        '
        'F1_TextBox3
        '
        Me.F1_TextBox3.Location = New System.Drawing.Point(7, 61)
        Me.F1_TextBox3.Name = "F1_TextBox3"
        Me.F1_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox3.TabIndex = 7
        Me.F1_TextBox3.Text = "Red"
        '
        'F1_TextBox4
        '
        Me.F1_TextBox4.Location = New System.Drawing.Point(7, 81)
        Me.F1_TextBox4.Name = "F1_TextBox4"
        Me.F1_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox4.TabIndex = 6
        Me.F1_TextBox4.Text = "True"
        '
        'F1_TextBox5
        '
        Me.F1_TextBox5.Location = New System.Drawing.Point(7, THW_Get_HIS)
        Me.F1_TextBox5.Name = "F1_TextBox5"
        Me.F1_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox5.TabIndex = 5
        Me.F1_TextBox5.Text = "False"
        '
        'F1_TextBox10
        '
        Me.F1_TextBox10.Location = New System.Drawing.Point(7, 204)
        Me.F1_TextBox10.Name = "F1_TextBox10"
        Me.F1_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox10.TabIndex = 0
        '
        'F1_TextBox6
        '
        Me.F1_TextBox6.Location = New System.Drawing.Point(7, THW_GetPTTONOFF)
        Me.F1_TextBox6.Name = "F1_TextBox6"
        Me.F1_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox6.TabIndex = 4
        Me.F1_TextBox6.Text = "False"
        '
        'F1_TextBox7
        '
        Me.F1_TextBox7.Location = New System.Drawing.Point(7, 141)
        Me.F1_TextBox7.Name = "F1_TextBox7"
        Me.F1_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox7.TabIndex = 3
        Me.F1_TextBox7.Text = "Bold"
        '
        'F1_TextBox8
        '
        Me.F1_TextBox8.Location = New System.Drawing.Point(7, 161)
        Me.F1_TextBox8.Name = "F1_TextBox8"
        Me.F1_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox8.TabIndex = 2
        Me.F1_TextBox8.Text = "Yellow"
        '
        'F1_TextBox9
        '
        Me.F1_TextBox9.Location = New System.Drawing.Point(7, 180)
        Me.F1_TextBox9.Name = "F1_TextBox9"
        Me.F1_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.F1_TextBox9.TabIndex = 1
        Me.F1_TextBox9.Text = "Black"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.F2_TextBox1)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox2)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox3)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox4)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox5)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox6)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox7)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox8)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox9)
        Me.GroupBox33.Controls.Add(Me.F2_TextBox10)
        Me.GroupBox33.Location = New System.Drawing.Point(969, 544)
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.Size = New System.Drawing.Size(39, 237)
        Me.GroupBox33.TabIndex = 266
        Me.GroupBox33.TabStop = False
        Me.GroupBox33.Text = "F2"
        Me.GroupBox33.Visible = False
        '
        'F2_TextBox1
        '
        Me.F2_TextBox1.Location = New System.Drawing.Point(6, THW_PTTONOFF)
        Me.F2_TextBox1.Name = "F2_TextBox1"
        Me.F2_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.F2_TextBox1.TabIndex = 9
        Me.F2_TextBox1.Text = "Microsoft Sans Serif"
        '
        'F2_TextBox2
        '
        Me.F2_TextBox2.Location = New System.Drawing.Point(7, 39)
        Me.F2_TextBox2.Name = "F2_TextBox2"
        Me.F2_TextBox2.Size = New System.Drawing.Size(THW_SPOINT, THW_SPOINT)
        Me.F2_TextBox2.TabIndex = 8
        Me.F2_TextBox2.Text = "18"
        '
        'F2_TextBox3
        '
        Me.F2_TextBox3.Location = New System.Drawing.Point(6, 61)
        Me.F2_TextBox3.Name = "F2_TextBox3"
        Me.F2_TextBox3.Size = New System.Drawing.Size(THW_TEISEI, THW_SPOINT)
        Me.F2_TextBox3.TabIndex = 7
        Me.F2_TextBox3.Text = "Red"
        '
        'F2_TextBox4
        '
        Me.F2_TextBox4.Location = New System.Drawing.Point(7, 86)
        Me.F2_TextBox4.Name = "F2_TextBox4"
        Me.F2_TextBox4.Size = New System.Drawing.Size(THW_TEISEI, THW_SPOINT)
        Me.F2_TextBox4.TabIndex = 6
        Me.F2_TextBox4.Text = "True"
        '
        'F2_TextBox5
        '
        Me.F2_TextBox5.Location = New System.Drawing.Point(8, THW_Get_MODE)
        Me.F2_TextBox5.Name = "F2_TextBox5"
        Me.F2_TextBox5.Size = New System.Drawing.Size(THW_SPOINT, THW_SPOINT)
        Me.F2_TextBox5.TabIndex = 5
        Me.F2_TextBox5.Text = "False"
        '
        'F2_TextBox6
        '
        Me.F2_TextBox6.Location = New System.Drawing.Point(7, 127)
        Me.F2_TextBox6.Name = "F2_TextBox6"
        Me.F2_TextBox6.Size = New System.Drawing.Size(THW_SPOINT, THW_SPOINT)
        Me.F2_TextBox6.TabIndex = 4
        Me.F2_TextBox6.Text = "False"
        '
        'F2_TextBox7
        '
        Me.F2_TextBox7.Location = New System.Drawing.Point(6, 146)
        Me.F2_TextBox7.Name = "F2_TextBox7"
        Me.F2_TextBox7.Size = New System.Drawing.Size(THW_TEISEI, THW_SPOINT)
        Me.F2_TextBox7.TabIndex = 3
        Me.F2_TextBox7.Text = "Bold"
        '
        'F2_TextBox8
        '
        Me.F2_TextBox8.Location = New System.Drawing.Point(7, 166)
        Me.F2_TextBox8.Name = "F2_TextBox8"
        Me.F2_TextBox8.Size = New System.Drawing.Size(THW_SPOINT, THW_SPOINT)
        Me.F2_TextBox8.TabIndex = 2
        Me.F2_TextBox8.Text = "Yellow"
        '
        'F2_TextBox9
        '
        Me.F2_TextBox9.Location = New System.Drawing.Point(6, 186)
        Me.F2_TextBox9.Name = "F2_TextBox9"
        Me.F2_TextBox9.Size = New System.Drawing.Size(THW_TEISEI, THW_SPOINT)
        Me.F2_TextBox9.TabIndex = 1
        Me.F2_TextBox9.Text = "Black"
        '
        'F2_TextBox10
        '
        Me.F2_TextBox10.Location = New System.Drawing.Point(6, 206)
        Me.F2_TextBox10.Name = "F2_TextBox10"
        Me.F2_TextBox10.Size = New System.Drawing.Size(THW_TEISEI, THW_SPOINT)
        Me.F2_TextBox10.TabIndex = 0
        '
        'PictureBox38
        '
        Me.PictureBox38.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox38.Location = New System.Drawing.Point(205, 184)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(THW_Get_GL, 29)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 267
        Me.PictureBox38.TabStop = False
        Me.PictureBox38.Visible = False
        '
        'PictureBox40
        '
        Me.PictureBox40.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox40.Location = New System.Drawing.Point(220, 228)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(25, 60)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 270
        Me.PictureBox40.TabStop = False
        Me.PictureBox40.Visible = False
        '
        'PictureBox42
        '
        Me.PictureBox42.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox42.Location = New System.Drawing.Point(262, 229)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(25, 60)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 271
        Me.PictureBox42.TabStop = False
        Me.PictureBox42.Visible = False
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox1)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox2)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox3)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox4)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox5)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox7)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox6)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox8)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox9)
        Me.GroupBox42.Controls.Add(Me.Rem_TextBox10)
        Me.GroupBox42.Location = New System.Drawing.Point(1014, 546)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(46, 227)
        Me.GroupBox42.TabIndex = 273
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Rem"
        Me.GroupBox42.Visible = False
        '
        'Rem_TextBox1
        '
        Me.Rem_TextBox1.Location = New System.Drawing.Point(9, 16)
        Me.Rem_TextBox1.Name = "Rem_TextBox1"
        Me.Rem_TextBox1.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.Rem_TextBox1.TabIndex = THW_QSL
        Me.Rem_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Rem_TextBox2
        '
        Me.Rem_TextBox2.Location = New System.Drawing.Point(THW_QSL, 33)
        Me.Rem_TextBox2.Name = "Rem_TextBox2"
        Me.Rem_TextBox2.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rem_TextBox2.TabIndex = 8
        Me.Rem_TextBox2.Text = "12"
        '
        'Rem_TextBox3
        '
        Me.Rem_TextBox3.Location = New System.Drawing.Point(8, 51)
        Me.Rem_TextBox3.Name = "Rem_TextBox3"
        Me.Rem_TextBox3.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rem_TextBox3.TabIndex = 7
        Me.Rem_TextBox3.Text = "Red"
        '
        'Rem_TextBox4
        '
        Me.Rem_TextBox4.Location = New System.Drawing.Point(THW_QSL, 70)
        Me.Rem_TextBox4.Name = "Rem_TextBox4"
        Me.Rem_TextBox4.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rem_TextBox4.TabIndex = 6
        Me.Rem_TextBox4.Text = "True"
        '
        'Rem_TextBox5
        '
        Me.Rem_TextBox5.Location = New System.Drawing.Point(THW_QSL, 87)
        Me.Rem_TextBox5.Name = "Rem_TextBox5"
        Me.Rem_TextBox5.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rem_TextBox5.TabIndex = 5
        Me.Rem_TextBox5.Text = "False"
        '
        'Rem_TextBox7
        '
        Me.Rem_TextBox7.Location = New System.Drawing.Point(THW_QTH, 129)
        Me.Rem_TextBox7.Name = "Rem_TextBox7"
        Me.Rem_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.Rem_TextBox7.TabIndex = 4
        Me.Rem_TextBox7.Text = "Bold"
        '
        'Rem_TextBox6
        '
        Me.Rem_TextBox6.Location = New System.Drawing.Point(THW_QTH, THW_Get_QSL)
        Me.Rem_TextBox6.Name = "Rem_TextBox6"
        Me.Rem_TextBox6.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rem_TextBox6.TabIndex = 0
        Me.Rem_TextBox6.Text = "False"
        '
        'Rem_TextBox8
        '
        Me.Rem_TextBox8.Location = New System.Drawing.Point(THW_QTH, 152)
        Me.Rem_TextBox8.Name = "Rem_TextBox8"
        Me.Rem_TextBox8.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rem_TextBox8.TabIndex = 3
        Me.Rem_TextBox8.Text = "Yellow"
        '
        'Rem_TextBox9
        '
        Me.Rem_TextBox9.Location = New System.Drawing.Point(THW_REMARKS1, 176)
        Me.Rem_TextBox9.Name = "Rem_TextBox9"
        Me.Rem_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.Rem_TextBox9.TabIndex = 2
        Me.Rem_TextBox9.Text = "Black"
        '
        'Rem_TextBox10
        '
        Me.Rem_TextBox10.Location = New System.Drawing.Point(16, 199)
        Me.Rem_TextBox10.Name = "Rem_TextBox10"
        Me.Rem_TextBox10.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rem_TextBox10.TabIndex = 1
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox1)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox2)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox3)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox4)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox5)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox7)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox6)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox8)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox9)
        Me.GroupBox43.Controls.Add(Me.Rig_TextBox10)
        Me.GroupBox43.Location = New System.Drawing.Point(844, 541)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(40, 222)
        Me.GroupBox43.TabIndex = 274
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "RIG"
        Me.GroupBox43.Visible = False
        '
        'Rig_TextBox1
        '
        Me.Rig_TextBox1.Location = New System.Drawing.Point(7, THW_PTTONOFF)
        Me.Rig_TextBox1.Name = "Rig_TextBox1"
        Me.Rig_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rig_TextBox1.TabIndex = 9
        Me.Rig_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Rig_TextBox2
        '
        Me.Rig_TextBox2.Location = New System.Drawing.Point(7, 43)
        Me.Rig_TextBox2.Name = "Rig_TextBox2"
        Me.Rig_TextBox2.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rig_TextBox2.TabIndex = 8
        Me.Rig_TextBox2.Text = "12"
        '
        'Rig_TextBox3
        '
        Me.Rig_TextBox3.Location = New System.Drawing.Point(7, 59)
        Me.Rig_TextBox3.Name = "Rig_TextBox3"
        Me.Rig_TextBox3.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rig_TextBox3.TabIndex = 7
        Me.Rig_TextBox3.Text = "Red"
        '
        'Rig_TextBox4
        '
        Me.Rig_TextBox4.Location = New System.Drawing.Point(7, 77)
        Me.Rig_TextBox4.Name = "Rig_TextBox4"
        Me.Rig_TextBox4.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rig_TextBox4.TabIndex = 6
        Me.Rig_TextBox4.Text = "True"
        '
        'Rig_TextBox5
        '
        Me.Rig_TextBox5.Location = New System.Drawing.Point(7, 96)
        Me.Rig_TextBox5.Name = "Rig_TextBox5"
        Me.Rig_TextBox5.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rig_TextBox5.TabIndex = 5
        Me.Rig_TextBox5.Text = "False"
        '
        'Rig_TextBox7
        '
        Me.Rig_TextBox7.Location = New System.Drawing.Point(7, 132)
        Me.Rig_TextBox7.Name = "Rig_TextBox7"
        Me.Rig_TextBox7.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rig_TextBox7.TabIndex = 4
        Me.Rig_TextBox7.Text = "Bold"
        '
        'Rig_TextBox6
        '
        Me.Rig_TextBox6.Location = New System.Drawing.Point(7, THW_Get_REMARKS1)
        Me.Rig_TextBox6.Name = "Rig_TextBox6"
        Me.Rig_TextBox6.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rig_TextBox6.TabIndex = 0
        Me.Rig_TextBox6.Text = "False"
        '
        'Rig_TextBox8
        '
        Me.Rig_TextBox8.Location = New System.Drawing.Point(7, 148)
        Me.Rig_TextBox8.Name = "Rig_TextBox8"
        Me.Rig_TextBox8.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rig_TextBox8.TabIndex = 3
        Me.Rig_TextBox8.Text = "Yellow"
        '
        'Rig_TextBox9
        '
        Me.Rig_TextBox9.Location = New System.Drawing.Point(7, 168)
        Me.Rig_TextBox9.Name = "Rig_TextBox9"
        Me.Rig_TextBox9.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Rig_TextBox9.TabIndex = 2
        Me.Rig_TextBox9.Text = "Black"
        '
        'Rig_TextBox10
        '
        Me.Rig_TextBox10.Location = New System.Drawing.Point(7, 190)
        Me.Rig_TextBox10.Name = "Rig_TextBox10"
        Me.Rig_TextBox10.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Rig_TextBox10.TabIndex = 1
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox1)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox2)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox3)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox4)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox5)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox7)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox6)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox8)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox9)
        Me.GroupBox44.Controls.Add(Me.Qth_TextBox10)
        Me.GroupBox44.Location = New System.Drawing.Point(887, 543)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(35, 232)
        Me.GroupBox44.TabIndex = 275
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Qth"
        Me.GroupBox44.Visible = False
        '
        'Qth_TextBox1
        '
        Me.Qth_TextBox1.Location = New System.Drawing.Point(7, 16)
        Me.Qth_TextBox1.Name = "Qth_TextBox1"
        Me.Qth_TextBox1.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox1.TabIndex = 9
        Me.Qth_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Qth_TextBox2
        '
        Me.Qth_TextBox2.Location = New System.Drawing.Point(7, 38)
        Me.Qth_TextBox2.Name = "Qth_TextBox2"
        Me.Qth_TextBox2.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox2.TabIndex = 8
        Me.Qth_TextBox2.Text = "12"
        '
        'Qth_TextBox3
        '
        Me.Qth_TextBox3.Location = New System.Drawing.Point(7, 63)
        Me.Qth_TextBox3.Name = "Qth_TextBox3"
        Me.Qth_TextBox3.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox3.TabIndex = 7
        Me.Qth_TextBox3.Text = "Red"
        '
        'Qth_TextBox4
        '
        Me.Qth_TextBox4.Location = New System.Drawing.Point(7, 82)
        Me.Qth_TextBox4.Name = "Qth_TextBox4"
        Me.Qth_TextBox4.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox4.TabIndex = 6
        Me.Qth_TextBox4.Text = "True"
        '
        'Qth_TextBox5
        '
        Me.Qth_TextBox5.Location = New System.Drawing.Point(7, THW_Get_CALL)
        Me.Qth_TextBox5.Name = "Qth_TextBox5"
        Me.Qth_TextBox5.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox5.TabIndex = 5
        Me.Qth_TextBox5.Text = "False"
        '
        'Qth_TextBox7
        '
        Me.Qth_TextBox7.Location = New System.Drawing.Point(7, 143)
        Me.Qth_TextBox7.Name = "Qth_TextBox7"
        Me.Qth_TextBox7.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox7.TabIndex = 4
        Me.Qth_TextBox7.Text = "Bold"
        '
        'Qth_TextBox6
        '
        Me.Qth_TextBox6.Location = New System.Drawing.Point(7, THW_GetPTTON)
        Me.Qth_TextBox6.Name = "Qth_TextBox6"
        Me.Qth_TextBox6.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox6.TabIndex = 0
        Me.Qth_TextBox6.Text = "False"
        '
        'Qth_TextBox8
        '
        Me.Qth_TextBox8.Location = New System.Drawing.Point(7, 162)
        Me.Qth_TextBox8.Name = "Qth_TextBox8"
        Me.Qth_TextBox8.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox8.TabIndex = 3
        Me.Qth_TextBox8.Text = "Yellow"
        '
        'Qth_TextBox9
        '
        Me.Qth_TextBox9.Location = New System.Drawing.Point(7, 184)
        Me.Qth_TextBox9.Name = "Qth_TextBox9"
        Me.Qth_TextBox9.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox9.TabIndex = 2
        Me.Qth_TextBox9.Text = "Black"
        '
        'Qth_TextBox10
        '
        Me.Qth_TextBox10.Location = New System.Drawing.Point(7, 203)
        Me.Qth_TextBox10.Name = "Qth_TextBox10"
        Me.Qth_TextBox10.Size = New System.Drawing.Size(THW_PTTONOFF, THW_SPOINT)
        Me.Qth_TextBox10.TabIndex = 1
        '
        'PictureBox47
        '
        Me.PictureBox47.BackColor = System.Drawing.Color.Blue
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Location = New System.Drawing.Point(309, 241)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.PictureBox47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox47.TabIndex = 276
        Me.PictureBox47.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'PictureBox48
        '
        Me.PictureBox48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox48.Location = New System.Drawing.Point(350, 218)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.PictureBox48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox48.TabIndex = 277
        Me.PictureBox48.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox49.Location = New System.Drawing.Point(366, 256)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(31, THW_TEISEIDATAUP)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox49.TabIndex = 278
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox50.Location = New System.Drawing.Point(464, 248)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox50.TabIndex = 279
        Me.PictureBox50.TabStop = False
        '
        'PictureBox52
        '
        Me.PictureBox52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox52.Location = New System.Drawing.Point(489, 286)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(30, THW_TEISEIDATAUP)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox52.TabIndex = 281
        Me.PictureBox52.TabStop = False
        '
        'PictureBox51
        '
        Me.PictureBox51.BackColor = System.Drawing.Color.White
        Me.PictureBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox51.Location = New System.Drawing.Point(248, 128)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(THW_ALL, THW_TEISEI)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox51.TabIndex = 284
        Me.PictureBox51.TabStop = False
        '
        'PictureBox53
        '
        Me.PictureBox53.BackColor = System.Drawing.Color.White
        Me.PictureBox53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox53.Location = New System.Drawing.Point(248, 158)
        Me.PictureBox53.Name = "PictureBox53"
        Me.PictureBox53.Size = New System.Drawing.Size(THW_ALL, THW_TEISEI)
        Me.PictureBox53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox53.TabIndex = 285
        Me.PictureBox53.TabStop = False
        '
        'PictureBox61
        '
        Me.PictureBox61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox61.Location = New System.Drawing.Point(6, 200)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox61.TabIndex = 286
        Me.PictureBox61.TabStop = False
        '
        'PictureBox62
        '
        Me.PictureBox62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox62.Location = New System.Drawing.Point(6, 164)
        Me.PictureBox62.Name = "PictureBox62"
        Me.PictureBox62.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox62.TabIndex = 287
        Me.PictureBox62.TabStop = False
        '
        'PictureBox63
        '
        Me.PictureBox63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox63.Location = New System.Drawing.Point(6, 128)
        Me.PictureBox63.Name = "PictureBox63"
        Me.PictureBox63.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox63.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox63.TabIndex = 288
        Me.PictureBox63.TabStop = False
        '
        'PictureBox64
        '
        Me.PictureBox64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox64.Location = New System.Drawing.Point(6, 92)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox64.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox64.TabIndex = 289
        Me.PictureBox64.TabStop = False
        '
        'PictureBox65
        '
        Me.PictureBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox65.Location = New System.Drawing.Point(6, 56)
        Me.PictureBox65.Name = "PictureBox65"
        Me.PictureBox65.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox65.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox65.TabIndex = 290
        Me.PictureBox65.TabStop = False
        '
        'PictureBox66
        '
        Me.PictureBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox66.Location = New System.Drawing.Point(6, THW_TEISEI)
        Me.PictureBox66.Name = "PictureBox66"
        Me.PictureBox66.Size = New System.Drawing.Size(40, 28)
        Me.PictureBox66.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox66.TabIndex = 291
        Me.PictureBox66.TabStop = False
        Me.PictureBox66.Visible = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'PictureBox21
        '
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.Location = New System.Drawing.Point(THW_Get_FREQ, 177)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 248
        Me.PictureBox21.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.Location = New System.Drawing.Point(THW_PTTONOFF, 177)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 247
        Me.PictureBox20.TabStop = False
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'P2_NumericUpDown1
        '
        Me.P2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.P2_NumericUpDown1.Location = New System.Drawing.Point(388, 218)
        Me.P2_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.P2_NumericUpDown1.Name = "P2_NumericUpDown1"
        Me.P2_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.P2_NumericUpDown1.TabIndex = 327
        Me.P2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.P2_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'P3_NumericUpDown1
        '
        Me.P3_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.P3_NumericUpDown1.Location = New System.Drawing.Point(403, 256)
        Me.P3_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.P3_NumericUpDown1.Name = "P3_NumericUpDown1"
        Me.P3_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.P3_NumericUpDown1.TabIndex = 328
        Me.P3_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.P3_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(230, 131)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox2.TabIndex = 329
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(230, 160)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox3.TabIndex = 330
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown1.Location = New System.Drawing.Point(528, 1)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {THW_ALL, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(35, THW_TEISEIDATAUP)
        Me.NumericUpDown1.TabIndex = 332
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown1.Value = New Decimal(New Integer() {THW_QSL, 0, 0, 0})
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(563, 1)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button4.TabIndex = 333
        Me.Button4.Text = "#"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'PictureBox33
        '
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox33.Location = New System.Drawing.Point(THW_ALL, 345)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(68, THW_TEISEI)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 334
        Me.PictureBox33.TabStop = False
        Me.PictureBox33.Visible = False
        '
        'PictureBox36
        '
        Me.PictureBox36.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox36.Location = New System.Drawing.Point(THW_REMARKS2, 371)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(69, THW_TEISEI)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 335
        Me.PictureBox36.TabStop = False
        Me.PictureBox36.Visible = False
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1284, 782)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox18)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.P3_NumericUpDown1)
        Me.Controls.Add(Me.P3_CheckBox1)
        Me.Controls.Add(Me.P2_NumericUpDown1)
        Me.Controls.Add(Me.P2_CheckBox1)
        Me.Controls.Add(Me.Obi2_NumericUpDown1)
        Me.Controls.Add(Me.Obi2_CheckBox1)
        Me.Controls.Add(Me.Obi1_CheckBox1)
        Me.Controls.Add(Me.Obi1_NumericUpDown1)
        Me.Controls.Add(Me.PictureBox66)
        Me.Controls.Add(Me.PictureBox65)
        Me.Controls.Add(Me.PictureBox64)
        Me.Controls.Add(Me.PictureBox63)
        Me.Controls.Add(Me.PictureBox62)
        Me.Controls.Add(Me.PictureBox61)
        Me.Controls.Add(Me.PictureBox53)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.GroupBox44)
        Me.Controls.Add(Me.GroupBox43)
        Me.Controls.Add(Me.GroupBox42)
        Me.Controls.Add(Me.PictureBox42)
        Me.Controls.Add(Me.PictureBox40)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.PictureBox34)
        Me.Controls.Add(Me.GroupBox33)
        Me.Controls.Add(Me.GroupBox32)
        Me.Controls.Add(Me.PictureBox32)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox30)
    End Sub

#End Region

End Class
