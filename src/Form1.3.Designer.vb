Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.TextBox213)
        Me.GroupBox6.Controls.Add(Me.TextBox212)
        Me.GroupBox6.Controls.Add(Me.TextBox211)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TextBox210)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Location = New System.Drawing.Point(470, 200)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(THW_GetSAVE, 69)
        Me.GroupBox6.TabIndex = 326
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Waku色"
        Me.GroupBox6.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(86, THW_DUP)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, THW_QTH)
        Me.Label2.TabIndex = 189
        Me.Label2.Text = "Waku"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(65, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(THW_SAVE, THW_QTH)
        Me.Label3.TabIndex = 188
        Me.Label3.Text = "P3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(36, THW_DUP)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(THW_SAVE, THW_QTH)
        Me.Label9.TabIndex = 185
        Me.Label9.Text = "P2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, THW_SPOINT)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, THW_QTH)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "TOP"
        '
        'TextBox264
        '
        Me.TextBox264.Location = New System.Drawing.Point(316, THW_GetSPOINT)
        Me.TextBox264.Name = "TextBox264"
        Me.TextBox264.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox264.TabIndex = 370
        Me.TextBox264.Text = "E"
        Me.TextBox264.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, THW_Get_PORTABLE)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, THW_QTH)
        Me.Label19.TabIndex = 338
        Me.Label19.Text = "QSLp一時表示用"
        '
        'TextBox263
        '
        Me.TextBox263.Location = New System.Drawing.Point(316, 94)
        Me.TextBox263.Name = "TextBox263"
        Me.TextBox263.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox263.TabIndex = 369
        Me.TextBox263.Text = "3"
        Me.TextBox263.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(THW_Get_DX, 54)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(90, THW_QTH)
        Me.Label93.TabIndex = 337
        Me.Label93.Text = "QSLpSave Name"
        '
        'TextBox262
        '
        Me.TextBox262.Location = New System.Drawing.Point(316, 71)
        Me.TextBox262.Name = "TextBox262"
        Me.TextBox262.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox262.TabIndex = 368
        Me.TextBox262.Text = "H"
        Me.TextBox262.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox216
        '
        Me.TextBox216.Location = New System.Drawing.Point(THW_Get_ALL, 68)
        Me.TextBox216.Name = "TextBox216"
        Me.TextBox216.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox216.TabIndex = 336
        '
        'TextBox261
        '
        Me.TextBox261.Location = New System.Drawing.Point(316, 46)
        Me.TextBox261.Name = "TextBox261"
        Me.TextBox261.Size = New System.Drawing.Size(30, THW_SPOINT)
        Me.TextBox261.TabIndex = 367
        Me.TextBox261.Text = "J"
        Me.TextBox261.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(222, 138)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(44, THW_QTH)
        Me.Label67.TabIndex = 335
        Me.Label67.Text = "Label67"
        '
        'TextBox215
        '
        Me.TextBox215.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox215.Location = New System.Drawing.Point(286, 257)
        Me.TextBox215.Name = "TextBox215"
        Me.TextBox215.Size = New System.Drawing.Size(THW_TEISEI, THW_PTTONOFF)
        Me.TextBox215.TabIndex = 333
        Me.TextBox215.Text = "F"
        Me.TextBox215.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(THW_Get_REMARKS1, 263)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(167, THW_QTH)
        Me.Label16.TabIndex = 334
        Me.Label16.Text = "QSO Data Waku A/B/C/D/E/F"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(THW_Get_DX, THW_ALL)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, THW_QTH)
        Me.Label13.TabIndex = 331
        Me.Label13.Text = "Email File Name"
        '
        'TextBox214
        '
        Me.TextBox214.Location = New System.Drawing.Point(THW_Get_ALL, 29)
        Me.TextBox214.Name = "TextBox214"
        Me.TextBox214.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox214.TabIndex = 330
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label84)
        Me.GroupBox40.Controls.Add(Me.Label85)
        Me.GroupBox40.Controls.Add(Me.TextBox125)
        Me.GroupBox40.Controls.Add(Me.TextBox130)
        Me.GroupBox40.Controls.Add(Me.Label87)
        Me.GroupBox40.Controls.Add(Me.Label88)
        Me.GroupBox40.Controls.Add(Me.TextBox175)
        Me.GroupBox40.Controls.Add(Me.TextBox176)
        Me.GroupBox40.Location = New System.Drawing.Point(757, 129)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(64, 173)
        Me.GroupBox40.TabIndex = 325
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Form3"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(THW_QSL, 128)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(THW_REMARKS1, THW_QTH)
        Me.Label84.TabIndex = 189
        Me.Label84.Text = "H"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(9, 92)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(THW_REMARKS2, THW_QTH)
        Me.Label85.TabIndex = 188
        Me.Label85.Text = "W"
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(9, THW_Get_FREQ)
        Me.TextBox125.Name = "TextBox125"
        Me.TextBox125.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox125.TabIndex = 187
        Me.TextBox125.Text = "5"
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(THW_QSL, 144)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox130.TabIndex = 186
        Me.TextBox130.Text = "5"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(7, 55)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Me.Label87.TabIndex = 185
        Me.Label87.Text = "Top"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(6, THW_SPOINT)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(25, THW_QTH)
        Me.Label88.TabIndex = 184
        Me.Label88.Text = "Left"
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(6, 69)
        Me.TextBox175.Name = "TextBox175"
        Me.TextBox175.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox175.TabIndex = 183
        Me.TextBox175.Text = "10"
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(6, 33)
        Me.TextBox176.Name = "TextBox176"
        Me.TextBox176.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox176.TabIndex = 182
        Me.TextBox176.Text = "10"
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.TextBox168)
        Me.GroupBox38.Controls.Add(Me.Label86)
        Me.GroupBox38.Controls.Add(Me.TextBox171)
        Me.GroupBox38.Controls.Add(Me.Label82)
        Me.GroupBox38.Controls.Add(Me.TextBox170)
        Me.GroupBox38.Controls.Add(Me.Label53)
        Me.GroupBox38.Location = New System.Drawing.Point(657, 129)
        Me.GroupBox38.Name = "GroupBox38"
        Me.GroupBox38.Size = New System.Drawing.Size(82, 172)
        Me.GroupBox38.TabIndex = 323
        Me.GroupBox38.TabStop = False
        Me.GroupBox38.Text = "Form4"
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(9, 86)
        Me.TextBox168.Multiline = True
        Me.TextBox168.Name = "TextBox168"
        Me.TextBox168.Size = New System.Drawing.Size(64, 73)
        Me.TextBox168.TabIndex = 192
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(THW_QTH, 69)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(49, THW_QTH)
        Me.Label86.TabIndex = 191
        Me.Label86.Text = "FTP_List"
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(36, 46)
        Me.TextBox171.Name = "TextBox171"
        Me.TextBox171.Size = New System.Drawing.Size(36, THW_SPOINT)
        Me.TextBox171.TabIndex = 183
        Me.TextBox171.Text = "10"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(6, 43)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(THW_PTTOFF, THW_QTH)
        Me.Label82.TabIndex = 182
        Me.Label82.Text = "Top"
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(37, 16)
        Me.TextBox170.Name = "TextBox170"
        Me.TextBox170.Size = New System.Drawing.Size(35, THW_SPOINT)
        Me.TextBox170.TabIndex = 181
        Me.TextBox170.Text = "10"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(6, THW_SAVE)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(25, THW_QTH)
        Me.Label53.TabIndex = 180
        Me.Label53.Text = "Left"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(127, 194)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(THW_GetPTTONOFF, THW_QTH)
        Me.Label49.TabIndex = 318
        Me.Label49.Text = "発行済みＱＳＬｐ確認用"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(THW_GetDUP, 149)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(65, THW_QTH)
        Me.Label100.TabIndex = 316
        Me.Label100.Text = "2013/01/23"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(312, 222)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(THW_Get_MY, THW_QTH)
        Me.Label80.TabIndex = 312
        Me.Label80.Text = "予備 QRA用（必要）"
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(5, 168)
        Me.TextBox115.Name = "TextBox115"
        Me.TextBox115.Size = New System.Drawing.Size(83, THW_SPOINT)
        Me.TextBox115.TabIndex = 311
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(315, 197)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(THW_Get_HIS, THW_QTH)
        Me.Label79.TabIndex = 310
        Me.Label79.Text = "予備 QTH用（必要）"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(7, 153)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(67, THW_QTH)
        Me.Label78.TabIndex = 309
        Me.Label78.Text = "jarl.com Ch?"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(371, THW_Get_QSL)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(48, THW_QTH)
        Me.Label77.TabIndex = 308
        Me.Label77.Text = "RemakB"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(371, 85)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(48, THW_QTH)
        Me.Label76.TabIndex = 307
        Me.Label76.Text = "RemakA"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(423, 138)
        Me.TextBox113.Name = "TextBox113"
        Me.TextBox113.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.TextBox113.TabIndex = 306
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(419, THW_Get_MODE)
        Me.TextBox111.Name = "TextBox111"
        Me.TextBox111.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.TextBox111.TabIndex = 305
        Me.TextBox111.Text = "Rem B"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(358, 141)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(59, THW_QTH)
        Me.Label75.TabIndex = 304
        Me.Label75.Text = "DX-8JA-0"
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(419, 82)
        Me.TextBox109.Name = "TextBox109"
        Me.TextBox109.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.TextBox109.TabIndex = 302
        Me.TextBox109.Text = "Rem A"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(381, 57)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(38, THW_QTH)
        Me.Label60.TabIndex = 298
        Me.Label60.Text = "UrQSL"
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(424, 53)
        Me.TextBox105.Name = "TextBox105"
        Me.TextBox105.Size = New System.Drawing.Size(40, THW_SPOINT)
        Me.TextBox105.TabIndex = 297
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(424, 32)
        Me.TextBox103.Name = "TextBox103"
        Me.TextBox103.Size = New System.Drawing.Size(39, THW_SPOINT)
        Me.TextBox103.TabIndex = 296
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(424, THW_QTH)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(39, THW_SPOINT)
        Me.TextBox101.TabIndex = 295
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(380, 35)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(37, THW_QTH)
        Me.Label59.TabIndex = 294
        Me.Label59.Text = "UrGL#"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(342, THW_QTH)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(75, THW_QTH)
        Me.Label55.TabIndex = 293
        Me.Label55.Text = "UrJCC/JCG#"
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(547, 281)
        Me.TextBox122.Name = "TextBox122"
        Me.TextBox122.Size = New System.Drawing.Size(44, THW_SPOINT)
        Me.TextBox122.TabIndex = 286
        Me.TextBox122.Text = "QSL#"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(512, 285)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, THW_QTH)
        Me.Label40.TabIndex = 279
        Me.Label40.Text = "QSL#"
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(595, 280)
        Me.TextBox123.Name = "TextBox123"
        Me.TextBox123.Size = New System.Drawing.Size(42, THW_SPOINT)
        Me.TextBox123.TabIndex = 278
        Me.TextBox123.Text = "999"
        '
        'PictureBox43
        '
        Me.PictureBox43.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox43.Location = New System.Drawing.Point(504, 71)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(25, 34)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 272
        Me.PictureBox43.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox41.Location = New System.Drawing.Point(472, 71)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(26, 33)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox41.TabIndex = 271
        Me.PictureBox41.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, THW_QTH)
        Me.Label6.TabIndex = 207
        Me.Label6.Text = "Hamlogデータ長さ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(THW_Get_FREQ, THW_QTH)
        Me.Label5.TabIndex = 206
        Me.Label5.Text = "Hamlogデータコマンド"
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(7, 257)
        Me.TextBox128.Name = "TextBox128"
        Me.TextBox128.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox128.TabIndex = 205
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(7, 210)
        Me.TextBox127.Name = "TextBox127"
        Me.TextBox127.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox127.TabIndex = 204
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(425, 193)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(39, THW_SPOINT)
        Me.TextBox3.TabIndex = 203
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(419, 219)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(45, THW_SPOINT)
        Me.TextBox49.TabIndex = 202
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Location = New System.Drawing.Point(535, 71)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(58, 55)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 201
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(534, THW_REMARKS1)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(54, 53)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 200
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(472, THW_QTH)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(56, 53)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 199
        Me.PictureBox7.TabStop = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(240, THW_ALL)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(83, THW_QTH)
        Me.Label69.TabIndex = 186
        Me.Label69.Text = "Hamlogデータ用"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(THW_Get_DX, THW_Get_NAME)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(WM_COPYDATA, THW_QTH)
        Me.Label64.TabIndex = 183
        Me.Label64.Text = "Mailアドレス用"
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(THW_Get_ALL, 126)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(THW_Get_CALL, THW_SPOINT)
        Me.TextBox18.TabIndex = 181
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox10)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox9)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox8)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox7)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox6)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox5)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox4)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox3)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox2)
        Me.GroupBox18.Controls.Add(Me.Conf_TextBox1)
        Me.GroupBox18.Location = New System.Drawing.Point(1200, 549)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(39, 217)
        Me.GroupBox18.TabIndex = 192
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Confirming"
        Me.GroupBox18.Visible = False
        '
        'Conf_TextBox10
        '
        Me.Conf_TextBox10.Location = New System.Drawing.Point(8, 190)
        Me.Conf_TextBox10.Name = "Conf_TextBox10"
        Me.Conf_TextBox10.Size = New System.Drawing.Size(25, THW_SPOINT)
        Me.Conf_TextBox10.TabIndex = 9
        '
        'Conf_TextBox9
        '
        Me.Conf_TextBox9.Location = New System.Drawing.Point(8, 170)
        Me.Conf_TextBox9.Name = "Conf_TextBox9"
        Me.Conf_TextBox9.Size = New System.Drawing.Size(27, THW_SPOINT)
        Me.Conf_TextBox9.TabIndex = 8
        Me.Conf_TextBox9.Text = "Black"
        '
        'Conf_TextBox8
        '
        Me.Conf_TextBox8.Location = New System.Drawing.Point(8, 149)
        Me.Conf_TextBox8.Name = "Conf_TextBox8"
        Me.Conf_TextBox8.Size = New System.Drawing.Size(25, THW_SPOINT)
        Me.Conf_TextBox8.TabIndex = 7
        Me.Conf_TextBox8.Text = "Yellow"
        '
        'Conf_TextBox7
        '
        Me.Conf_TextBox7.Location = New System.Drawing.Point(8, 132)
        Me.Conf_TextBox7.Name = "Conf_TextBox7"
        Me.Conf_TextBox7.Size = New System.Drawing.Size(25, THW_SPOINT)
        Me.Conf_TextBox7.TabIndex = 6
        Me.Conf_TextBox7.Text = "Bold"
        '
        'Conf_TextBox6
        '
        Me.Conf_TextBox6.Location = New System.Drawing.Point(8, THW_Get_REMARKS1)
        Me.Conf_TextBox6.Name = "Conf_TextBox6"
        Me.Conf_TextBox6.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Conf_TextBox6.TabIndex = 5
        Me.Conf_TextBox6.Text = "False"
        '
        'Conf_TextBox5
        '
        Me.Conf_TextBox5.Location = New System.Drawing.Point(7, 94)
        Me.Conf_TextBox5.Name = "Conf_TextBox5"
        Me.Conf_TextBox5.Size = New System.Drawing.Size(25, THW_SPOINT)
        Me.Conf_TextBox5.TabIndex = 4
        Me.Conf_TextBox5.Text = "False"
        '
        'Conf_TextBox4
        '
        Me.Conf_TextBox4.Location = New System.Drawing.Point(7, 73)
        Me.Conf_TextBox4.Name = "Conf_TextBox4"
        Me.Conf_TextBox4.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Conf_TextBox4.TabIndex = 3
        Me.Conf_TextBox4.Text = "True"
        '
        'Conf_TextBox3
        '
        Me.Conf_TextBox3.Location = New System.Drawing.Point(7, 55)
        Me.Conf_TextBox3.Name = "Conf_TextBox3"
        Me.Conf_TextBox3.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Conf_TextBox3.TabIndex = 2
        Me.Conf_TextBox3.Text = "Red"
        '
        'Conf_TextBox2
        '
        Me.Conf_TextBox2.Location = New System.Drawing.Point(7, 34)
        Me.Conf_TextBox2.Name = "Conf_TextBox2"
        Me.Conf_TextBox2.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Conf_TextBox2.TabIndex = 1
        Me.Conf_TextBox2.Text = "18"
        '
        'Conf_TextBox1
        '
        Me.Conf_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS1)
        Me.Conf_TextBox1.Name = "Conf_TextBox1"
        Me.Conf_TextBox1.Size = New System.Drawing.Size(THW_PTTOFF, THW_SPOINT)
        Me.Conf_TextBox1.TabIndex = 0
        Me.Conf_TextBox1.Text = "Microsoft Sans Serif"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.My_TextBox1)
        Me.GroupBox19.Controls.Add(Me.My_TextBox2)
        Me.GroupBox19.Controls.Add(Me.My_TextBox3)
        Me.GroupBox19.Controls.Add(Me.My_TextBox4)
        Me.GroupBox19.Controls.Add(Me.My_TextBox5)
        Me.GroupBox19.Controls.Add(Me.My_TextBox6)
        Me.GroupBox19.Controls.Add(Me.My_TextBox7)
        Me.GroupBox19.Controls.Add(Me.My_TextBox8)
        Me.GroupBox19.Controls.Add(Me.My_TextBox9)
        Me.GroupBox19.Controls.Add(Me.My_TextBox10)
        Me.GroupBox19.Location = New System.Drawing.Point(1157, 546)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(37, 222)
        Me.GroupBox19.TabIndex = 193
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "My"
        Me.GroupBox19.Visible = False
        '
        'My_TextBox1
        '
        Me.My_TextBox1.Location = New System.Drawing.Point(6, THW_ALL)
        Me.My_TextBox1.Name = "My_TextBox1"
        Me.My_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox1.TabIndex = 9
        Me.My_TextBox1.Text = "Microsoft Sans Serif"
        '
        'My_TextBox2
        '
        Me.My_TextBox2.Location = New System.Drawing.Point(6, 34)
        Me.My_TextBox2.Name = "My_TextBox2"
        Me.My_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox2.TabIndex = 8
        Me.My_TextBox2.Text = "36"
        '
        'My_TextBox3
        '
        Me.My_TextBox3.Location = New System.Drawing.Point(6, 51)
        Me.My_TextBox3.Name = "My_TextBox3"
        Me.My_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox3.TabIndex = 7
        Me.My_TextBox3.Text = "Red"
        '
        'My_TextBox4
        '
        Me.My_TextBox4.Location = New System.Drawing.Point(6, 72)
        Me.My_TextBox4.Name = "My_TextBox4"
        Me.My_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox4.TabIndex = 6
        Me.My_TextBox4.Text = "True"
        '
        'My_TextBox5
        '
        Me.My_TextBox5.Location = New System.Drawing.Point(6, 92)
        Me.My_TextBox5.Name = "My_TextBox5"
        Me.My_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox5.TabIndex = 5
        Me.My_TextBox5.Text = "False"
        '
        'My_TextBox6
        '
        Me.My_TextBox6.Location = New System.Drawing.Point(6, THW_Get_ALL)
        Me.My_TextBox6.Name = "My_TextBox6"
        Me.My_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox6.TabIndex = 4
        Me.My_TextBox6.Text = "False"
        '
        'My_TextBox7
        '
        Me.My_TextBox7.Location = New System.Drawing.Point(6, 134)
        Me.My_TextBox7.Name = "My_TextBox7"
        Me.My_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox7.TabIndex = 3
        Me.My_TextBox7.Text = "Bold"
        '
        'My_TextBox8
        '
        Me.My_TextBox8.Location = New System.Drawing.Point(6, 155)
        Me.My_TextBox8.Name = "My_TextBox8"
        Me.My_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox8.TabIndex = 2
        Me.My_TextBox8.Text = "Yellow"
        '
        'My_TextBox9
        '
        Me.My_TextBox9.Location = New System.Drawing.Point(6, 173)
        Me.My_TextBox9.Name = "My_TextBox9"
        Me.My_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox9.TabIndex = 1
        Me.My_TextBox9.Text = "Black"
        '
        'My_TextBox10
        '
        Me.My_TextBox10.Location = New System.Drawing.Point(6, 192)
        Me.My_TextBox10.Name = "My_TextBox10"
        Me.My_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.My_TextBox10.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox1)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox2)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox3)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox4)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox5)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox6)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox7)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox8)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox9)
        Me.GroupBox20.Controls.Add(Me.Ur_TextBox10)
        Me.GroupBox20.Location = New System.Drawing.Point(1106, 549)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(45, 220)
        Me.GroupBox20.TabIndex = 194
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "UrCALL"
        Me.GroupBox20.Visible = False
        '
        'Ur_TextBox1
        '
        Me.Ur_TextBox1.Location = New System.Drawing.Point(6, THW_REMARKS1)
        Me.Ur_TextBox1.Name = "Ur_TextBox1"
        Me.Ur_TextBox1.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox1.TabIndex = 9
        Me.Ur_TextBox1.Text = "Microsoft Sans Serif"
        '
        'Ur_TextBox2
        '
        Me.Ur_TextBox2.Location = New System.Drawing.Point(6, 32)
        Me.Ur_TextBox2.Name = "Ur_TextBox2"
        Me.Ur_TextBox2.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox2.TabIndex = 8
        Me.Ur_TextBox2.Text = "12"
        '
        'Ur_TextBox3
        '
        Me.Ur_TextBox3.Location = New System.Drawing.Point(6, 54)
        Me.Ur_TextBox3.Name = "Ur_TextBox3"
        Me.Ur_TextBox3.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox3.TabIndex = 7
        Me.Ur_TextBox3.Text = "Red"
        '
        'Ur_TextBox4
        '
        Me.Ur_TextBox4.Location = New System.Drawing.Point(6, 71)
        Me.Ur_TextBox4.Name = "Ur_TextBox4"
        Me.Ur_TextBox4.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox4.TabIndex = 6
        Me.Ur_TextBox4.Text = "True"
        '
        'Ur_TextBox5
        '
        Me.Ur_TextBox5.Location = New System.Drawing.Point(6, 90)
        Me.Ur_TextBox5.Name = "Ur_TextBox5"
        Me.Ur_TextBox5.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox5.TabIndex = 5
        Me.Ur_TextBox5.Text = "False"
        '
        'Ur_TextBox6
        '
        Me.Ur_TextBox6.Location = New System.Drawing.Point(6, THW_Get_REMARKS1)
        Me.Ur_TextBox6.Name = "Ur_TextBox6"
        Me.Ur_TextBox6.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox6.TabIndex = 4
        Me.Ur_TextBox6.Text = "False"
        '
        'Ur_TextBox7
        '
        Me.Ur_TextBox7.Location = New System.Drawing.Point(6, 132)
        Me.Ur_TextBox7.Name = "Ur_TextBox7"
        Me.Ur_TextBox7.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox7.TabIndex = 3
        Me.Ur_TextBox7.Text = "Bold"
        '
        'Ur_TextBox8
        '
        Me.Ur_TextBox8.Location = New System.Drawing.Point(6, 152)
        Me.Ur_TextBox8.Name = "Ur_TextBox8"
        Me.Ur_TextBox8.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox8.TabIndex = 2
        Me.Ur_TextBox8.Text = "Yellow"
        '
        'Ur_TextBox9
        '
        Me.Ur_TextBox9.Location = New System.Drawing.Point(6, 170)
        Me.Ur_TextBox9.Name = "Ur_TextBox9"
        Me.Ur_TextBox9.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox9.TabIndex = 1
        Me.Ur_TextBox9.Text = "Black"
        '
        'Ur_TextBox10
        '
        Me.Ur_TextBox10.Location = New System.Drawing.Point(6, 191)
        Me.Ur_TextBox10.Name = "Ur_TextBox10"
        Me.Ur_TextBox10.Size = New System.Drawing.Size(THW_PTTON, THW_SPOINT)
        Me.Ur_TextBox10.TabIndex = 0
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox1)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox2)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox3)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox4)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox5)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox6)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox7)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox8)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox9)
        Me.GroupBox22.Controls.Add(Me.ALL_TextBox10)
        Me.GroupBox22.Location = New System.Drawing.Point(1066, 547)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(34, 216)
        Me.GroupBox22.TabIndex = 229
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "ALL Text"
        Me.GroupBox22.Visible = False
        '
        'ALL_TextBox1
        '
        Me.ALL_TextBox1.Location = New System.Drawing.Point(6, THW_QTH)
        Me.ALL_TextBox1.Name = "ALL_TextBox1"
        Me.ALL_TextBox1.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox1.TabIndex = 9
        Me.ALL_TextBox1.Text = "Microsoft Sans Serif"
        '
        'ALL_TextBox2
        '
        Me.ALL_TextBox2.Location = New System.Drawing.Point(6, 31)
        Me.ALL_TextBox2.Name = "ALL_TextBox2"
        Me.ALL_TextBox2.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox2.TabIndex = 8
        Me.ALL_TextBox2.Text = "12"
        '
        'ALL_TextBox3
        '
        Me.ALL_TextBox3.Location = New System.Drawing.Point(6, 49)
        Me.ALL_TextBox3.Name = "ALL_TextBox3"
        Me.ALL_TextBox3.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox3.TabIndex = 7
        Me.ALL_TextBox3.Text = "Red"
        '
        'ALL_TextBox4
        '
        Me.ALL_TextBox4.Location = New System.Drawing.Point(6, 68)
        Me.ALL_TextBox4.Name = "ALL_TextBox4"
        Me.ALL_TextBox4.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox4.TabIndex = 6
        Me.ALL_TextBox4.Text = "True"
        '
        'ALL_TextBox5
        '
        Me.ALL_TextBox5.Location = New System.Drawing.Point(6, 87)
        Me.ALL_TextBox5.Name = "ALL_TextBox5"
        Me.ALL_TextBox5.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox5.TabIndex = 5
        Me.ALL_TextBox5.Text = "False"
        '
        'ALL_TextBox6
        '
        Me.ALL_TextBox6.Location = New System.Drawing.Point(6, THW_Get_GL)
        Me.ALL_TextBox6.Name = "ALL_TextBox6"
        Me.ALL_TextBox6.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox6.TabIndex = 4
        Me.ALL_TextBox6.Text = "False"
        '
        'ALL_TextBox7
        '
        Me.ALL_TextBox7.Location = New System.Drawing.Point(6, 127)
        Me.ALL_TextBox7.Name = "ALL_TextBox7"
        Me.ALL_TextBox7.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox7.TabIndex = 3
        Me.ALL_TextBox7.Text = "Bold"
        '
        'ALL_TextBox8
        '
        Me.ALL_TextBox8.Location = New System.Drawing.Point(6, 147)
        Me.ALL_TextBox8.Name = "ALL_TextBox8"
        Me.ALL_TextBox8.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox8.TabIndex = 2
        Me.ALL_TextBox8.Text = "Yellow"
        '
        'ALL_TextBox9
        '
        Me.ALL_TextBox9.Location = New System.Drawing.Point(6, 166)
        Me.ALL_TextBox9.Name = "ALL_TextBox9"
        Me.ALL_TextBox9.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox9.TabIndex = 1
        Me.ALL_TextBox9.Text = "Black"
        '
        'ALL_TextBox10
        '
        Me.ALL_TextBox10.Location = New System.Drawing.Point(6, 188)
        Me.ALL_TextBox10.Name = "ALL_TextBox10"
        Me.ALL_TextBox10.Size = New System.Drawing.Size(THW_TEISEIDATAUP, THW_SPOINT)
        Me.ALL_TextBox10.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(583, 398)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 230
        Me.PictureBox1.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox37.Location = New System.Drawing.Point(440, 212)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 264
        Me.PictureBox37.TabStop = False
        Me.PictureBox37.Visible = False
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox35.Location = New System.Drawing.Point(440, 187)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 262
        Me.PictureBox35.TabStop = False
        Me.PictureBox35.Visible = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox34.Location = New System.Drawing.Point(354, 186)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 261
        Me.PictureBox34.TabStop = False
        Me.PictureBox34.Visible = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox32.Location = New System.Drawing.Point(494, THW_GetTEISEIDATAUP)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 259
        Me.PictureBox32.TabStop = False
        Me.PictureBox32.Visible = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.Location = New System.Drawing.Point(THW_Get_TIME, 318)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(166, 60)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 256
        Me.PictureBox29.TabStop = False
        Me.PictureBox29.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox31.Location = New System.Drawing.Point(444, 160)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(34, THW_TEISEI)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 258
        Me.PictureBox31.TabStop = False
        Me.PictureBox31.Visible = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox30.Location = New System.Drawing.Point(354, 161)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 257
        Me.PictureBox30.TabStop = False
        Me.PictureBox30.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.Location = New System.Drawing.Point(THW_SPOINT, 319)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 255
        Me.PictureBox28.TabStop = False
        Me.PictureBox28.Visible = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.Location = New System.Drawing.Point(THW_Get_TIME, 293)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(166, THW_TEISEI)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 254
        Me.PictureBox27.TabStop = False
        Me.PictureBox27.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.Location = New System.Drawing.Point(16, 293)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 253
        Me.PictureBox26.TabStop = False
        Me.PictureBox26.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.Location = New System.Drawing.Point(THW_Get_FREQ, 255)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 252
        Me.PictureBox25.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.Location = New System.Drawing.Point(THW_TEISEI, 253)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 251
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox23.Location = New System.Drawing.Point(THW_Get_FREQ, 229)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 250
        Me.PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.Location = New System.Drawing.Point(THW_TEISEI, 227)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 249
        Me.PictureBox22.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox17.Location = New System.Drawing.Point(THW_Get_FREQ, 151)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(80, THW_TEISEI)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 244
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent

    End Sub

End Class
