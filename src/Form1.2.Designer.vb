Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown4)
        Me.GroupBox45.Controls.Add(Me.Button58)
        Me.GroupBox45.Controls.Add(Me.TabControl5)
        Me.GroupBox45.Controls.Add(Me.TextBox116)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox1)
        Me.GroupBox45.Controls.Add(Me.Button60)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox3)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown1)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown2)
        Me.GroupBox45.Location = New System.Drawing.Point(343, 3)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(331, 206)
        Me.GroupBox45.TabIndex = 310
        Me.GroupBox45.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(234, THW_REMARKS1)
        Me.Label10.TabIndex = 350
        Me.Label10.Text = "------- Ur QTH/QRA / Hamlog GET ---------------------"
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.Location = New System.Drawing.Point(THW_QSL, 180)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(63, THW_DUP)
        Me.CheckBox10.TabIndex = 349
        Me.CheckBox10.Text = "Ur QTH"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(THW_QSL, 157)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(63, THW_DUP)
        Me.CheckBox4.TabIndex = 348
        Me.CheckBox4.Text = "Ur QRA"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.White
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.Color.Black
        Me.TextBox13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox13.Location = New System.Drawing.Point(79, 180)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(239, THW_TEISEI)
        Me.TextBox13.TabIndex = 347
        Me.TextBox13.Text = "Ur QTH"
        Me.TextBox13.WordWrap = False
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.White
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.Color.Black
        Me.TextBox12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox12.Location = New System.Drawing.Point(79, 155)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(137, THW_TEISEI)
        Me.TextBox12.TabIndex = 346
        Me.TextBox12.Text = "Ur QRA"
        Me.TextBox12.WordWrap = False
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.Yellow
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.Location = New System.Drawing.Point(285, THW_Get_QSL)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(40, 25)
        Me.Button70.TabIndex = 345
        Me.Button70.Text = "#"
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Qth_CheckBox2
        '
        Me.Qth_CheckBox2.AutoSize = True
        Me.Qth_CheckBox2.Location = New System.Drawing.Point(239, 90)
        Me.Qth_CheckBox2.Name = "Qth_CheckBox2"
        Me.Qth_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox2.TabIndex = 344
        Me.Qth_CheckBox2.UseVisualStyleBackColor = True
        '
        'Qth_NumericUpDown3
        '
        Me.Qth_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qth_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown3.Location = New System.Drawing.Point(257, 83)
        Me.Qth_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown3.Name = "Qth_NumericUpDown3"
        Me.Qth_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown3.TabIndex = 342
        Me.Qth_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qth_NumericUpDown4
        '
        Me.Qth_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Qth_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown4.Location = New System.Drawing.Point(293, 83)
        Me.Qth_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Qth_NumericUpDown4.Name = "Qth_NumericUpDown4"
        Me.Qth_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown4.TabIndex = 343
        Me.Qth_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.Lime
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.Location = New System.Drawing.Point(239, THW_Get_QSL)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(40, 25)
        Me.Button58.TabIndex = 306
        Me.Button58.Text = "Font"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'TextBox116
        '
        Me.TextBox116.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox116.ForeColor = System.Drawing.Color.Black
        Me.TextBox116.Location = New System.Drawing.Point(25, THW_QTH)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(77, THW_TEISEI)
        Me.TextBox116.TabIndex = 291
        Me.TextBox116.Text = "QTH/QRA -"
        '
        'Qth_CheckBox1
        '
        Me.Qth_CheckBox1.AutoSize = True
        Me.Qth_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox1.Location = New System.Drawing.Point(7, THW_ALL)
        Me.Qth_CheckBox1.Name = "Qth_CheckBox1"
        Me.Qth_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Qth_CheckBox1.TabIndex = 193
        Me.Qth_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.Aqua
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(285, THW_Get_QSL)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(40, 25)
        Me.Button60.TabIndex = 310
        Me.Button60.Text = "#"
        Me.Button60.UseVisualStyleBackColor = False
        '
        'Qth_CheckBox3
        '
        Me.Qth_CheckBox3.AutoSize = True
        Me.Qth_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_CheckBox3.Location = New System.Drawing.Point(THW_Get_CODE, THW_REMARKS2)
        Me.Qth_CheckBox3.Name = "Qth_CheckBox3"
        Me.Qth_CheckBox3.Size = New System.Drawing.Size(70, THW_DUP)
        Me.Qth_CheckBox3.TabIndex = 294
        Me.Qth_CheckBox3.Text = "DX - OFF"
        Me.Qth_CheckBox3.UseVisualStyleBackColor = True
        '
        'Qth_NumericUpDown1
        '
        Me.Qth_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown1.Location = New System.Drawing.Point(257, 83)
        Me.Qth_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown1.Name = "Qth_NumericUpDown1"
        Me.Qth_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown1.TabIndex = 300
        Me.Qth_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qth_NumericUpDown2
        '
        Me.Qth_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Qth_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qth_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Qth_NumericUpDown2.Location = New System.Drawing.Point(293, 83)
        Me.Qth_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Qth_NumericUpDown2.Name = "Qth_NumericUpDown2"
        Me.Qth_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Qth_NumericUpDown2.TabIndex = 301
        Me.Qth_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Qth_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox29
        '
        Me.GroupBox29.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox29.Controls.Add(Me.Button21)
        Me.GroupBox29.Controls.Add(Me.Button5)
        Me.GroupBox29.Controls.Add(Me.Button6)
        Me.GroupBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox29.Location = New System.Drawing.Point(3, 290)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(385, 52)
        Me.GroupBox29.TabIndex = 187
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "QSL-File"
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox46.Controls.Add(Me.TextBox9)
        Me.GroupBox46.Controls.Add(Me.Button69)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown3)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig10A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig9A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig8A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig7A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig6A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig5A)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig4A)
        Me.GroupBox46.Controls.Add(Me.TabControl4)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig3A)
        Me.GroupBox46.Controls.Add(Me.TextBox114)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig2A)
        Me.GroupBox46.Controls.Add(Me.Button59)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox1)
        Me.GroupBox46.Controls.Add(Me.Rig_CheckBox3)
        Me.GroupBox46.Controls.Add(Me.TextBoxRig1A)
        Me.GroupBox46.Controls.Add(Me.Button57)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown2)
        Me.GroupBox46.Controls.Add(Me.Rig_NumericUpDown1)
        Me.GroupBox46.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(335, 206)
        Me.GroupBox46.TabIndex = 311
        Me.GroupBox46.TabStop = False
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(232, 53)
        Me.TextBox9.MaxLength = THW_Get_CALL
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9.Size = New System.Drawing.Size(97, 40)
        Me.TextBox9.TabIndex = 343
        Me.TextBox9.Visible = False
        Me.TextBox9.WordWrap = False
        '
        'Button69
        '
        Me.Button69.BackColor = System.Drawing.Color.Yellow
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(286, 130)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(40, 25)
        Me.Button69.TabIndex = 342
        Me.Button69.Text = "#"
        Me.Button69.UseVisualStyleBackColor = False
        '
        'Rig_CheckBox2
        '
        Me.Rig_CheckBox2.AutoSize = True
        Me.Rig_CheckBox2.Location = New System.Drawing.Point(237, THW_Get_CODE)
        Me.Rig_CheckBox2.Name = "Rig_CheckBox2"
        Me.Rig_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rig_CheckBox2.TabIndex = 341
        Me.Rig_CheckBox2.UseVisualStyleBackColor = True
        '
        'Rig_NumericUpDown3
        '
        Me.Rig_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rig_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown3.Location = New System.Drawing.Point(258, THW_Get_DATE)
        Me.Rig_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown3.Name = "Rig_NumericUpDown3"
        Me.Rig_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown3.TabIndex = 339
        Me.Rig_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown4
        '
        Me.Rig_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rig_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown4.Location = New System.Drawing.Point(293, THW_Get_DATE)
        Me.Rig_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rig_NumericUpDown4.Name = "Rig_NumericUpDown4"
        Me.Rig_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown4.TabIndex = 340
        Me.Rig_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TextBoxRig10A
        '
        Me.TextBoxRig10A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig10A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig10A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig10A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig10A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig10A.Name = "TextBoxRig10A"
        Me.TextBoxRig10A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig10A.TabIndex = 338
        Me.TextBoxRig10A.Visible = False
        Me.TextBoxRig10A.WordWrap = False
        '
        'TextBoxRig9A
        '
        Me.TextBoxRig9A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig9A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig9A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig9A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig9A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig9A.Name = "TextBoxRig9A"
        Me.TextBoxRig9A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig9A.TabIndex = 337
        Me.TextBoxRig9A.Visible = False
        Me.TextBoxRig9A.WordWrap = False
        '
        'TextBoxRig8A
        '
        Me.TextBoxRig8A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig8A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig8A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig8A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig8A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig8A.Name = "TextBoxRig8A"
        Me.TextBoxRig8A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig8A.TabIndex = 336
        Me.TextBoxRig8A.Visible = False
        Me.TextBoxRig8A.WordWrap = False
        '
        'TextBoxRig7A
        '
        Me.TextBoxRig7A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig7A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig7A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig7A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig7A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig7A.Name = "TextBoxRig7A"
        Me.TextBoxRig7A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig7A.TabIndex = 335
        Me.TextBoxRig7A.Visible = False
        Me.TextBoxRig7A.WordWrap = False
        '
        'TextBoxRig6A
        '
        Me.TextBoxRig6A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig6A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig6A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig6A.Name = "TextBoxRig6A"
        Me.TextBoxRig6A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig6A.TabIndex = 334
        Me.TextBoxRig6A.Visible = False
        Me.TextBoxRig6A.WordWrap = False
        '
        'TextBoxRig5A
        '
        Me.TextBoxRig5A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig5A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig5A.Name = "TextBoxRig5A"
        Me.TextBoxRig5A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig5A.TabIndex = 333
        Me.TextBoxRig5A.Visible = False
        Me.TextBoxRig5A.WordWrap = False
        '
        'TextBoxRig4A
        '
        Me.TextBoxRig4A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig4A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig4A.Name = "TextBoxRig4A"
        Me.TextBoxRig4A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig4A.TabIndex = 331
        Me.TextBoxRig4A.Visible = False
        Me.TextBoxRig4A.WordWrap = False
        '
        'TextBoxRig3A
        '
        Me.TextBoxRig3A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig3A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig3A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig3A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig3A.Name = "TextBoxRig3A"
        Me.TextBoxRig3A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig3A.TabIndex = 330
        Me.TextBoxRig3A.Visible = False
        Me.TextBoxRig3A.WordWrap = False
        '
        'TextBox114
        '
        Me.TextBox114.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox114.ForeColor = System.Drawing.Color.Black
        Me.TextBox114.Location = New System.Drawing.Point(25, THW_QTH)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.Size = New System.Drawing.Size(81, THW_TEISEI)
        Me.TextBox114.TabIndex = 290
        Me.TextBox114.Text = "RIG/ANT -"
        '
        'TextBoxRig2A
        '
        Me.TextBoxRig2A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig2A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig2A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig2A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig2A.Name = "TextBoxRig2A"
        Me.TextBoxRig2A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig2A.TabIndex = 328
        Me.TextBoxRig2A.Visible = False
        Me.TextBoxRig2A.WordWrap = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Aqua
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(286, 130)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(40, 25)
        Me.Button59.TabIndex = 308
        Me.Button59.Text = "#"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Rig_CheckBox1
        '
        Me.Rig_CheckBox1.AutoSize = True
        Me.Rig_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox1.Location = New System.Drawing.Point(8, THW_ALL)
        Me.Rig_CheckBox1.Name = "Rig_CheckBox1"
        Me.Rig_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rig_CheckBox1.TabIndex = 192
        Me.Rig_CheckBox1.Tag = ""
        Me.Rig_CheckBox1.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.Lime
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.Location = New System.Drawing.Point(240, 130)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(40, 25)
        Me.Button57.TabIndex = 304
        Me.Button57.Text = "Font"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'Rig_NumericUpDown2
        '
        Me.Rig_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown2.Location = New System.Drawing.Point(293, THW_Get_DATE)
        Me.Rig_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown2.Name = "Rig_NumericUpDown2"
        Me.Rig_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown2.TabIndex = 297
        Me.Rig_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rig_NumericUpDown1
        '
        Me.Rig_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rig_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rig_NumericUpDown1.Location = New System.Drawing.Point(258, THW_Get_DATE)
        Me.Rig_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rig_NumericUpDown1.Name = "Rig_NumericUpDown1"
        Me.Rig_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rig_NumericUpDown1.TabIndex = 296
        Me.Rig_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rig_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MyT_TextBox2)
        Me.GroupBox1.Controls.Add(Me.My_Button2)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox4)
        Me.GroupBox1.Controls.Add(Me.My_Button3)
        Me.GroupBox1.Controls.Add(Me.MyT_TextBox1)
        Me.GroupBox1.Controls.Add(Me.My_Button1)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox2)
        Me.GroupBox1.Controls.Add(Me.My_CheckBox3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown3)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown4)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown2)
        Me.GroupBox1.Controls.Add(Me.My_NumericUpDown1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 211)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(385, 77)
        Me.GroupBox1.TabIndex = 201
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MyCALL"
        '
        'MyT_TextBox2
        '
        Me.MyT_TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.MyT_TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyT_TextBox2.ForeColor = System.Drawing.Color.Black
        Me.MyT_TextBox2.Location = New System.Drawing.Point(214, THW_SAVE)
        Me.MyT_TextBox2.Name = "MyT_TextBox2"
        Me.MyT_TextBox2.Size = New System.Drawing.Size(88, THW_TEISEI)
        Me.MyT_TextBox2.TabIndex = THW_REMARKS2
        Me.MyT_TextBox2.Text = "My Text2"
        Me.MyT_TextBox2.WordWrap = False
        '
        'My_Button2
        '
        Me.My_Button2.BackColor = System.Drawing.Color.Cyan
        Me.My_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button2.Location = New System.Drawing.Point(334, 44)
        Me.My_Button2.Name = "My_Button2"
        Me.My_Button2.Size = New System.Drawing.Size(40, 25)
        Me.My_Button2.TabIndex = 298
        Me.My_Button2.Text = "#"
        Me.My_Button2.UseVisualStyleBackColor = False
        '
        'My_Button3
        '
        Me.My_Button3.BackColor = System.Drawing.Color.Yellow
        Me.My_Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button3.Location = New System.Drawing.Point(334, 44)
        Me.My_Button3.Name = "My_Button3"
        Me.My_Button3.Size = New System.Drawing.Size(40, 25)
        Me.My_Button3.TabIndex = 297
        Me.My_Button3.Text = "#"
        Me.My_Button3.UseVisualStyleBackColor = False
        '
        'MyT_TextBox1
        '
        Me.MyT_TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MyT_TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.MyT_TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyT_TextBox1.ForeColor = System.Drawing.Color.Black
        Me.MyT_TextBox1.Location = New System.Drawing.Point(48, THW_SAVE)
        Me.MyT_TextBox1.Name = "MyT_TextBox1"
        Me.MyT_TextBox1.Size = New System.Drawing.Size(93, THW_PTTONOFF)
        Me.MyT_TextBox1.TabIndex = 41
        Me.MyT_TextBox1.Text = "MY CALL"
        Me.MyT_TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MyT_TextBox1.WordWrap = False
        '
        'My_Button1
        '
        Me.My_Button1.BackColor = System.Drawing.Color.Lime
        Me.My_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.My_Button1.Location = New System.Drawing.Point(289, 44)
        Me.My_Button1.Name = "My_Button1"
        Me.My_Button1.Size = New System.Drawing.Size(40, 25)
        Me.My_Button1.TabIndex = 296
        Me.My_Button1.Text = "Font"
        Me.My_Button1.UseVisualStyleBackColor = False
        '
        'Obi1_CheckBox1
        '
        Me.Obi1_CheckBox1.AutoSize = True
        Me.Obi1_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi1_CheckBox1.Location = New System.Drawing.Point(449, 248)
        Me.Obi1_CheckBox1.Name = "Obi1_CheckBox1"
        Me.Obi1_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Obi1_CheckBox1.TabIndex = 194
        Me.Obi1_CheckBox1.UseVisualStyleBackColor = True
        '
        'Obi2_CheckBox1
        '
        Me.Obi2_CheckBox1.AutoSize = True
        Me.Obi2_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi2_CheckBox1.Location = New System.Drawing.Point(472, 286)
        Me.Obi2_CheckBox1.Name = "Obi2_CheckBox1"
        Me.Obi2_CheckBox1.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Obi2_CheckBox1.TabIndex = 195
        Me.Obi2_CheckBox1.UseVisualStyleBackColor = True
        '
        'Obi1_NumericUpDown1
        '
        Me.Obi1_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi1_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Obi1_NumericUpDown1.Location = New System.Drawing.Point(496, 248)
        Me.Obi1_NumericUpDown1.Maximum = New Decimal(New Integer() {THW_NAME, 0, 0, 0})
        Me.Obi1_NumericUpDown1.Name = "Obi1_NumericUpDown1"
        Me.Obi1_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.Obi1_NumericUpDown1.TabIndex = 195
        Me.Obi1_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Obi1_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Obi2_NumericUpDown1
        '
        Me.Obi2_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Obi2_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Obi2_NumericUpDown1.Location = New System.Drawing.Point(523, 286)
        Me.Obi2_NumericUpDown1.Maximum = New Decimal(New Integer() {THW_NAME, 0, 0, 0})
        Me.Obi2_NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Obi2_NumericUpDown1.Name = "Obi2_NumericUpDown1"
        Me.Obi2_NumericUpDown1.Size = New System.Drawing.Size(28, THW_TEISEIDATAUP)
        Me.Obi2_NumericUpDown1.TabIndex = 196
        Me.Obi2_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Obi2_NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.Location = New System.Drawing.Point(513, 1)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox18.TabIndex = 155
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'TextBox212
        '
        Me.TextBox212.BackColor = System.Drawing.Color.White
        Me.TextBox212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox212.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox212.ForeColor = System.Drawing.Color.Black
        Me.TextBox212.Location = New System.Drawing.Point(65, 32)
        Me.TextBox212.Name = "TextBox212"
        Me.TextBox212.ReadOnly = True
        Me.TextBox212.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox212.TabIndex = 284
        Me.TextBox212.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox211
        '
        Me.TextBox211.BackColor = System.Drawing.Color.White
        Me.TextBox211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox211.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox211.ForeColor = System.Drawing.Color.Black
        Me.TextBox211.Location = New System.Drawing.Point(38, 32)
        Me.TextBox211.Name = "TextBox211"
        Me.TextBox211.ReadOnly = True
        Me.TextBox211.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_TEISEIDATAUP)
        Me.TextBox211.TabIndex = 281
        Me.TextBox211.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox210
        '
        Me.TextBox210.BackColor = System.Drawing.Color.White
        Me.TextBox210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox210.ForeColor = System.Drawing.Color.Black
        Me.TextBox210.Location = New System.Drawing.Point(THW_QTH, 31)
        Me.TextBox210.Name = "TextBox210"
        Me.TextBox210.ReadOnly = True
        Me.TextBox210.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEIDATAUP)
        Me.TextBox210.TabIndex = 280
        Me.TextBox210.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(221, 30)
        Me.TextBox19.Multiline = True
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(87, 95)
        Me.TextBox19.TabIndex = 143
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 53)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, THW_QTH)
        Me.Label30.TabIndex = 165
        Me.Label30.Text = "/なしコールサイン"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(6, 29)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox14.TabIndex = 177
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(THW_Get_PORTABLE, THW_QTH)
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "FTP UP File Name"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox29)
        Me.GroupBox4.Controls.Add(Me.CheckBox28)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBox161)
        Me.GroupBox4.Controls.Add(Me.TextBox160)
        Me.GroupBox4.Controls.Add(Me.GroupBox35)
        Me.GroupBox4.Controls.Add(Me.TextBox266)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.TextBox265)
        Me.GroupBox4.Controls.Add(Me.TextBox222)
        Me.GroupBox4.Controls.Add(Me.GroupBox6)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.TextBox264)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.TextBox263)
        Me.GroupBox4.Controls.Add(Me.Label93)
        Me.GroupBox4.Controls.Add(Me.TextBox262)
        Me.GroupBox4.Controls.Add(Me.TextBox216)
        Me.GroupBox4.Controls.Add(Me.TextBox261)
        Me.GroupBox4.Controls.Add(Me.Label67)
        Me.GroupBox4.Controls.Add(Me.TextBox215)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox214)
        Me.GroupBox4.Controls.Add(Me.GroupBox40)
        Me.GroupBox4.Controls.Add(Me.GroupBox38)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.TextBox166)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.PictureBox46)
        Me.GroupBox4.Controls.Add(Me.Label80)
        Me.GroupBox4.Controls.Add(Me.TextBox115)
        Me.GroupBox4.Controls.Add(Me.Label79)
        Me.GroupBox4.Controls.Add(Me.Label78)
        Me.GroupBox4.Controls.Add(Me.Label77)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.Controls.Add(Me.TextBox113)
        Me.GroupBox4.Controls.Add(Me.TextBox111)
        Me.GroupBox4.Controls.Add(Me.Label75)
        Me.GroupBox4.Controls.Add(Me.TextBox109)
        Me.GroupBox4.Controls.Add(Me.Label60)
        Me.GroupBox4.Controls.Add(Me.TextBox105)
        Me.GroupBox4.Controls.Add(Me.TextBox103)
        Me.GroupBox4.Controls.Add(Me.TextBox101)
        Me.GroupBox4.Controls.Add(Me.Label59)
        Me.GroupBox4.Controls.Add(Me.Label55)
        Me.GroupBox4.Controls.Add(Me.TextBox122)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.Controls.Add(Me.TextBox123)
        Me.GroupBox4.Controls.Add(Me.PictureBox43)
        Me.GroupBox4.Controls.Add(Me.PictureBox41)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBox128)
        Me.GroupBox4.Controls.Add(Me.TextBox127)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox49)
        Me.GroupBox4.Controls.Add(Me.PictureBox9)
        Me.GroupBox4.Controls.Add(Me.PictureBox8)
        Me.GroupBox4.Controls.Add(Me.PictureBox7)
        Me.GroupBox4.Controls.Add(Me.Label69)
        Me.GroupBox4.Controls.Add(Me.TextBox29)
        Me.GroupBox4.Controls.Add(Me.Label64)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TextBox14)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox4.Location = New System.Drawing.Point(9, 449)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(832, 308)
        Me.GroupBox4.TabIndex = 181
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(373, 286)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, THW_QTH)
        Me.Label4.TabIndex = 379
        Me.Label4.Text = "ToUrCALL"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(THW_Get_QTH, 285)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, THW_QTH)
        Me.Label15.TabIndex = 377
        Me.Label15.Text = "QsoDataY"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(222, 286)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, THW_QTH)
        Me.Label14.TabIndex = 376
        Me.Label14.Text = "QsoDataX"
        '
        'TextBox161
        '
        Me.TextBox161.BackColor = System.Drawing.Color.White
        Me.TextBox161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox161.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox161.ForeColor = System.Drawing.Color.Black
        Me.TextBox161.Location = New System.Drawing.Point(174, 280)
        Me.TextBox161.Name = "TextBox161"
        Me.TextBox161.ReadOnly = True
        Me.TextBox161.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox161.TabIndex = 375
        Me.TextBox161.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox160
        '
        Me.TextBox160.BackColor = System.Drawing.Color.White
        Me.TextBox160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox160.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox160.ForeColor = System.Drawing.Color.Black
        Me.TextBox160.Location = New System.Drawing.Point(284, 280)
        Me.TextBox160.Name = "TextBox160"
        Me.TextBox160.ReadOnly = True
        Me.TextBox160.Size = New System.Drawing.Size(42, THW_TEISEIDATAUP)
        Me.TextBox160.TabIndex = 374
        Me.TextBox160.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label38)
        Me.GroupBox35.Controls.Add(Me.Label50)
        Me.GroupBox35.Controls.Add(Me.TextBox35)
        Me.GroupBox35.Controls.Add(Me.TextBox119)
        Me.GroupBox35.Location = New System.Drawing.Point(587, 130)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(64, THW_Get_CALL)
        Me.GroupBox35.TabIndex = 373
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Form2"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 55)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Me.Label38.TabIndex = 185
        Me.Label38.Text = "Top"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, THW_SPOINT)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(33, THW_ALL)
        Me.Label50.TabIndex = 184
        Me.Label50.Text = "Left"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(6, 69)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox35.TabIndex = 183
        Me.TextBox35.Text = "10"
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(6, 33)
        Me.TextBox119.Name = "TextBox119"
        Me.TextBox119.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox119.TabIndex = 182
        Me.TextBox119.Text = "10"
        '
        'TextBox266
        '
        Me.TextBox266.Location = New System.Drawing.Point(316, 164)
        Me.TextBox266.Name = "TextBox266"
        Me.TextBox266.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox266.TabIndex = 372
        Me.TextBox266.Text = "A"
        Me.TextBox266.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(314, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, THW_QTH)
        Me.Label22.TabIndex = 340
        Me.Label22.Text = "JARL CALL"
        '
        'TextBox265
        '
        Me.TextBox265.Location = New System.Drawing.Point(316, 142)
        Me.TextBox265.Name = "TextBox265"
        Me.TextBox265.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox265.TabIndex = 371
        Me.TextBox265.Text = "C"
        Me.TextBox265.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox222
        '
        Me.TextBox222.Location = New System.Drawing.Point(6, THW_GetSPOINT)
        Me.TextBox222.Name = "TextBox222"
        Me.TextBox222.Size = New System.Drawing.Size(82, THW_SPOINT)
        Me.TextBox222.TabIndex = 339
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
    End Sub

End Class
