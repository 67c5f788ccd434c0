Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Me.GroupBox9.Size = New System.Drawing.Size(246, 71)
        Me.GroupBox9.TabIndex = 141
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "E-Mail Address"
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.Black
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.ForeColor = System.Drawing.Color.White
        Me.Button66.Location = New System.Drawing.Point(80, 39)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(40, THW_PTTONOFF)
        Me.Button66.TabIndex = 52
        Me.Button66.Text = "Save"
        Me.Button66.UseVisualStyleBackColor = False
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox48.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox48.Location = New System.Drawing.Point(154, 44)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(85, THW_DUP)
        Me.CheckBox48.TabIndex = 51
        Me.CheckBox48.Text = "Test MyQSL"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(38, 39)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(41, THW_PTTONOFF)
        Me.Button33.TabIndex = 50
        Me.Button33.Text = "Paste"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(5, 39)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, THW_PTTONOFF)
        Me.Button22.TabIndex = 49
        Me.Button22.Text = "Del"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(171, THW_SPOINT)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(73, THW_DUP)
        Me.CheckBox6.TabIndex = 48
        Me.CheckBox6.Text = "@jarl.com"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.Black
        Me.TextBox16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox16.Location = New System.Drawing.Point(5, 16)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(160, THW_TEISEIDATAUP)
        Me.TextBox16.TabIndex = 45
        Me.TextBox16.WordWrap = False
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.White
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.Black
        Me.TextBox17.Location = New System.Drawing.Point(6, THW_ALL)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(168, THW_TEISEIDATAUP)
        Me.TextBox17.TabIndex = 45
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox17.WordWrap = False
        '
        'TabControl6
        '
        Me.TabControl6.Controls.Add(Me.TabPage22)
        Me.TabControl6.Controls.Add(Me.TabPage23)
        Me.TabControl6.Controls.Add(Me.TabPage26)
        Me.TabControl6.Controls.Add(Me.TabPage24)
        Me.TabControl6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl6.Location = New System.Drawing.Point(3, 283)
        Me.TabControl6.Multiline = True
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.SelectedIndex = 0
        Me.TabControl6.Size = New System.Drawing.Size(253, 202)
        Me.TabControl6.TabIndex = 273
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage22.Controls.Add(Me.CheckBox24)
        Me.TabPage22.Controls.Add(Me.TabControl3)
        Me.TabPage22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage22.ForeColor = System.Drawing.Color.Black
        Me.TabPage22.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(245, 175)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "E-Mail_1"
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox24.Location = New System.Drawing.Point(5, 4)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(86, THW_DUP)
        Me.CheckBox24.TabIndex = 189
        Me.CheckBox24.Text = "Email-1_OFF"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Controls.Add(Me.TabPage9)
        Me.TabControl3.Controls.Add(Me.TabPage10)
        Me.TabControl3.Controls.Add(Me.TabPage11)
        Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.Location = New System.Drawing.Point(2, THW_PTTONOFF)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(241, 150)
        Me.TabControl3.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl3.TabIndex = 148
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage8.Controls.Add(Me.Button10)
        Me.TabPage8.Controls.Add(Me.TextBox45)
        Me.TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "1"
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(193, 95)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "X"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TextBox45
        '
        Me.TextBox45.AcceptsReturn = True
        Me.TextBox45.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox45.ForeColor = System.Drawing.Color.Black
        Me.TextBox45.Location = New System.Drawing.Point(3, 3)
        Me.TextBox45.MaxLength = 1000
        Me.TextBox45.Multiline = True
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox45.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox45.TabIndex = 2
        Me.TextBox45.Text = " "
        Me.TextBox45.WordWrap = False
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage9.Controls.Add(Me.Button11)
        Me.TabPage9.Controls.Add(Me.TextBox46)
        Me.TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage9.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "2"
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(193, 95)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "X"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'TextBox46
        '
        Me.TextBox46.AcceptsReturn = True
        Me.TextBox46.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox46.ForeColor = System.Drawing.Color.Black
        Me.TextBox46.Location = New System.Drawing.Point(3, 3)
        Me.TextBox46.MaxLength = 1000
        Me.TextBox46.Multiline = True
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox46.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox46.TabIndex = 2
        Me.TextBox46.Text = " "
        Me.TextBox46.WordWrap = False
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage10.Controls.Add(Me.Button19)
        Me.TabPage10.Controls.Add(Me.TextBox47)
        Me.TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage10.TabIndex = 2
        Me.TabPage10.Text = "3"
        '
        'Button19
        '
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(193, 95)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button19.TabIndex = 4
        Me.Button19.Text = "X"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'TextBox47
        '
        Me.TextBox47.AcceptsReturn = True
        Me.TextBox47.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox47.ForeColor = System.Drawing.Color.Black
        Me.TextBox47.Location = New System.Drawing.Point(3, 3)
        Me.TextBox47.MaxLength = 1000
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox47.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox47.TabIndex = 2
        Me.TextBox47.Text = " "
        Me.TextBox47.WordWrap = False
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage11.Controls.Add(Me.Button20)
        Me.TabPage11.Controls.Add(Me.TextBox48)
        Me.TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage11.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage11.TabIndex = 3
        Me.TabPage11.Text = "4"
        '
        'Button20
        '
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(193, 95)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(THW_SPOINT, THW_PTTON)
        Me.Button20.TabIndex = 4
        Me.Button20.Text = "X"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'TextBox48
        '
        Me.TextBox48.AcceptsReturn = True
        Me.TextBox48.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox48.ForeColor = System.Drawing.Color.Black
        Me.TextBox48.Location = New System.Drawing.Point(3, 3)
        Me.TextBox48.MaxLength = 1000
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox48.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox48.TabIndex = 2
        Me.TextBox48.Text = " "
        Me.TextBox48.WordWrap = False
        '
        'TabPage23
        '
        Me.TabPage23.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage23.Controls.Add(Me.TabControl2)
        Me.TabPage23.Controls.Add(Me.CheckBox11)
        Me.TabPage23.Controls.Add(Me.CheckBox25)
        Me.TabPage23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage23.ForeColor = System.Drawing.Color.Black
        Me.TabPage23.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(245, 175)
        Me.TabPage23.TabIndex = 1
        Me.TabPage23.Text = "E-Mail_2"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl2.Location = New System.Drawing.Point(2, THW_PTTONOFF)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(241, 150)
        Me.TabControl2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl2.TabIndex = 147
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.TextBox41)
        Me.TabPage4.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "1"
        '
        'TextBox41
        '
        Me.TextBox41.AcceptsReturn = True
        Me.TextBox41.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.ForeColor = System.Drawing.Color.Black
        Me.TextBox41.Location = New System.Drawing.Point(3, 3)
        Me.TextBox41.MaxLength = 1000
        Me.TextBox41.Multiline = True
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox41.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox41.TabIndex = 2
        Me.TextBox41.Text = " "
        Me.TextBox41.WordWrap = False
        '
        'TabPage5
        '
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.TextBox42)
        Me.TabPage5.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "2"
        '
        'TextBox42
        '
        Me.TextBox42.AcceptsReturn = True
        Me.TextBox42.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.ForeColor = System.Drawing.Color.Black
        Me.TextBox42.Location = New System.Drawing.Point(3, 3)
        Me.TextBox42.MaxLength = 1000
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox42.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox42.TabIndex = 2
        Me.TextBox42.Text = " "
        Me.TextBox42.WordWrap = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.TextBox43)
        Me.TabPage6.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "3"
        '
        'TextBox43
        '
        Me.TextBox43.AcceptsReturn = True
        Me.TextBox43.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.ForeColor = System.Drawing.Color.Black
        Me.TextBox43.Location = New System.Drawing.Point(3, 3)
        Me.TextBox43.MaxLength = 1000
        Me.TextBox43.Multiline = True
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox43.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox43.TabIndex = 2
        Me.TextBox43.Text = " "
        Me.TextBox43.WordWrap = False
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage7.Controls.Add(Me.TextBox44)
        Me.TabPage7.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(233, THW_GetPTTOFF)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "DX"
        '
        'TextBox44
        '
        Me.TextBox44.AcceptsReturn = True
        Me.TextBox44.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.ForeColor = System.Drawing.Color.Black
        Me.TextBox44.Location = New System.Drawing.Point(3, 3)
        Me.TextBox44.MaxLength = 1000
        Me.TextBox44.Multiline = True
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox44.Size = New System.Drawing.Size(228, THW_GetDUP)
        Me.TextBox44.TabIndex = 2
        Me.TextBox44.Text = " "
        Me.TextBox44.WordWrap = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox11.Location = New System.Drawing.Point(165, 5)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(70, THW_DUP)
        Me.CheckBox11.TabIndex = 157
        Me.CheckBox11.Text = "DX - OFF"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.Location = New System.Drawing.Point(5, 4)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(86, THW_DUP)
        Me.CheckBox25.TabIndex = 190
        Me.CheckBox25.Text = "Email-2_OFF"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.ListBox1)
        Me.TabPage26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        Me.TabPage26.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(245, 175)
        Me.TabPage26.TabIndex = 3
        Me.TabPage26.Text = "TX_QSL CH"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Black
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(4, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(237, 160)
        Me.ListBox1.TabIndex = 0
        '
        'TabPage24
        '
        Me.TabPage24.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage24.Controls.Add(Me.LinkLabel4)
        Me.TabPage24.Controls.Add(Me.LinkLabel3)
        Me.TabPage24.Controls.Add(Me.LinkLabel1)
        Me.TabPage24.Controls.Add(Me.LinkLabel5)
        Me.TabPage24.Controls.Add(Me.LinkLabel2)
        Me.TabPage24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage24.Location = New System.Drawing.Point(4, THW_PTTON)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(245, 175)
        Me.TabPage24.TabIndex = 5
        Me.TabPage24.Text = "INFO"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.Location = New System.Drawing.Point(8, 151)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(137, THW_DUP)
        Me.LinkLabel4.TabIndex = 203
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "# station@example-station.example (Email)"
        Me.LinkLabel4.UseCompatibleTextRendering = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.Location = New System.Drawing.Point(THW_PTTOFF, 37)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(125, THW_SPOINT)
        Me.LinkLabel3.TabIndex = 201
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "# http://www.example-station.example"
        Me.LinkLabel3.UseCompatibleTextRendering = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.Location = New System.Drawing.Point(38, 61)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(72, THW_SPOINT)
        Me.LinkLabel1.TabIndex = 199
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "# JARL.com"
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.Location = New System.Drawing.Point(THW_QSL, THW_REMARKS2)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(220, THW_SPOINT)
        Me.LinkLabel5.TabIndex = 202
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "# http://www.example-station.example/New0928-1010p"
        Me.LinkLabel5.UseCompatibleTextRendering = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(0, 1)
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.Location = New System.Drawing.Point(38, 80)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(68, THW_SPOINT)
        Me.LinkLabel2.TabIndex = 200
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "# QRZ.com"
        Me.LinkLabel2.UseCompatibleTextRendering = True
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Yellow
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox10.Location = New System.Drawing.Point(216, 166)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(90, THW_TEISEIDATAUP)
        Me.TextBox10.TabIndex = 31
        Me.TextBox10.Text = "1296.600 MHz"
        Me.TextBox10.WordWrap = False
        '
        'PictureBox46
        '
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Location = New System.Drawing.Point(THW_GetPTTON, 209)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(83, 44)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox46.TabIndex = 1
        Me.PictureBox46.TabStop = False
        '
        'TextBox166
        '
        Me.TextBox166.BackColor = System.Drawing.Color.Yellow
        Me.TextBox166.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox166.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox166.Location = New System.Drawing.Point(THW_Get_ALL, 165)
        Me.TextBox166.Name = "TextBox166"
        Me.TextBox166.Size = New System.Drawing.Size(96, THW_TEISEIDATAUP)
        Me.TextBox166.TabIndex = 317
        Me.TextBox166.Text = "2013/02/08"
        '
        'My_CheckBox4
        '
        Me.My_CheckBox4.AutoSize = True
        Me.My_CheckBox4.Location = New System.Drawing.Point(165, THW_TEISEI)
        Me.My_CheckBox4.Name = "My_CheckBox4"
        Me.My_CheckBox4.Size = New System.Drawing.Size(49, THW_SPOINT)
        Me.My_CheckBox4.TabIndex = 42
        Me.My_CheckBox4.Text = "OFF"
        Me.My_CheckBox4.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(589, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(691, 518)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 139
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.GroupBox30)
        Me.TabPage1.Controls.Add(Me.CheckBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox21)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox15)
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.GroupBox48)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.TabControl6)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(683, 492)
        Me.TabPage1.TabIndex = 7
        Me.TabPage1.Text = "QSLp_Edit"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox25)
        Me.TabPage2.Controls.Add(Me.GroupBox45)
        Me.TabPage2.Controls.Add(Me.GroupBox29)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox46)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, THW_PTTONOFF)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(683, 492)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Rig/Qth/Qsl-Save/Email-Set"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox11.Controls.Add(Me.Label48)
        Me.GroupBox11.Controls.Add(Me.TextBox25)
        Me.GroupBox11.Controls.Add(Me.Button1)
        Me.GroupBox11.Controls.Add(Me.Button12)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 425)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(385, 66)
        Me.GroupBox11.TabIndex = 202
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Hamlog.exe"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(9, THW_TEISEI)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(THW_GetPTTON, THW_REMARKS2)
        Me.Label48.TabIndex = 205
        Me.Label48.Text = "C:\Hamlog\Hamlogw.exe"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBox25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.Black
        Me.TextBox25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox25.Location = New System.Drawing.Point(65, 40)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(296, THW_TEISEI)
        Me.TextBox25.TabIndex = 202
        Me.TextBox25.WordWrap = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(228, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, THW_TEISEI)
        Me.Button1.TabIndex = 204
        Me.Button1.Text = "Hamlog-exe Test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.Black
        Me.Button12.Location = New System.Drawing.Point(329, THW_DUP)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(32, THW_SAVE)
        Me.Button12.TabIndex = 203
        Me.Button12.Text = "/"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox25.Controls.Add(Me.GroupBox17)
        Me.GroupBox25.Controls.Add(Me.Label39)
        Me.GroupBox25.Controls.Add(Me.Label7)
        Me.GroupBox25.Controls.Add(Me.ComboBox9)
        Me.GroupBox25.Controls.Add(Me.Button13)
        Me.GroupBox25.Controls.Add(Me.CheckBox31)
        Me.GroupBox25.Controls.Add(Me.TextBox169)
        Me.GroupBox25.Controls.Add(Me.ComboBox2)
        Me.GroupBox25.Controls.Add(Me.Label31)
        Me.GroupBox25.Controls.Add(Me.TextBox28)
        Me.GroupBox25.Controls.Add(Me.Label68)
        Me.GroupBox25.Controls.Add(Me.TextBox21)
        Me.GroupBox25.Controls.Add(Me.TextBox22)
        Me.GroupBox25.Controls.Add(Me.TextBox23)
        Me.GroupBox25.Controls.Add(Me.CheckBox5)
        Me.GroupBox25.Controls.Add(Me.Label33)
        Me.GroupBox25.Controls.Add(Me.Label34)
        Me.GroupBox25.Controls.Add(Me.Label56)
        Me.GroupBox25.Controls.Add(Me.Label57)
        Me.GroupBox25.Controls.Add(Me.Label58)
        Me.GroupBox25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox25.Location = New System.Drawing.Point(399, 210)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(275, 280)
        Me.GroupBox25.TabIndex = 199
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Email SET"
        '
        'GroupBox17
        '
        Me.GroupBox17.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox17.Controls.Add(Me.CheckBox62)
        Me.GroupBox17.Controls.Add(Me.CheckBox60)
        Me.GroupBox17.Controls.Add(Me.CheckBox61)
        Me.GroupBox17.ForeColor = System.Drawing.Color.Black
        Me.GroupBox17.Location = New System.Drawing.Point(6, 230)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(263, 40)
        Me.GroupBox17.TabIndex = 273
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Priority"
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(206, THW_REMARKS2)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(49, THW_SPOINT)
        Me.CheckBox62.TabIndex = 204
        Me.CheckBox62.Text = "Low"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox60.Location = New System.Drawing.Point(79, THW_REMARKS1)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(52, THW_SPOINT)
        Me.CheckBox60.TabIndex = 202
        Me.CheckBox60.Text = "High"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox61.Location = New System.Drawing.Point(137, THW_REMARKS1)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(63, THW_SPOINT)
        Me.CheckBox61.TabIndex = 203
        Me.CheckBox61.Text = "Nomal"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(5, 195)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(THW_Get_QTH, THW_REMARKS1)
        Me.Label39.TabIndex = 213
        Me.Label39.Text = "パスワード( Password )"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(196, THW_Get_GL)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, THW_REMARKS1)
        Me.Label7.TabIndex = 212
        Me.Label7.Text = "POP3/Port"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.Enabled = False
        Me.ComboBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox9.Location = New System.Drawing.Point(193, THW_GetPTTOFF)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(68, THW_TEISEIDATAUP)
        Me.ComboBox9.TabIndex = 211
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.Black
        Me.Button13.Location = New System.Drawing.Point(201, 16)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(68, 26)
        Me.Button13.TabIndex = 189
        Me.Button13.Text = "Save SET"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox31.ForeColor = System.Drawing.Color.Black
        Me.CheckBox31.Location = New System.Drawing.Point(5, THW_Get_FREQ)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(THW_Get_QTH, THW_DUP)
        Me.CheckBox31.TabIndex = 210
        Me.CheckBox31.Text = "RX-Email ( POP3 )"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'TextBox169
        '
        Me.TextBox169.BackColor = System.Drawing.Color.White
        Me.TextBox169.Enabled = False
        Me.TextBox169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox169.ForeColor = System.Drawing.Color.Black
        Me.TextBox169.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox169.Location = New System.Drawing.Point(5, 125)
        Me.TextBox169.Name = "TextBox169"
        Me.TextBox169.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox169.TabIndex = 209
        Me.TextBox169.WordWrap = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.PaleGreen
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ComboBox2.Location = New System.Drawing.Point(193, 81)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(68, THW_TEISEIDATAUP)
        Me.ComboBox2.TabIndex = 201
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(5, 151)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(THW_Get_CALL, THW_REMARKS1)
        Me.Label31.TabIndex = 166
        Me.Label31.Text = "アカウント名 ( User )"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.Black
        Me.TextBox28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox28.Location = New System.Drawing.Point(5, 167)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox28.TabIndex = 155
        Me.TextBox28.WordWrap = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(196, 66)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(61, THW_REMARKS1)
        Me.Label68.TabIndex = 200
        Me.Label68.Text = "SMTP/Port"
        '
        'TextBox21
        '
        Me.TextBox21.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox21.ForeColor = System.Drawing.Color.Black
        Me.TextBox21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox21.Location = New System.Drawing.Point(5, 81)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox21.TabIndex = 167
        Me.TextBox21.WordWrap = False
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.Black
        Me.TextBox22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox22.Location = New System.Drawing.Point(5, 40)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox22.TabIndex = 168
        Me.TextBox22.WordWrap = False
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.Black
        Me.TextBox23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox23.Location = New System.Drawing.Point(5, 210)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(182, THW_TEISEI)
        Me.TextBox23.TabIndex = 169
        Me.TextBox23.WordWrap = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(THW_GetPTTON, 192)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(51, THW_TEISEI)
        Me.CheckBox5.TabIndex = 191
        Me.CheckBox5.Text = "xxxx"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(5, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, THW_REMARKS1)
        Me.Label33.TabIndex = 172
        Me.Label33.Text = "TX-Email ( SMTP )"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(5, THW_PTTOFF)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(THW_Get_DX, THW_REMARKS1)
        Me.Label34.TabIndex = 173
        Me.Label34.Text = "My Mail Address (From)"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(25, 151)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label56.TabIndex = 179
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(25, 39)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label57.TabIndex = 180
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(25, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(0, THW_ALL)
        Me.Label58.TabIndex = 181
        '
        'GroupBox45
        '
        Me.GroupBox45.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox45.Controls.Add(Me.Label10)
        Me.GroupBox45.Controls.Add(Me.CheckBox10)
        Me.GroupBox45.Controls.Add(Me.CheckBox4)
        Me.GroupBox45.Controls.Add(Me.TextBox13)
        Me.GroupBox45.Controls.Add(Me.TextBox12)
        Me.GroupBox45.Controls.Add(Me.Button70)
        Me.GroupBox45.Controls.Add(Me.Qth_CheckBox2)
        Me.GroupBox45.Controls.Add(Me.Qth_NumericUpDown3)
    End Sub

End Class
