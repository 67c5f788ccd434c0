Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TextBoxRig3
        '
        Me.TextBoxRig3.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig3.MaxLength = THW_Get_CALL
        Me.TextBoxRig3.Multiline = True
        Me.TextBoxRig3.Name = "TextBoxRig3"
        Me.TextBoxRig3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig3.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig3.TabIndex = 1
        Me.TextBoxRig3.WordWrap = False
        '
        'TabPage15
        '
        Me.TabPage15.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage15.Controls.Add(Me.TextBoxRig4)
        Me.TabPage15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage15.Location = New System.Drawing.Point(4, 40)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(212, 81)
        Me.TabPage15.TabIndex = 3
        Me.TabPage15.Text = "RIG-4"
        '
        'TextBoxRig4
        '
        Me.TextBoxRig4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig4.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig4.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig4.MaxLength = THW_Get_CALL
        Me.TextBoxRig4.Multiline = True
        Me.TextBoxRig4.Name = "TextBoxRig4"
        Me.TextBoxRig4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig4.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig4.TabIndex = 1
        Me.TextBoxRig4.WordWrap = False
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.TextBoxRig5)
        Me.TabPage25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage25.Location = New System.Drawing.Point(4, 40)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(212, 81)
        Me.TabPage25.TabIndex = 4
        Me.TabPage25.Text = "RIG-5"
        '
        'TextBoxRig5
        '
        Me.TextBoxRig5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig5.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig5.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig5.MaxLength = THW_Get_CALL
        Me.TextBoxRig5.Multiline = True
        Me.TextBoxRig5.Name = "TextBoxRig5"
        Me.TextBoxRig5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig5.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig5.TabIndex = 2
        Me.TextBoxRig5.WordWrap = False
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.TextBoxRig6)
        Me.TabPage27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage27.Location = New System.Drawing.Point(4, 40)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(212, 81)
        Me.TabPage27.TabIndex = 5
        Me.TabPage27.Text = "RIG-6"
        '
        'TextBoxRig6
        '
        Me.TextBoxRig6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig6.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig6.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig6.MaxLength = THW_Get_CALL
        Me.TextBoxRig6.Multiline = True
        Me.TextBoxRig6.Name = "TextBoxRig6"
        Me.TextBoxRig6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig6.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig6.TabIndex = 2
        Me.TextBoxRig6.WordWrap = False
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.TextBoxRig7)
        Me.TabPage28.Location = New System.Drawing.Point(4, 40)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(212, 81)
        Me.TabPage28.TabIndex = 6
        Me.TabPage28.Text = "RIG-7"
        '
        'TextBoxRig7
        '
        Me.TextBoxRig7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig7.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig7.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig7.MaxLength = THW_Get_CALL
        Me.TextBoxRig7.Multiline = True
        Me.TextBoxRig7.Name = "TextBoxRig7"
        Me.TextBoxRig7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig7.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig7.TabIndex = 2
        Me.TextBoxRig7.WordWrap = False
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.TextBoxRig8)
        Me.TabPage29.Location = New System.Drawing.Point(4, 40)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(212, 81)
        Me.TabPage29.TabIndex = 7
        Me.TabPage29.Text = "RIG-8"
        '
        'TextBoxRig8
        '
        Me.TextBoxRig8.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig8.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig8.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig8.MaxLength = THW_Get_CALL
        Me.TextBoxRig8.Multiline = True
        Me.TextBoxRig8.Name = "TextBoxRig8"
        Me.TextBoxRig8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig8.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig8.TabIndex = 2
        Me.TextBoxRig8.WordWrap = False
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.TextBoxRig9)
        Me.TabPage30.Location = New System.Drawing.Point(4, 40)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(212, 81)
        Me.TabPage30.TabIndex = 8
        Me.TabPage30.Text = "RIG-9"
        '
        'TextBoxRig9
        '
        Me.TextBoxRig9.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig9.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig9.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig9.MaxLength = THW_Get_CALL
        Me.TextBoxRig9.Multiline = True
        Me.TextBoxRig9.Name = "TextBoxRig9"
        Me.TextBoxRig9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig9.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig9.TabIndex = 2
        Me.TextBoxRig9.WordWrap = False
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.TextBoxRig10)
        Me.TabPage31.Location = New System.Drawing.Point(4, 40)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(212, 81)
        Me.TabPage31.TabIndex = 9
        Me.TabPage31.Text = "RIG-10"
        '
        'TextBoxRig10
        '
        Me.TextBoxRig10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRig10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig10.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig10.Location = New System.Drawing.Point(2, 2)
        Me.TextBoxRig10.MaxLength = THW_Get_CALL
        Me.TextBoxRig10.Multiline = True
        Me.TextBoxRig10.Name = "TextBoxRig10"
        Me.TextBoxRig10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxRig10.Size = New System.Drawing.Size(210, 76)
        Me.TextBoxRig10.TabIndex = 2
        Me.TextBoxRig10.WordWrap = False
        '
        'Rig_CheckBox3
        '
        Me.Rig_CheckBox3.AutoSize = True
        Me.Rig_CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rig_CheckBox3.Location = New System.Drawing.Point(8, 161)
        Me.Rig_CheckBox3.Name = "Rig_CheckBox3"
        Me.Rig_CheckBox3.Size = New System.Drawing.Size(267, THW_DUP)
        Me.Rig_CheckBox3.TabIndex = 197
        Me.Rig_CheckBox3.Text = "Auto-Set ( 3.5#7.0#7.1#21.#28.#144#430#129# )"
        Me.Rig_CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBoxRig1A
        '
        Me.TextBoxRig1A.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxRig1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRig1A.ForeColor = System.Drawing.Color.Black
        Me.TextBoxRig1A.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxRig1A.Location = New System.Drawing.Point(THW_QTH, 181)
        Me.TextBoxRig1A.Name = "TextBoxRig1A"
        Me.TextBoxRig1A.Size = New System.Drawing.Size(317, THW_TEISEI)
        Me.TextBoxRig1A.TabIndex = 193
        Me.TextBoxRig1A.Visible = False
        Me.TextBoxRig1A.WordWrap = False
        '
        'GroupBox15
        '
        Me.GroupBox15.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox15.Controls.Add(Me.RadioButton3)
        Me.GroupBox15.Controls.Add(Me.RadioButton2)
        Me.GroupBox15.Controls.Add(Me.RadioButton1)
        Me.GroupBox15.Controls.Add(Me.Button71)
        Me.GroupBox15.Controls.Add(Me.Button55)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown4)
        Me.GroupBox15.Controls.Add(Me.Button56)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown3)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown2)
        Me.GroupBox15.Controls.Add(Me.Rem_NumericUpDown1)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox2)
        Me.GroupBox15.Controls.Add(Me.Rem_CheckBox1)
        Me.GroupBox15.Controls.Add(Me.TextBox15)
        Me.GroupBox15.Controls.Add(Me.TextBox118)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox15.Location = New System.Drawing.Point(452, 159)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(222, THW_Get_REMARKS1)
        Me.GroupBox15.TabIndex = 148
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Remarks"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(159, 64)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(54, THW_DUP)
        Me.RadioButton3.TabIndex = 351
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "HamX"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(THW_Get_CALL, 64)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(53, THW_DUP)
        Me.RadioButton2.TabIndex = 350
        Me.RadioButton2.Text = "Ham2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(41, 64)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, THW_DUP)
        Me.RadioButton1.TabIndex = 349
        Me.RadioButton1.Text = "Ham1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.BackColor = System.Drawing.Color.Yellow
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(178, 85)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(40, THW_PTTON)
        Me.Button71.TabIndex = 348
        Me.Button71.Text = "#"
        Me.Button71.UseVisualStyleBackColor = False
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.Aqua
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.Location = New System.Drawing.Point(178, 85)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(40, THW_PTTON)
        Me.Button55.TabIndex = 209
        Me.Button55.Text = "#"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Rem_NumericUpDown4
        '
        Me.Rem_NumericUpDown4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rem_NumericUpDown4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown4.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown4.Location = New System.Drawing.Point(96, 86)
        Me.Rem_NumericUpDown4.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown4.Name = "Rem_NumericUpDown4"
        Me.Rem_NumericUpDown4.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown4.TabIndex = 346
        Me.Rem_NumericUpDown4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.Lime
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.Location = New System.Drawing.Point(136, 85)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(40, THW_PTTON)
        Me.Button56.TabIndex = 208
        Me.Button56.Text = "Font"
        Me.Button56.UseVisualStyleBackColor = False
        '
        'Rem_NumericUpDown3
        '
        Me.Rem_NumericUpDown3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rem_NumericUpDown3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown3.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown3.Location = New System.Drawing.Point(60, 86)
        Me.Rem_NumericUpDown3.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Rem_NumericUpDown3.Name = "Rem_NumericUpDown3"
        Me.Rem_NumericUpDown3.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown3.TabIndex = 345
        Me.Rem_NumericUpDown3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown2
        '
        Me.Rem_NumericUpDown2.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown2.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown2.Location = New System.Drawing.Point(96, 86)
        Me.Rem_NumericUpDown2.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown2.Name = "Rem_NumericUpDown2"
        Me.Rem_NumericUpDown2.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown2.TabIndex = 205
        Me.Rem_NumericUpDown2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_NumericUpDown1
        '
        Me.Rem_NumericUpDown1.BackColor = System.Drawing.Color.Yellow
        Me.Rem_NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_NumericUpDown1.ForeColor = System.Drawing.Color.Black
        Me.Rem_NumericUpDown1.Location = New System.Drawing.Point(60, 86)
        Me.Rem_NumericUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Rem_NumericUpDown1.Name = "Rem_NumericUpDown1"
        Me.Rem_NumericUpDown1.Size = New System.Drawing.Size(30, THW_TEISEI)
        Me.Rem_NumericUpDown1.TabIndex = 204
        Me.Rem_NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Rem_NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Rem_CheckBox2
        '
        Me.Rem_CheckBox2.AutoSize = True
        Me.Rem_CheckBox2.Location = New System.Drawing.Point(40, 92)
        Me.Rem_CheckBox2.Name = "Rem_CheckBox2"
        Me.Rem_CheckBox2.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.Rem_CheckBox2.TabIndex = 347
        Me.Rem_CheckBox2.UseVisualStyleBackColor = True
        '
        'Rem_CheckBox1
        '
        Me.Rem_CheckBox1.AutoSize = True
        Me.Rem_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rem_CheckBox1.Location = New System.Drawing.Point(9, THW_SAVE)
        Me.Rem_CheckBox1.Name = "Rem_CheckBox1"
        Me.Rem_CheckBox1.Size = New System.Drawing.Size(46, THW_DUP)
        Me.Rem_CheckBox1.TabIndex = 1
        Me.Rem_CheckBox1.Text = "OFF"
        Me.Rem_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.Color.Black
        Me.TextBox15.Location = New System.Drawing.Point(9, 41)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(207, THW_TEISEI)
        Me.TextBox15.TabIndex = 0
        Me.TextBox15.Text = "Tnx FB QSO"
        Me.TextBox15.WordWrap = False
        '
        'TextBox118
        '
        Me.TextBox118.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox118.ForeColor = System.Drawing.Color.Black
        Me.TextBox118.Location = New System.Drawing.Point(66, THW_ALL)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.Size = New System.Drawing.Size(150, THW_TEISEI)
        Me.TextBox118.TabIndex = THW_PTTONOFF
        Me.TextBox118.Text = "Remarks"
        Me.TextBox118.WordWrap = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(8, 68)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(80, THW_SPOINT)
        Me.TextBox29.TabIndex = 41
        Me.TextBox29.Text = "N0CALL"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(641, 466)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, THW_ALL)
        Me.Label11.TabIndex = 333
        Me.Label11.Tag = "Help"
        Me.Label11.Text = "Help"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(630, 453)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(THW_ALL, THW_REMARKS2)
        Me.CheckBox12.TabIndex = 332
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox21.Controls.Add(Me.TextBox27)
        Me.GroupBox21.Controls.Add(Me.GL_CheckBox1)
        Me.GroupBox21.Controls.Add(Me.Label47)
        Me.GroupBox21.Controls.Add(Me.TextBox4)
        Me.GroupBox21.Controls.Add(Me.Jcc_CheckBox1)
        Me.GroupBox21.Controls.Add(Me.TextBox26)
        Me.GroupBox21.Controls.Add(Me.Button14)
        Me.GroupBox21.Controls.Add(Me.TextBox33)
        Me.GroupBox21.Controls.Add(Me.TextBox100)
        Me.GroupBox21.Controls.Add(Me.TextBox5)
        Me.GroupBox21.Controls.Add(Me.TextBox102)
        Me.GroupBox21.Controls.Add(Me.ALL_CheckBox2)
        Me.GroupBox21.Controls.Add(Me.TextBox6)
        Me.GroupBox21.Controls.Add(Me.Button36)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox21.Controls.Add(Me.Qsl_CheckBox1)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown3)
        Me.GroupBox21.Controls.Add(Me.TextBox104)
        Me.GroupBox21.Controls.Add(Me.Button65)
        Me.GroupBox21.Controls.Add(Me.TextBox7)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown4)
        Me.GroupBox21.Controls.Add(Me.TextBox106)
        Me.GroupBox21.Controls.Add(Me.Button27)
        Me.GroupBox21.Controls.Add(Me.Button26)
        Me.GroupBox21.Controls.Add(Me.TextBox8)
        Me.GroupBox21.Controls.Add(Me.TextBox110)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown2)
        Me.GroupBox21.Controls.Add(Me.TextBox11)
        Me.GroupBox21.Controls.Add(Me.ALL_NumericUpDown1)
        Me.GroupBox21.Controls.Add(Me.TextBox112)
        Me.GroupBox21.Location = New System.Drawing.Point(261, 3)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(185, 321)
        Me.GroupBox21.TabIndex = 331
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "QSO Data"
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox27.ForeColor = System.Drawing.Color.Black
        Me.TextBox27.Location = New System.Drawing.Point(48, 295)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(69, THW_TEISEI)
        Me.TextBox27.TabIndex = 183
        '
        'GL_CheckBox1
        '
        Me.GL_CheckBox1.AutoSize = True
        Me.GL_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GL_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.GL_CheckBox1.Location = New System.Drawing.Point(6, 295)
        Me.GL_CheckBox1.Name = "GL_CheckBox1"
        Me.GL_CheckBox1.Size = New System.Drawing.Size(45, THW_SPOINT)
        Me.GL_CheckBox1.TabIndex = 189
        Me.GL_CheckBox1.Text = "GL:"
        Me.GL_CheckBox1.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(94, 271)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(THW_REMARKS2, THW_ALL)
        Me.Label47.TabIndex = 191
        Me.Label47.Text = "+"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Yellow
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox4.Location = New System.Drawing.Point(69, 125)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox4.TabIndex = 379
        Me.TextBox4.Text = "1296.600 MHz"
        '
        'Jcc_CheckBox1
        '
        Me.Jcc_CheckBox1.AutoSize = True
        Me.Jcc_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Jcc_CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.Jcc_CheckBox1.Location = New System.Drawing.Point(4, 248)
        Me.Jcc_CheckBox1.Name = "Jcc_CheckBox1"
        Me.Jcc_CheckBox1.Size = New System.Drawing.Size(THW_Get_REMARKS1, THW_SPOINT)
        Me.Jcc_CheckBox1.TabIndex = 190
        Me.Jcc_CheckBox1.Text = "JCC/JCG + No# "
        Me.Jcc_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox26.ForeColor = System.Drawing.Color.Black
        Me.TextBox26.Location = New System.Drawing.Point(THW_Get_GL, 269)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(69, THW_TEISEI)
        Me.TextBox26.TabIndex = 182
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(162, THW_GetPTTOFF)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.Button14.TabIndex = 275
        Me.Button14.Text = "M"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.ForeColor = System.Drawing.Color.Black
        Me.TextBox33.Location = New System.Drawing.Point(7, 268)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(84, THW_TEISEI)
        Me.TextBox33.TabIndex = 186
        '
        'TextBox100
        '
        Me.TextBox100.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox100.ForeColor = System.Drawing.Color.Black
        Me.TextBox100.Location = New System.Drawing.Point(4, THW_SAVE)
        Me.TextBox100.Name = "TextBox100"
        Me.TextBox100.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox100.TabIndex = THW_QSL
        Me.TextBox100.Text = "ToRadio"
        Me.TextBox100.WordWrap = False
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Yellow
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox5.Location = New System.Drawing.Point(69, THW_SAVE)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox5.TabIndex = 43
        Me.TextBox5.Text = "URCALL"
        Me.TextBox5.WordWrap = False
        '
        'TextBox102
        '
        Me.TextBox102.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox102.ForeColor = System.Drawing.Color.Black
        Me.TextBox102.Location = New System.Drawing.Point(4, 43)
        Me.TextBox102.Name = "TextBox102"
        Me.TextBox102.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox102.TabIndex = 0
        Me.TextBox102.Text = "DATE"
        Me.TextBox102.WordWrap = False
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.Yellow
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox6.Location = New System.Drawing.Point(69, 44)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Text = "2013/02/08"
        Me.TextBox6.WordWrap = False
        '
        'Button36
        '
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(162, 44)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(THW_TEISEI, THW_TEISEI)
        Me.Button36.TabIndex = 274
        Me.Button36.Text = "A"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.BackColor = System.Drawing.SystemColors.Window
        Me.NumericUpDown11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown11.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown11.Location = New System.Drawing.Point(67, 219)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(THW_Get_QTH, THW_TEISEIDATAUP)
        Me.NumericUpDown11.TabIndex = 44
        Me.NumericUpDown11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericUpDown11.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Qsl_CheckBox1
        '
        Me.Qsl_CheckBox1.AutoSize = True
        Me.Qsl_CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qsl_CheckBox1.Location = New System.Drawing.Point(4, 221)
        Me.Qsl_CheckBox1.Name = "Qsl_CheckBox1"
        Me.Qsl_CheckBox1.Size = New System.Drawing.Size(57, THW_SPOINT)
        Me.Qsl_CheckBox1.TabIndex = 163
        Me.Qsl_CheckBox1.Text = "QSL#"
        Me.Qsl_CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox104
        '
        Me.TextBox104.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox104.ForeColor = System.Drawing.Color.Black
        Me.TextBox104.Location = New System.Drawing.Point(4, 70)
        Me.TextBox104.Name = "TextBox104"
        Me.TextBox104.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox104.TabIndex = 2
        Me.TextBox104.Text = "TIME"
        Me.TextBox104.WordWrap = False
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Yellow
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox7.Location = New System.Drawing.Point(69, 71)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox7.TabIndex = 27
        Me.TextBox7.Text = "23:59 JST"
        Me.TextBox7.WordWrap = False
        '
        'TextBox106
        '
        Me.TextBox106.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox106.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox106.ForeColor = System.Drawing.Color.Black
        Me.TextBox106.Location = New System.Drawing.Point(4, 97)
        Me.TextBox106.Name = "TextBox106"
        Me.TextBox106.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox106.TabIndex = 4
        Me.TextBox106.Text = "UR Sigs"
        Me.TextBox106.WordWrap = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Yellow
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox8.Location = New System.Drawing.Point(69, 98)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox8.TabIndex = 25
        Me.TextBox8.Text = "-15 dB"
        Me.TextBox8.WordWrap = False
        '
        'TextBox110
        '
        Me.TextBox110.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox110.ForeColor = System.Drawing.Color.Black
        Me.TextBox110.Location = New System.Drawing.Point(4, THW_GetPTTOFF)
        Me.TextBox110.Name = "TextBox110"
        Me.TextBox110.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox110.TabIndex = 8
        Me.TextBox110.Text = "BAND"
        Me.TextBox110.WordWrap = False
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Yellow
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox11.Location = New System.Drawing.Point(69, 151)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox11.TabIndex = THW_PTTON
        Me.TextBox11.Text = "JT65A"
        Me.TextBox11.WordWrap = False
        '
        'TextBox112
        '
        Me.TextBox112.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox112.ForeColor = System.Drawing.Color.Black
        Me.TextBox112.Location = New System.Drawing.Point(4, 151)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.Size = New System.Drawing.Size(60, THW_TEISEIDATAUP)
        Me.TextBox112.TabIndex = THW_REMARKS1
        Me.TextBox112.Text = "2xMODE"
        Me.TextBox112.WordWrap = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox8.Controls.Add(Me.CheckBox17)
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.GroupBox24)
        Me.GroupBox8.Controls.Add(Me.Button42)
        Me.GroupBox8.Controls.Add(Me.Button64)
        Me.GroupBox8.Controls.Add(Me.TextBox162)
        Me.GroupBox8.Controls.Add(Me.Button43)
        Me.GroupBox8.Location = New System.Drawing.Point(261, 326)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(185, 159)
        Me.GroupBox8.TabIndex = 330
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Auto QSL-Disp"
        '
        'GroupBox48
        '
        Me.GroupBox48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox48.Controls.Add(Me.Button3)
        Me.GroupBox48.Controls.Add(Me.ComboBox1)
        Me.GroupBox48.Controls.Add(Me.Button25)
        Me.GroupBox48.Controls.Add(Me.Button53)
        Me.GroupBox48.Controls.Add(Me.ProgressBar1)
        Me.GroupBox48.Controls.Add(Me.CheckBox7)
        Me.GroupBox48.Controls.Add(Me.CheckBox47)
        Me.GroupBox48.Controls.Add(Me.Button37)
        Me.GroupBox48.Controls.Add(Me.CheckBox1)
        Me.GroupBox48.Controls.Add(Me.CheckBox46)
        Me.GroupBox48.Controls.Add(Me.Button28)
        Me.GroupBox48.Controls.Add(Me.Button51)
        Me.GroupBox48.Controls.Add(Me.Button23)
        Me.GroupBox48.Controls.Add(Me.Button50)
        Me.GroupBox48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox48.Location = New System.Drawing.Point(4, THW_GetTEISEIDATAUP)
        Me.GroupBox48.Name = "GroupBox48"
        Me.GroupBox48.Size = New System.Drawing.Size(251, 156)
        Me.GroupBox48.TabIndex = 329
        Me.GroupBox48.TabStop = False
        Me.GroupBox48.Text = "Hamlog Data Get"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(151, 125)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 26)
        Me.Button3.TabIndex = 293
        Me.Button3.Text = "MyQSL"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(207, THW_GetSPOINT)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboBox1.Size = New System.Drawing.Size(38, THW_PTTON)
        Me.ComboBox1.TabIndex = 150
        '
        'Button25
        '
        Me.Button25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(170, 95)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(75, THW_PTTON)
        Me.Button25.TabIndex = 153
        Me.Button25.Text = "Hamlog QSL"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(68, 125)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(80, 26)
        Me.Button53.TabIndex = 274
        Me.Button53.Text = "MyQSL GET"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(170, 69)
        Me.ProgressBar1.Maximum = THW_ALL
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(73, THW_TEISEI)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 292
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox7.Location = New System.Drawing.Point(71, 66)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(55, THW_SPOINT)
        Me.CheckBox7.TabIndex = 291
        Me.CheckBox7.Text = "JARL"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox47.Location = New System.Drawing.Point(THW_QSL, 43)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(97, THW_DUP)
        Me.CheckBox47.TabIndex = 290
        Me.CheckBox47.Text = "Copy_Pest Get"
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Black
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Location = New System.Drawing.Point(178, THW_REMARKS2)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(67, 49)
        Me.Button37.TabIndex = 279
        Me.Button37.Text = "Reset"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(THW_QSL, 131)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(51, THW_DUP)
        Me.CheckBox1.TabIndex = 280
        Me.CheckBox1.Text = "ON !!"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox46.Location = New System.Drawing.Point(THW_QSL, THW_TEISEI)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(69, THW_DUP)
        Me.CheckBox46.TabIndex = 289
        Me.CheckBox46.Text = "Click Get"
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.LightGray
        Me.Button28.Enabled = False
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.Black
        Me.Button28.Location = New System.Drawing.Point(THW_Get_REMARKS1, 40)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(59, THW_PTTON)
        Me.Button28.TabIndex = 278
        Me.Button28.Text = "GET-2"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.LightGray
        Me.Button51.Enabled = False
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.ForeColor = System.Drawing.Color.Black
        Me.Button51.Location = New System.Drawing.Point(68, 87)
        Me.Button51.Name = "Button51"
        Me.Button51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button51.Size = New System.Drawing.Size(66, 31)
        Me.Button51.TabIndex = 145
        Me.Button51.Text = "FTP-Up"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Red
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.Black
        Me.Button23.Location = New System.Drawing.Point(85, 16)
        Me.Button23.Name = "Button23"
        Me.Button23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button23.Size = New System.Drawing.Size(87, THW_PTTON)
        Me.Button23.TabIndex = 277
        Me.Button23.Text = "GET-1"
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.LightGray
        Me.Button50.Enabled = False
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.Black
        Me.Button50.Location = New System.Drawing.Point(8, 69)
        Me.Button50.Name = "Button50"
        Me.Button50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Button50.Size = New System.Drawing.Size(54, 49)
        Me.Button50.TabIndex = 144
        Me.Button50.Text = "E-Mail"
        Me.Button50.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.Button54)
        Me.GroupBox12.Controls.Add(Me.GroupBox9)
        Me.GroupBox12.Controls.Add(Me.TextBox17)
        Me.GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(252, THW_Get_ALL)
        Me.GroupBox12.TabIndex = 142
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "File Name"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.Location = New System.Drawing.Point(177, THW_ALL)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(72, THW_PTTON)
        Me.Button54.TabIndex = 154
        Me.Button54.Text = "_QSLp.bmp"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.White
        Me.GroupBox9.Controls.Add(Me.Button66)
        Me.GroupBox9.Controls.Add(Me.CheckBox48)
        Me.GroupBox9.Controls.Add(Me.Button33)
        Me.GroupBox9.Controls.Add(Me.Button22)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.TextBox16)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox9.Location = New System.Drawing.Point(3, 40)
        Me.GroupBox9.Name = "GroupBox9"
    End Sub

End Class
