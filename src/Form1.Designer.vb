Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.My_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'My_CheckBox3
        '
        Me.My_CheckBox3.AutoSize = True
        Me.My_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_CheckBox3.Location = New System.Drawing.Point(8, THW_TEISEI)
        Me.My_CheckBox3.Name = "My_CheckBox3"
        Me.My_CheckBox3.Size = New System.Drawing.Size(43, THW_TEISEI)
        Me.My_CheckBox3.TabIndex = 203
        Me.My_CheckBox3.Text = "de"
        Me.My_CheckBox3.UseVisualStyleBackColor = True
        '
        'TabControl5
        '
        Me.TabControl5.Controls.Add(Me.TabPage16)
        Me.TabControl5.Controls.Add(Me.TabPage17)
        Me.TabControl5.Controls.Add(Me.TabPage18)
        Me.TabControl5.Controls.Add(Me.TabPage19)
        Me.TabControl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl5.Location = New System.Drawing.Point(6, 35)
        Me.TabControl5.Multiline = True
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.SelectedIndex = 0
        Me.TabControl5.Size = New System.Drawing.Size(227, THW_Get_CALL)
        Me.TabControl5.TabIndex = 0
        '
        'TabPage16
        '
        Me.TabPage16.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage16.Controls.Add(Me.TextBox54)
        Me.TabPage16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage16.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(219, WM_COPYDATA)
        Me.TabPage16.TabIndex = 0
        Me.TabPage16.Text = "QTH-1"
        '
        'TextBox54
        '
        Me.TextBox54.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.ForeColor = System.Drawing.Color.Black
        Me.TextBox54.Location = New System.Drawing.Point(2, 2)
        Me.TextBox54.MaxLength = 500
        Me.TextBox54.Multiline = True
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox54.Size = New System.Drawing.Size(217, 71)
        Me.TextBox54.TabIndex = 126
        Me.TextBox54.WordWrap = False
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage17.Controls.Add(Me.TextBox55)
        Me.TabPage17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage17.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(219, WM_COPYDATA)
        Me.TabPage17.TabIndex = 1
        Me.TabPage17.Text = "QTH-2"
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox55.ForeColor = System.Drawing.Color.Black
        Me.TextBox55.Location = New System.Drawing.Point(2, 2)
        Me.TextBox55.MaxLength = 500
        Me.TextBox55.Multiline = True
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox55.Size = New System.Drawing.Size(217, 71)
        Me.TextBox55.TabIndex = 126
        Me.TextBox55.WordWrap = False
        '
        'TabPage18
        '
        Me.TabPage18.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage18.Controls.Add(Me.TextBox56)
        Me.TabPage18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage18.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(219, WM_COPYDATA)
        Me.TabPage18.TabIndex = 2
        Me.TabPage18.Text = "QTH-3"
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.ForeColor = System.Drawing.Color.Black
        Me.TextBox56.Location = New System.Drawing.Point(2, 2)
        Me.TextBox56.MaxLength = 500
        Me.TextBox56.Multiline = True
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox56.Size = New System.Drawing.Size(217, 71)
        Me.TextBox56.TabIndex = 126
        Me.TextBox56.WordWrap = False
        '
        'TabPage19
        '
        Me.TabPage19.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage19.Controls.Add(Me.TextBox57)
        Me.TabPage19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage19.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(219, WM_COPYDATA)
        Me.TabPage19.TabIndex = 3
        Me.TabPage19.Text = "  DX"
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.ForeColor = System.Drawing.Color.Black
        Me.TextBox57.Location = New System.Drawing.Point(2, 2)
        Me.TextBox57.MaxLength = 500
        Me.TextBox57.Multiline = True
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox57.Size = New System.Drawing.Size(217, 71)
        Me.TextBox57.TabIndex = 126
        Me.TextBox57.WordWrap = False
        '
        'P3_CheckBox1
        '
        Me.P3_CheckBox1.AutoSize = True
        Me.P3_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P3_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.P3_CheckBox1.Location = New System.Drawing.Point(347, 255)
        Me.P3_CheckBox1.Name = "P3_CheckBox1"
        Me.P3_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.P3_CheckBox1.TabIndex = 151
        Me.P3_CheckBox1.UseVisualStyleBackColor = True
        '
        'P2_CheckBox1
        '
        Me.P2_CheckBox1.AutoSize = True
        Me.P2_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.P2_CheckBox1.Location = New System.Drawing.Point(335, 218)
        Me.P2_CheckBox1.Name = "P2_CheckBox1"
        Me.P2_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.P2_CheckBox1.TabIndex = 150
        Me.P2_CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown3)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown4)
        Me.GroupBox30.Controls.Add(Me.Button67)
        Me.GroupBox30.Controls.Add(Me.Button29)
        Me.GroupBox30.Controls.Add(Me.Button30)
        Me.GroupBox30.Controls.Add(Me.Free_TextBox1)
        Me.GroupBox30.Controls.Add(Me.F1_CheckBox1)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown2)
        Me.GroupBox30.Controls.Add(Me.F1_NumericUpDown1)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox30.Location = New System.Drawing.Point(452, 274)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(222, 88)
        Me.GroupBox30.TabIndex = 200
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "FreeText-1"
        '
        'F1_CheckBox2
        '
        Me.F1_CheckBox2.AutoSize = True
        Me.F1_CheckBox2.Location = New System.Drawing.Point(56, 68)
        Me.F1_CheckBox2.Name = "F1_CheckBox2"
        Me.F1_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.F1_CheckBox2.TabIndex = 212
        Me.F1_CheckBox2.UseVisualStyleBackColor = True
        '
        'F1_NumericUpDown3
        '
        Me.F1_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown3.Location = New System.Drawing.Point(77, 62)
        Me.F1_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown3.Name = "F1_NumericUpDown3"
        Me.F1_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown3.TabIndex = 210
        Me.F1_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F1_NumericUpDown4
        '
        Me.F1_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.F1_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown4.Location = New System.Drawing.Point(THW_Get_REMARKS1, 62)
        Me.F1_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown4.Name = "F1_NumericUpDown4"
        Me.F1_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown4.TabIndex = 211
        Me.F1_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.Yellow
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(190, 58)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(THW_PTTONOFF, 25)
        Me.Button67.TabIndex = 204
        Me.Button67.Text = "#"
        Me.Button67.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.Aqua
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(190, 58)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(THW_PTTONOFF, 25)
        Me.Button29.TabIndex = 192
        Me.Button29.Text = "#"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.Lime
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(149, 58)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(40, 25)
        Me.Button30.TabIndex = THW_GetTEISEIDATAUP
        Me.Button30.Text = "Font"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Free_TextBox1
        '
        Me.Free_TextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.Free_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Free_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.Free_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.Free_TextBox1.Multiline = True
        Me.Free_TextBox1.Name = "Free_TextBox1"
        Me.Free_TextBox1.Size = New System.Drawing.Size(207, 36)
        Me.Free_TextBox1.TabIndex = 40
        Me.Free_TextBox1.Text = "Free Text 1"
        Me.Free_TextBox1.WordWrap = False
        '
        'F1_CheckBox1
        '
        Me.F1_CheckBox1.AutoSize = True
        Me.F1_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_CheckBox1.Location = New System.Drawing.Point(7, 54)
        Me.F1_CheckBox1.Name = "F1_CheckBox1"
        Me.F1_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.F1_CheckBox1.TabIndex = 197
        Me.F1_CheckBox1.Text = "OFF"
        Me.F1_CheckBox1.UseVisualStyleBackColor = True
        '
        'F1_NumericUpDown2
        '
        Me.F1_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown2.Location = New System.Drawing.Point(THW_Get_REMARKS1, 62)
        Me.F1_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown2.Name = "F1_NumericUpDown2"
        Me.F1_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown2.TabIndex = THW_GetSPOINT
        Me.F1_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'F1_NumericUpDown1
        '
        Me.F1_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.F1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.F1_NumericUpDown1.Location = New System.Drawing.Point(77, 62)
        Me.F1_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.F1_NumericUpDown1.Name = "F1_NumericUpDown1"
        Me.F1_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.F1_NumericUpDown1.TabIndex = THW_GetSAVE
        Me.F1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.F1_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_CheckBox2
        '
        Me.ALL_CheckBox2.AutoSize = True
        Me.ALL_CheckBox2.Location = New System.Drawing.Point(6, 184)
        Me.ALL_CheckBox2.Name = "ALL_CheckBox2"
        Me.ALL_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.ALL_CheckBox2.TabIndex = 218
        Me.ALL_CheckBox2.UseVisualStyleBackColor = True
        '
        'ALL_NumericUpDown3
        '
        Me.ALL_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALL_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown3.Location = New System.Drawing.Point(26, 178)
        Me.ALL_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown3.Name = "ALL_NumericUpDown3"
        Me.ALL_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown3.TabIndex = 216
        Me.ALL_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown4
        '
        Me.ALL_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ALL_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown4.Location = New System.Drawing.Point(60, 178)
        Me.ALL_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown4.Name = "ALL_NumericUpDown4"
        Me.ALL_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown4.TabIndex = 217
        Me.ALL_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button65
        '
        Me.Button65.BackColor = System.Drawing.Color.Yellow
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(139, 187)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(40, 25)
        Me.Button65.TabIndex = 209
        Me.Button65.Text = "#"
        Me.Button65.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Lime
        Me.Button27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(97, 187)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(40, 25)
        Me.Button27.TabIndex = 198
        Me.Button27.Text = "Font"
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Aqua
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(139, 187)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 25)
        Me.Button26.TabIndex = 197
        Me.Button26.Text = "#"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'ALL_NumericUpDown2
        '
        Me.ALL_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown2.Location = New System.Drawing.Point(60, 178)
        Me.ALL_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown2.Name = "ALL_NumericUpDown2"
        Me.ALL_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown2.TabIndex = THW_GetTEISEI
        Me.ALL_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ALL_NumericUpDown1
        '
        Me.ALL_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.ALL_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ALL_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.ALL_NumericUpDown1.Location = New System.Drawing.Point(26, 178)
        Me.ALL_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.ALL_NumericUpDown1.Name = "ALL_NumericUpDown1"
        Me.ALL_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.ALL_NumericUpDown1.TabIndex = THW_GetSPOINT
        Me.ALL_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ALL_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.PictureBox19)
        Me.GroupBox3.Controls.Add(Me.PictureBox18)
        Me.GroupBox3.Controls.Add(Me.CheckBox14)
        Me.GroupBox3.Controls.Add(Me.CheckBox13)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(452, 367)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(172, THW_GetSAVE)
        Me.GroupBox3.TabIndex = 198
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "QSL"
        '
        'PictureBox19
        '
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Location = New System.Drawing.Point(THW_Get_TIME, 34)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(58, 77)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox19.TabIndex = 180
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Location = New System.Drawing.Point(8, 53)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(82, 58)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox18.TabIndex = 179
        Me.PictureBox18.TabStop = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.Location = New System.Drawing.Point(THW_Get_TIME, THW_REMARKS1)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(55, THW_TEISEI)
        Me.CheckBox14.TabIndex = 176
        Me.CheckBox14.Text = "Tate"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.Location = New System.Drawing.Point(9, 30)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(59, THW_TEISEI)
        Me.CheckBox13.TabIndex = 175
        Me.CheckBox13.Text = "Yoko"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'GroupBox24
        '
        Me.GroupBox24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox24.Controls.Add(Me.CheckBox9)
        Me.GroupBox24.Controls.Add(Me.CheckBox8)
        Me.GroupBox24.Controls.Add(Me.Label61)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(6, 80)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(172, 75)
        Me.GroupBox24.TabIndex = 165
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "QSO_Disp"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CheckBox9.Location = New System.Drawing.Point(55, 50)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(THW_Get_GL, THW_SAVE)
        Me.CheckBox9.TabIndex = 174
        Me.CheckBox9.Text = "DATE 2016/10/10"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CheckBox8.Location = New System.Drawing.Point(THW_QSL, THW_SAVE)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(52, THW_SAVE)
        Me.CheckBox8.TabIndex = 173
        Me.CheckBox8.Text = "DATE"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(31, 34)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, THW_REMARKS2)
        Me.Label61.TabIndex = 167
        Me.Label61.Text = "2016/10/10"
        '
        'GroupBox14
        '
        Me.GroupBox14.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox2)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown3)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown4)
        Me.GroupBox14.Controls.Add(Me.Button34)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown2)
        Me.GroupBox14.Controls.Add(Me.Ur_NumericUpDown1)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox3)
        Me.GroupBox14.Controls.Add(Me.Ur_CheckBox1)
        Me.GroupBox14.Controls.Add(Me.Button17)
        Me.GroupBox14.Controls.Add(Me.Button15)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox14.Location = New System.Drawing.Point(452, 3)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(222, 73)
        Me.GroupBox14.TabIndex = 147
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "UrCALL"
        '
        'Ur_CheckBox2
        '
        Me.Ur_CheckBox2.AutoSize = True
        Me.Ur_CheckBox2.Location = New System.Drawing.Point(41, 51)
        Me.Ur_CheckBox2.Name = "Ur_CheckBox2"
        Me.Ur_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Ur_CheckBox2.TabIndex = 212
        Me.Ur_CheckBox2.UseVisualStyleBackColor = True
        '
        'Ur_NumericUpDown3
        '
        Me.Ur_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ur_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown3.Location = New System.Drawing.Point(62, 45)
        Me.Ur_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown3.Name = "Ur_NumericUpDown3"
        Me.Ur_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown3.TabIndex = 210
        Me.Ur_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown4
        '
        Me.Ur_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ur_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown4.Location = New System.Drawing.Point(98, 45)
        Me.Ur_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown4.Name = "Ur_NumericUpDown4"
        Me.Ur_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown4.TabIndex = 211
        Me.Ur_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Yellow
        Me.Button34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(178, 42)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(40, 25)
        Me.Button34.TabIndex = 206
        Me.Button34.Text = "#"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Ur_NumericUpDown2
        '
        Me.Ur_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown2.Location = New System.Drawing.Point(98, 45)
        Me.Ur_NumericUpDown2.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown2.Name = "Ur_NumericUpDown2"
        Me.Ur_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown2.TabIndex = THW_GetPTTONOFF
        Me.Ur_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_NumericUpDown1
        '
        Me.Ur_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Ur_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Ur_NumericUpDown1.Location = New System.Drawing.Point(62, 45)
        Me.Ur_NumericUpDown1.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Ur_NumericUpDown1.Name = "Ur_NumericUpDown1"
        Me.Ur_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Ur_NumericUpDown1.TabIndex = THW_GetTEISEIDATAUP
        Me.Ur_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Ur_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Ur_CheckBox3
        '
        Me.Ur_CheckBox3.AutoSize = True
        Me.Ur_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox3.Location = New System.Drawing.Point(63, THW_SAVE)
        Me.Ur_CheckBox3.Name = "Ur_CheckBox3"
        Me.Ur_CheckBox3.Size = New System.Drawing.Size(93, THW_TEISEI)
        Me.Ur_CheckBox3.TabIndex = 205
        Me.Ur_CheckBox3.Text = "To UrCALL"
        Me.Ur_CheckBox3.UseVisualStyleBackColor = True
        '
        'Ur_CheckBox1
        '
        Me.Ur_CheckBox1.AutoSize = True
        Me.Ur_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ur_CheckBox1.Location = New System.Drawing.Point(7, THW_SPOINT)
        Me.Ur_CheckBox1.Name = "Ur_CheckBox1"
        Me.Ur_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.Ur_CheckBox1.TabIndex = 204
        Me.Ur_CheckBox1.Text = "OFF"
        Me.Ur_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Aqua
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(178, 42)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(40, 25)
        Me.Button17.TabIndex = 193
        Me.Button17.Text = "#"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Lime
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(136, 42)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(40, 25)
        Me.Button15.TabIndex = 146
        Me.Button15.Text = "Font"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox20.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.Black
        Me.TextBox20.Location = New System.Drawing.Point(430, 281)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(76, THW_TEISEI)
        Me.TextBox20.TabIndex = 144
        Me.TextBox20.Text = "UR CALL"
        Me.TextBox20.WordWrap = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Location = New System.Drawing.Point(287, THW_DUP)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(93, 26)
        Me.Button21.TabIndex = THW_GetSAVE
        Me.Button21.Text = "QSL- ini_DEL"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.Location = New System.Drawing.Point(61, THW_TEISEI)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox3.Size = New System.Drawing.Size(THW_GetDUP, THW_PTTON)
        Me.ComboBox3.TabIndex = 151
        Me.ComboBox3.Text = "Type_A"
        '
        'Button64
        '
        Me.Button64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button64.Location = New System.Drawing.Point(THW_GetPTTONOFF, 50)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(56, THW_PTTON)
        Me.Button64.TabIndex = 285
        Me.Button64.Text = "Color"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'TextBox162
        '
        Me.TextBox162.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox162.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox162.ForeColor = System.Drawing.Color.Black
        Me.TextBox162.Location = New System.Drawing.Point(43, 51)
        Me.TextBox162.Name = "TextBox162"
        Me.TextBox162.ReadOnly = True
        Me.TextBox162.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEIDATAUP)
        Me.TextBox162.TabIndex = 278
        Me.TextBox162.Text = "2"
        Me.TextBox162.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(66, 50)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(34, THW_PTTON)
        Me.Button43.TabIndex = 277
        Me.Button43.Text = "Slim"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(7, 50)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(33, THW_PTTON)
        Me.Button42.TabIndex = 276
        Me.Button42.Text = "Big"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.Location = New System.Drawing.Point(7, THW_DUP)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(49, THW_SPOINT)
        Me.CheckBox17.TabIndex = 205
        Me.CheckBox17.Text = "OFF"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'TextBox213
        '
        Me.TextBox213.BackColor = System.Drawing.Color.White
        Me.TextBox213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox213.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox213.ForeColor = System.Drawing.Color.Black
        Me.TextBox213.Location = New System.Drawing.Point(92, 33)
        Me.TextBox213.Name = "TextBox213"
        Me.TextBox213.ReadOnly = True
        Me.TextBox213.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox213.TabIndex = 286
        Me.TextBox213.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox5.Controls.Add(Me.Label70)
        Me.GroupBox5.Controls.Add(Me.Label52)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.Button7)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Label65)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox5.Location = New System.Drawing.Point(3, 347)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(385, 72)
        Me.GroupBox5.TabIndex = 186
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "TX QSL / My QSL CH"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(352, THW_DUP)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(26, THW_REMARKS1)
        Me.Label70.TabIndex = 274
        Me.Label70.Text = "Day"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(294, 54)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, THW_REMARKS1)
        Me.Label52.TabIndex = 190
        Me.Label52.Text = "( NO Delete = 0 )"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(299, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, THW_REMARKS1)
        Me.Label1.TabIndex = 188
        Me.Label1.Text = "Max = 999 Day"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(7, THW_TEISEI)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(84, 46)
        Me.Button7.TabIndex = 187
        Me.Button7.Text = "TX_QSL CH"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(97, 41)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 25)
        Me.Button2.TabIndex = 186
        Me.Button2.Text = "TX_QSL DEL"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(210, THW_TEISEI)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(87, THW_REMARKS1)
        Me.Label65.TabIndex = 185
        Me.Label65.Text = "QSL File Delete -"
        '
        'NumericUpDown15
        '
        Me.NumericUpDown15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown15.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown15.Location = New System.Drawing.Point(297, THW_REMARKS1)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.NumericUpDown15.Size = New System.Drawing.Size(51, THW_TEISEI)
        Me.NumericUpDown15.TabIndex = 184
        Me.NumericUpDown15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown15.Value = New Decimal(New Integer() {999, 0, 0, 0})
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(58, 284)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox29.TabIndex = 180
        Me.CheckBox29.Text = "BMP"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(9, 284)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(46, 16)
        Me.CheckBox28.TabIndex = 179
        Me.CheckBox28.Text = "JPG"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        Me.TabControl4.Controls.Add(Me.TabPage12)
        Me.TabControl4.Controls.Add(Me.TabPage13)
        Me.TabControl4.Controls.Add(Me.TabPage14)
        Me.TabControl4.Controls.Add(Me.TabPage15)
        Me.TabControl4.Controls.Add(Me.TabPage25)
        Me.TabControl4.Controls.Add(Me.TabPage27)
        Me.TabControl4.Controls.Add(Me.TabPage28)
        Me.TabControl4.Controls.Add(Me.TabPage29)
        Me.TabControl4.Controls.Add(Me.TabPage30)
        Me.TabControl4.Controls.Add(Me.TabPage31)
        Me.TabControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl4.Location = New System.Drawing.Point(6, 33)
        Me.TabControl4.Multiline = True
        Me.TabControl4.Name = "TabControl4"
        Me.TabControl4.SelectedIndex = 0
        Me.TabControl4.Size = New System.Drawing.Size(220, 125)
        Me.TabControl4.TabIndex = 149
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage12.Controls.Add(Me.TextBoxRig1)
        Me.TabPage12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage12.Location = New System.Drawing.Point(4, 40)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(212, 81)
        Me.TabPage12.TabIndex = 0
        Me.TabPage12.Text = "RIG-1"
        '
        'TextBoxRig1
        '
        Me.TextBoxRig1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig1.MaxLength = THW_Get_CALL
        Me.TextBoxRig1.Multiline = True
        Me.TextBoxRig1.Name = "TextBoxRig1"
        Me.TextBoxRig1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig1.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig1.TabIndex = 1
        Me.TextBoxRig1.WordWrap = False
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage13.Controls.Add(Me.TextBoxRig2)
        Me.TabPage13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage13.Location = New System.Drawing.Point(4, 40)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(212, 81)
        Me.TabPage13.TabIndex = 1
        Me.TabPage13.Text = "RIG-2"
        '
        'TextBoxRig2
        '
        Me.TextBoxRig2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig2.MaxLength = THW_Get_CALL
        Me.TextBoxRig2.Multiline = True
        Me.TextBoxRig2.Name = "TextBoxRig2"
        Me.TextBoxRig2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig2.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig2.TabIndex = 1
        Me.TextBoxRig2.WordWrap = False
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage14.Controls.Add(Me.TextBoxRig3)
        Me.TabPage14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage14.Location = New System.Drawing.Point(4, 40)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(212, 81)
        Me.TabPage14.TabIndex = 2
        Me.TabPage14.Text = "RIG-3"
        '
        'TextBoxRig3
        '
        Me.TextBoxRig3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
