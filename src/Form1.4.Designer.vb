Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        '
        'PicSt2_Sfs4_12_Bkf00
        '
        Me.PicSt2_Sfs4_12_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_12_Bkf00.TabIndex = 200
        Me.PicSt2_Sfs4_12_Bkf00.TabStop = False
        Me.PicSt2_Sfs4_12_Bkf00.Visible = False
        '
        'PicSt2_Sfs4_11_Bkf00
        '
        Me.PicSt2_Sfs4_11_Bkf00.Location = New System.Drawing.Point(1066, 94)
        Me.PicSt2_Sfs4_11_Bkf00.Name = "PicSt2_Sfs4_11_Bkf00"
        Me.PicSt2_Sfs4_11_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs4_11_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_11_Bkf00.TabIndex = 201
        Me.PicSt2_Sfs4_11_Bkf00.TabStop = False
        Me.PicSt2_Sfs4_11_Bkf00.Visible = False
        '
        'PicSt2_Sfs4_11_Bkf01
        '
        Me.PicSt2_Sfs4_11_Bkf01.Location = New System.Drawing.Point(1089, 94)
        Me.PicSt2_Sfs4_11_Bkf01.Name = "PicSt2_Sfs4_11_Bkf01"
        Me.PicSt2_Sfs4_11_Bkf01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs4_11_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_11_Bkf01.TabIndex = 202
        Me.PicSt2_Sfs4_11_Bkf01.TabStop = False
        Me.PicSt2_Sfs4_11_Bkf01.Visible = False
        '
        'PicSt2_Sfs4_0_Val00
        '
        Me.PicSt2_Sfs4_0_Val00.Location = New System.Drawing.Point(1112, 94)
        Me.PicSt2_Sfs4_0_Val00.Name = "PicSt2_Sfs4_0_Val00"
        Me.PicSt2_Sfs4_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs4_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_0_Val00.TabIndex = 203
        Me.PicSt2_Sfs4_0_Val00.TabStop = False
        Me.PicSt2_Sfs4_0_Val00.Visible = False
        '
        'PicSt2_Sfs4_1_Val00
        '
        Me.PicSt2_Sfs4_1_Val00.Location = New System.Drawing.Point(1134, 94)
        Me.PicSt2_Sfs4_1_Val00.Name = "PicSt2_Sfs4_1_Val00"
        Me.PicSt2_Sfs4_1_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs4_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_1_Val00.TabIndex = 204
        Me.PicSt2_Sfs4_1_Val00.TabStop = False
        Me.PicSt2_Sfs4_1_Val00.Visible = False
        '
        'PicSt2_Sfs4_3_Val00
        '
        Me.PicSt2_Sfs4_3_Val00.Location = New System.Drawing.Point(0, 115)
        Me.PicSt2_Sfs4_3_Val00.Name = "PicSt2_Sfs4_3_Val00"
        Me.PicSt2_Sfs4_3_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs4_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_3_Val00.TabIndex = 205
        Me.PicSt2_Sfs4_3_Val00.TabStop = False
        Me.PicSt2_Sfs4_3_Val00.Visible = False
        '
        'PicSt2_Sfs4_3_Val01
        '
        Me.PicSt2_Sfs4_3_Val01.Location = New System.Drawing.Point(23, 115)
        Me.PicSt2_Sfs4_3_Val01.Name = "PicSt2_Sfs4_3_Val01"
        Me.PicSt2_Sfs4_3_Val01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs4_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_3_Val01.TabIndex = 206
        Me.PicSt2_Sfs4_3_Val01.TabStop = False
        Me.PicSt2_Sfs4_3_Val01.Visible = False
        '
        'PicSt2_Sfs4_3_Val02
        '
        Me.PicSt2_Sfs4_3_Val02.Location = New System.Drawing.Point(47, 115)
        Me.PicSt2_Sfs4_3_Val02.Name = "PicSt2_Sfs4_3_Val02"
        Me.PicSt2_Sfs4_3_Val02.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs4_3_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_3_Val02.TabIndex = 207
        Me.PicSt2_Sfs4_3_Val02.TabStop = False
        Me.PicSt2_Sfs4_3_Val02.Visible = False
        '
        'PicSt2_Sfs4_11_Val00
        '
        Me.PicSt2_Sfs4_11_Val00.Location = New System.Drawing.Point(71, 115)
        Me.PicSt2_Sfs4_11_Val00.Name = "PicSt2_Sfs4_11_Val00"
        Me.PicSt2_Sfs4_11_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs4_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_11_Val00.TabIndex = 208
        Me.PicSt2_Sfs4_11_Val00.TabStop = False
        Me.PicSt2_Sfs4_11_Val00.Visible = False
        '
        'PicSt2_Sfs4_9_Val00
        '
        Me.PicSt2_Sfs4_9_Val00.Location = New System.Drawing.Point(95, 115)
        Me.PicSt2_Sfs4_9_Val00.Name = "PicSt2_Sfs4_9_Val00"
        Me.PicSt2_Sfs4_9_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs4_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_9_Val00.TabIndex = 209
        Me.PicSt2_Sfs4_9_Val00.TabStop = False
        Me.PicSt2_Sfs4_9_Val00.Visible = False
        '
        'PicSt2_Sfs4_4_Val00
        '
        Me.PicSt2_Sfs4_4_Val00.Location = New System.Drawing.Point(118, 115)
        Me.PicSt2_Sfs4_4_Val00.Name = "PicSt2_Sfs4_4_Val00"
        Me.PicSt2_Sfs4_4_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Sfs4_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_4_Val00.TabIndex = 210
        Me.PicSt2_Sfs4_4_Val00.TabStop = False
        Me.PicSt2_Sfs4_4_Val00.Visible = False
        '
        'PicSt2_Sfs4_11_Val01
        '
        Me.PicSt2_Sfs4_11_Val01.Location = New System.Drawing.Point(142, 115)
        Me.PicSt2_Sfs4_11_Val01.Name = "PicSt2_Sfs4_11_Val01"
        Me.PicSt2_Sfs4_11_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs4_11_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_11_Val01.TabIndex = 211
        Me.PicSt2_Sfs4_11_Val01.TabStop = False
        Me.PicSt2_Sfs4_11_Val01.Visible = False
        '
        'PicSt2_Sfs4_13_Val00
        '
        Me.PicSt2_Sfs4_13_Val00.Location = New System.Drawing.Point(165, 115)
        Me.PicSt2_Sfs4_13_Val00.Name = "PicSt2_Sfs4_13_Val00"
        Me.PicSt2_Sfs4_13_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Sfs4_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_13_Val00.TabIndex = 212
        Me.PicSt2_Sfs4_13_Val00.TabStop = False
        Me.PicSt2_Sfs4_13_Val00.Visible = False
        '
        'PicSt2_Sfs4_9_Val01
        '
        Me.PicSt2_Sfs4_9_Val01.Location = New System.Drawing.Point(188, 115)
        Me.PicSt2_Sfs4_9_Val01.Name = "PicSt2_Sfs4_9_Val01"
        Me.PicSt2_Sfs4_9_Val01.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Sfs4_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_9_Val01.TabIndex = 213
        Me.PicSt2_Sfs4_9_Val01.TabStop = False
        Me.PicSt2_Sfs4_9_Val01.Visible = False
        '
        'PicSt2_Mbs0_0_Bkf00o
        '
        Me.PicSt2_Mbs0_0_Bkf00o.Location = New System.Drawing.Point(210, 115)
        Me.PicSt2_Mbs0_0_Bkf00o.Name = "PicSt2_Mbs0_0_Bkf00o"
        Me.PicSt2_Mbs0_0_Bkf00o.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_0_Bkf00o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Bkf00o.TabIndex = 214
        Me.PicSt2_Mbs0_0_Bkf00o.TabStop = False
        Me.PicSt2_Mbs0_0_Bkf00o.Visible = False
        '
        'PicSt2_Mbs0_0_Bkf01o
        '
        Me.PicSt2_Mbs0_0_Bkf01o.Location = New System.Drawing.Point(232, 115)
        Me.PicSt2_Mbs0_0_Bkf01o.Name = "PicSt2_Mbs0_0_Bkf01o"
        Me.PicSt2_Mbs0_0_Bkf01o.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_0_Bkf01o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Bkf01o.TabIndex = 215
        Me.PicSt2_Mbs0_0_Bkf01o.TabStop = False
        Me.PicSt2_Mbs0_0_Bkf01o.Visible = False
        '
        'PicSt2_Mbs0_0_Bkf02o
        '
        Me.PicSt2_Mbs0_0_Bkf02o.Location = New System.Drawing.Point(254, 115)
        Me.PicSt2_Mbs0_0_Bkf02o.Name = "PicSt2_Mbs0_0_Bkf02o"
        Me.PicSt2_Mbs0_0_Bkf02o.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Mbs0_0_Bkf02o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Bkf02o.TabIndex = 216
        Me.PicSt2_Mbs0_0_Bkf02o.TabStop = False
        Me.PicSt2_Mbs0_0_Bkf02o.Visible = False
        '
        'PicSt2_Mbs0_0
        '
        Me.PicSt2_Mbs0_0.Location = New System.Drawing.Point(275, 115)
        Me.PicSt2_Mbs0_0.Name = "PicSt2_Mbs0_0"
        Me.PicSt2_Mbs0_0.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0.TabIndex = 217
        Me.PicSt2_Mbs0_0.TabStop = False
        Me.PicSt2_Mbs0_0.Visible = False
        '
        'PicSt2_Mbs0_1
        '
        Me.PicSt2_Mbs0_1.Location = New System.Drawing.Point(297, 115)
        Me.PicSt2_Mbs0_1.Name = "PicSt2_Mbs0_1"
        Me.PicSt2_Mbs0_1.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_1.TabIndex = 218
        Me.PicSt2_Mbs0_1.TabStop = False
        Me.PicSt2_Mbs0_1.Visible = False
        '
        'PicSt2_Mbs0_2
        '
        Me.PicSt2_Mbs0_2.Location = New System.Drawing.Point(319, 115)
        Me.PicSt2_Mbs0_2.Name = "PicSt2_Mbs0_2"
        Me.PicSt2_Mbs0_2.Size = New System.Drawing.Size(14, 14)
        Me.PicSt2_Mbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_2.TabIndex = 219
        Me.PicSt2_Mbs0_2.TabStop = False
        Me.PicSt2_Mbs0_2.Visible = False
        '
        'PicSt2_Mbs0_3
        '
        Me.PicSt2_Mbs0_3.Location = New System.Drawing.Point(340, 115)
        Me.PicSt2_Mbs0_3.Name = "PicSt2_Mbs0_3"
        Me.PicSt2_Mbs0_3.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Mbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_3.TabIndex = 220
        Me.PicSt2_Mbs0_3.TabStop = False
        Me.PicSt2_Mbs0_3.Visible = False
        '
        'PicSt2_Mbs0_4
        '
        Me.PicSt2_Mbs0_4.Location = New System.Drawing.Point(363, 115)
        Me.PicSt2_Mbs0_4.Name = "PicSt2_Mbs0_4"
        Me.PicSt2_Mbs0_4.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Mbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_4.TabIndex = 221
        Me.PicSt2_Mbs0_4.TabStop = False
        Me.PicSt2_Mbs0_4.Visible = False
        '
        'PicSt2_Mbs0_5
        '
        Me.PicSt2_Mbs0_5.Location = New System.Drawing.Point(388, 115)
        Me.PicSt2_Mbs0_5.Name = "PicSt2_Mbs0_5"
        Me.PicSt2_Mbs0_5.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_5.TabIndex = 222
        Me.PicSt2_Mbs0_5.TabStop = False
        Me.PicSt2_Mbs0_5.Visible = False
        '
        'PicSt2_Mbs0_6
        '
        Me.PicSt2_Mbs0_6.Location = New System.Drawing.Point(410, 115)
        Me.PicSt2_Mbs0_6.Name = "PicSt2_Mbs0_6"
        Me.PicSt2_Mbs0_6.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_6.TabIndex = 223
        Me.PicSt2_Mbs0_6.TabStop = False
        Me.PicSt2_Mbs0_6.Visible = False
        '
        'PicSt2_Mbs0_0_Bkf01
        '
        Me.PicSt2_Mbs0_0_Bkf01.Location = New System.Drawing.Point(432, 115)
        Me.PicSt2_Mbs0_0_Bkf01.Name = "PicSt2_Mbs0_0_Bkf01"
        Me.PicSt2_Mbs0_0_Bkf01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Mbs0_0_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Bkf01.TabIndex = 224
        Me.PicSt2_Mbs0_0_Bkf01.TabStop = False
        Me.PicSt2_Mbs0_0_Bkf01.Visible = False
        '
        'PicSt2_Mbs0_0_Val00o
        '
        Me.PicSt2_Mbs0_0_Val00o.Location = New System.Drawing.Point(456, 115)
        Me.PicSt2_Mbs0_0_Val00o.Name = "PicSt2_Mbs0_0_Val00o"
        Me.PicSt2_Mbs0_0_Val00o.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_0_Val00o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Val00o.TabIndex = 225
        Me.PicSt2_Mbs0_0_Val00o.TabStop = False
        Me.PicSt2_Mbs0_0_Val00o.Visible = False
        '
        'PicSt2_Mbs0_0_Val00
        '
        Me.PicSt2_Mbs0_0_Val00.Location = New System.Drawing.Point(478, 115)
        Me.PicSt2_Mbs0_0_Val00.Name = "PicSt2_Mbs0_0_Val00"
        Me.PicSt2_Mbs0_0_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Val00.TabIndex = 226
        Me.PicSt2_Mbs0_0_Val00.TabStop = False
        Me.PicSt2_Mbs0_0_Val00.Visible = False
        '
        'PicSt2_Mbs0_6_Val00
        '
        Me.PicSt2_Mbs0_6_Val00.Location = New System.Drawing.Point(500, 115)
        Me.PicSt2_Mbs0_6_Val00.Name = "PicSt2_Mbs0_6_Val00"
        Me.PicSt2_Mbs0_6_Val00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Mbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_6_Val00.TabIndex = 227
        Me.PicSt2_Mbs0_6_Val00.TabStop = False
        Me.PicSt2_Mbs0_6_Val00.Visible = False
        '
        'PicSt2_Mbs0_0_Val01o
        '
        Me.PicSt2_Mbs0_0_Val01o.Location = New System.Drawing.Point(521, 115)
        Me.PicSt2_Mbs0_0_Val01o.Name = "PicSt2_Mbs0_0_Val01o"
        Me.PicSt2_Mbs0_0_Val01o.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Mbs0_0_Val01o.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_0_Val01o.TabIndex = 228
        Me.PicSt2_Mbs0_0_Val01o.TabStop = False
        Me.PicSt2_Mbs0_0_Val01o.Visible = False
        '
        'PicSt2_Mbs0_2_Val00
        '
        Me.PicSt2_Mbs0_2_Val00.Location = New System.Drawing.Point(544, 115)
        Me.PicSt2_Mbs0_2_Val00.Name = "PicSt2_Mbs0_2_Val00"
        Me.PicSt2_Mbs0_2_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_2_Val00.TabIndex = 229
        Me.PicSt2_Mbs0_2_Val00.TabStop = False
        Me.PicSt2_Mbs0_2_Val00.Visible = False
        '
        'PicSt2_Mbs0_1_Val00
        '
        Me.PicSt2_Mbs0_1_Val00.Location = New System.Drawing.Point(566, 115)
        Me.PicSt2_Mbs0_1_Val00.Name = "PicSt2_Mbs0_1_Val00"
        Me.PicSt2_Mbs0_1_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Mbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_1_Val00.TabIndex = 230
        Me.PicSt2_Mbs0_1_Val00.TabStop = False
        Me.PicSt2_Mbs0_1_Val00.Visible = False
        '
        'PicSt2_Mbs0_4_Val00
        '
        Me.PicSt2_Mbs0_4_Val00.Location = New System.Drawing.Point(590, 115)
        Me.PicSt2_Mbs0_4_Val00.Name = "PicSt2_Mbs0_4_Val00"
        Me.PicSt2_Mbs0_4_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Mbs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_4_Val00.TabIndex = 231
        Me.PicSt2_Mbs0_4_Val00.TabStop = False
        Me.PicSt2_Mbs0_4_Val00.Visible = False
        '
        'PicSt2_Mbs0_2_Val01
        '
        Me.PicSt2_Mbs0_2_Val01.Location = New System.Drawing.Point(612, 115)
        Me.PicSt2_Mbs0_2_Val01.Name = "PicSt2_Mbs0_2_Val01"
        Me.PicSt2_Mbs0_2_Val01.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Mbs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Mbs0_2_Val01.TabIndex = 232
        Me.PicSt2_Mbs0_2_Val01.TabStop = False
        Me.PicSt2_Mbs0_2_Val01.Visible = False
        '
        'PicSt2_Fbs2_2
        '
        Me.PicSt2_Fbs2_2.Location = New System.Drawing.Point(635, 115)
        Me.PicSt2_Fbs2_2.Name = "PicSt2_Fbs2_2"
        Me.PicSt2_Fbs2_2.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_2.TabIndex = 233
        Me.PicSt2_Fbs2_2.TabStop = False
        Me.PicSt2_Fbs2_2.Visible = False
        '
        'PicSt2_Fbs2_3
        '
        Me.PicSt2_Fbs2_3.Location = New System.Drawing.Point(658, 115)
        Me.PicSt2_Fbs2_3.Name = "PicSt2_Fbs2_3"
        Me.PicSt2_Fbs2_3.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_3.TabIndex = 234
        Me.PicSt2_Fbs2_3.TabStop = False
        Me.PicSt2_Fbs2_3.Visible = False
        '
        'PicSt2_Fbs2_4
        '
        Me.PicSt2_Fbs2_4.Location = New System.Drawing.Point(680, 115)
        Me.PicSt2_Fbs2_4.Name = "PicSt2_Fbs2_4"
        Me.PicSt2_Fbs2_4.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_4.TabIndex = 235
        Me.PicSt2_Fbs2_4.TabStop = False
        Me.PicSt2_Fbs2_4.Visible = False
        '
        'PicSt2_Fbs2_5
        '
        Me.PicSt2_Fbs2_5.Location = New System.Drawing.Point(702, 115)
        Me.PicSt2_Fbs2_5.Name = "PicSt2_Fbs2_5"
        Me.PicSt2_Fbs2_5.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Fbs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_5.TabIndex = 236
        Me.PicSt2_Fbs2_5.TabStop = False
        Me.PicSt2_Fbs2_5.Visible = False
        '
        'PicSt2_Fbs2_6
        '
        Me.PicSt2_Fbs2_6.Location = New System.Drawing.Point(723, 115)
        Me.PicSt2_Fbs2_6.Name = "PicSt2_Fbs2_6"
        Me.PicSt2_Fbs2_6.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Fbs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_6.TabIndex = 237
        Me.PicSt2_Fbs2_6.TabStop = False
        Me.PicSt2_Fbs2_6.Visible = False
        '
        'PicSt2_Fbs2_7
        '
        Me.PicSt2_Fbs2_7.Location = New System.Drawing.Point(747, 115)
        Me.PicSt2_Fbs2_7.Name = "PicSt2_Fbs2_7"
        Me.PicSt2_Fbs2_7.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_7.TabIndex = 238
        Me.PicSt2_Fbs2_7.TabStop = False
        Me.PicSt2_Fbs2_7.Visible = False
        '
        'PicSt2_Fbs2_8
        '
        Me.PicSt2_Fbs2_8.Location = New System.Drawing.Point(770, 115)
        Me.PicSt2_Fbs2_8.Name = "PicSt2_Fbs2_8"
        Me.PicSt2_Fbs2_8.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_8.TabIndex = 239
        Me.PicSt2_Fbs2_8.TabStop = False
        Me.PicSt2_Fbs2_8.Visible = False
        '
        'PicSt2_Fbs2_9
        '
        Me.PicSt2_Fbs2_9.Location = New System.Drawing.Point(793, 115)
        Me.PicSt2_Fbs2_9.Name = "PicSt2_Fbs2_9"
        Me.PicSt2_Fbs2_9.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_9.TabIndex = 240
        Me.PicSt2_Fbs2_9.TabStop = False
        Me.PicSt2_Fbs2_9.Visible = False
        '
        'PicSt2_Fbs2_10
        '
        Me.PicSt2_Fbs2_10.Location = New System.Drawing.Point(816, 115)
        Me.PicSt2_Fbs2_10.Name = "PicSt2_Fbs2_10"
        Me.PicSt2_Fbs2_10.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_10.TabIndex = 241
        Me.PicSt2_Fbs2_10.TabStop = False
        Me.PicSt2_Fbs2_10.Visible = False
        '
        'PicSt2_Fbs2_11
        '
        Me.PicSt2_Fbs2_11.Location = New System.Drawing.Point(839, 115)
        Me.PicSt2_Fbs2_11.Name = "PicSt2_Fbs2_11"
        Me.PicSt2_Fbs2_11.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_11.TabIndex = 242
        Me.PicSt2_Fbs2_11.TabStop = False
        Me.PicSt2_Fbs2_11.Visible = False
        '
        'PicSt2_Fbs2_13
        '
        Me.PicSt2_Fbs2_13.Location = New System.Drawing.Point(861, 115)
        Me.PicSt2_Fbs2_13.Name = "PicSt2_Fbs2_13"
        Me.PicSt2_Fbs2_13.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_13.TabIndex = 243
        Me.PicSt2_Fbs2_13.TabStop = False
        Me.PicSt2_Fbs2_13.Visible = False
        '
        'PicSt2_Fbs2_12
        '
        Me.PicSt2_Fbs2_12.Location = New System.Drawing.Point(884, 115)
        Me.PicSt2_Fbs2_12.Name = "PicSt2_Fbs2_12"
        Me.PicSt2_Fbs2_12.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_12.TabIndex = 244
        Me.PicSt2_Fbs2_12.TabStop = False
        Me.PicSt2_Fbs2_12.Visible = False
        '
        'PicSt2_Fbs2_14
        '
        Me.PicSt2_Fbs2_14.Location = New System.Drawing.Point(907, 115)
        Me.PicSt2_Fbs2_14.Name = "PicSt2_Fbs2_14"
        Me.PicSt2_Fbs2_14.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_14.TabIndex = 245
        Me.PicSt2_Fbs2_14.TabStop = False
        Me.PicSt2_Fbs2_14.Visible = False
        '
        'PicSt2_Fbs2_5_Bkf00
        '
        Me.PicSt2_Fbs2_5_Bkf00.Location = New System.Drawing.Point(930, 115)
        Me.PicSt2_Fbs2_5_Bkf00.Name = "PicSt2_Fbs2_5_Bkf00"
        Me.PicSt2_Fbs2_5_Bkf00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_5_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_5_Bkf00.TabIndex = 246
        Me.PicSt2_Fbs2_5_Bkf00.TabStop = False
        Me.PicSt2_Fbs2_5_Bkf00.Visible = False
        '
        'PicSt2_Fbs2_4_Bkf00
        '
        Me.PicSt2_Fbs2_4_Bkf00.Location = New System.Drawing.Point(952, 115)
        Me.PicSt2_Fbs2_4_Bkf00.Name = "PicSt2_Fbs2_4_Bkf00"
        Me.PicSt2_Fbs2_4_Bkf00.Size = New System.Drawing.Size(15, 14)
        Me.PicSt2_Fbs2_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_4_Bkf00.TabIndex = 247
        Me.PicSt2_Fbs2_4_Bkf00.TabStop = False
        Me.PicSt2_Fbs2_4_Bkf00.Visible = False
        '
        'PicSt2_Fbs2_1_Bkf00
        '
        Me.PicSt2_Fbs2_1_Bkf00.Location = New System.Drawing.Point(973, 115)
        Me.PicSt2_Fbs2_1_Bkf00.Name = "PicSt2_Fbs2_1_Bkf00"
        Me.PicSt2_Fbs2_1_Bkf00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Bkf00.TabIndex = 248
        Me.PicSt2_Fbs2_1_Bkf00.TabStop = False
        Me.PicSt2_Fbs2_1_Bkf00.Visible = False
        '
        'PicSt2_Fbs2_1_Bkf01
        '
        Me.PicSt2_Fbs2_1_Bkf01.Location = New System.Drawing.Point(995, 115)
        Me.PicSt2_Fbs2_1_Bkf01.Name = "PicSt2_Fbs2_1_Bkf01"
        Me.PicSt2_Fbs2_1_Bkf01.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Fbs2_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Bkf01.TabIndex = 249
        Me.PicSt2_Fbs2_1_Bkf01.TabStop = False
        Me.PicSt2_Fbs2_1_Bkf01.Visible = False
        '
        'PicSt2_Fbs2_1_Bkf02
        '
        Me.PicSt2_Fbs2_1_Bkf02.Location = New System.Drawing.Point(1019, 115)
        Me.PicSt2_Fbs2_1_Bkf02.Name = "PicSt2_Fbs2_1_Bkf02"
        Me.PicSt2_Fbs2_1_Bkf02.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_1_Bkf02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Bkf02.TabIndex = 250
        Me.PicSt2_Fbs2_1_Bkf02.TabStop = False
        Me.PicSt2_Fbs2_1_Bkf02.Visible = False
        '
        'PicSt2_Fbs2_0_Val00
        '
        Me.PicSt2_Fbs2_0_Val00.Location = New System.Drawing.Point(1042, 115)
        Me.PicSt2_Fbs2_0_Val00.Name = "PicSt2_Fbs2_0_Val00"
        Me.PicSt2_Fbs2_0_Val00.Size = New System.Drawing.Size(18, 14)
        Me.PicSt2_Fbs2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_0_Val00.TabIndex = 251
        Me.PicSt2_Fbs2_0_Val00.TabStop = False
        Me.PicSt2_Fbs2_0_Val00.Visible = False
        '
        'PicSt2_Fbs2_2_Val00
        '
        Me.PicSt2_Fbs2_2_Val00.Location = New System.Drawing.Point(1066, 115)
        Me.PicSt2_Fbs2_2_Val00.Name = "PicSt2_Fbs2_2_Val00"
        Me.PicSt2_Fbs2_2_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_2_Val00.TabIndex = 252
        Me.PicSt2_Fbs2_2_Val00.TabStop = False
        Me.PicSt2_Fbs2_2_Val00.Visible = False
        '
        'PicSt2_Fbs2_1_Val00
        '
        Me.PicSt2_Fbs2_1_Val00.Location = New System.Drawing.Point(1089, 115)
        Me.PicSt2_Fbs2_1_Val00.Name = "PicSt2_Fbs2_1_Val00"
        Me.PicSt2_Fbs2_1_Val00.Size = New System.Drawing.Size(17, 14)
        Me.PicSt2_Fbs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Val00.TabIndex = 253
        Me.PicSt2_Fbs2_1_Val00.TabStop = False
        Me.PicSt2_Fbs2_1_Val00.Visible = False
        '
        'PicSt2_Fbs2_4_Val00
        '
        Me.PicSt2_Fbs2_4_Val00.Location = New System.Drawing.Point(1112, 115)
        Me.PicSt2_Fbs2_4_Val00.Name = "PicSt2_Fbs2_4_Val00"
        Me.PicSt2_Fbs2_4_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_4_Val00.TabIndex = 254
        Me.PicSt2_Fbs2_4_Val00.TabStop = False
        Me.PicSt2_Fbs2_4_Val00.Visible = False
        '
        'PicSt2_Fbs2_5_Val00
        '
        Me.PicSt2_Fbs2_5_Val00.Location = New System.Drawing.Point(1134, 115)
        Me.PicSt2_Fbs2_5_Val00.Name = "PicSt2_Fbs2_5_Val00"
        Me.PicSt2_Fbs2_5_Val00.Size = New System.Drawing.Size(16, 14)
        Me.PicSt2_Fbs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_5_Val00.TabIndex = 255
        Me.PicSt2_Fbs2_5_Val00.TabStop = False
        Me.PicSt2_Fbs2_5_Val00.Visible = False
        '
        'PicSt2_Fbs2_6_Val00
        '
        Me.PicSt2_Fbs2_6_Val00.Location = New System.Drawing.Point(0, 135)
        Me.PicSt2_Fbs2_6_Val00.Name = "PicSt2_Fbs2_6_Val00"
        Me.PicSt2_Fbs2_6_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Fbs2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_6_Val00.TabIndex = 256
        Me.PicSt2_Fbs2_6_Val00.TabStop = False
        Me.PicSt2_Fbs2_6_Val00.Visible = False
        '
        'PicSt2_Fbs2_8_Val00
        '
        Me.PicSt2_Fbs2_8_Val00.Location = New System.Drawing.Point(23, 135)
        Me.PicSt2_Fbs2_8_Val00.Name = "PicSt2_Fbs2_8_Val00"
        Me.PicSt2_Fbs2_8_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt2_Fbs2_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_8_Val00.TabIndex = 257
        Me.PicSt2_Fbs2_8_Val00.TabStop = False
        Me.PicSt2_Fbs2_8_Val00.Visible = False
        '
        'PicSt2_Fbs2_8_Val01
        '
        Me.PicSt2_Fbs2_8_Val01.Location = New System.Drawing.Point(47, 135)
        Me.PicSt2_Fbs2_8_Val01.Name = "PicSt2_Fbs2_8_Val01"
        Me.PicSt2_Fbs2_8_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt2_Fbs2_8_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_8_Val01.TabIndex = 258
        Me.PicSt2_Fbs2_8_Val01.TabStop = False
        Me.PicSt2_Fbs2_8_Val01.Visible = False
        '
        'PicSt2_Fbs2_1_Val01
        '
        Me.PicSt2_Fbs2_1_Val01.Location = New System.Drawing.Point(71, 135)
        Me.PicSt2_Fbs2_1_Val01.Name = "PicSt2_Fbs2_1_Val01"
        Me.PicSt2_Fbs2_1_Val01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt2_Fbs2_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Val01.TabIndex = 259
        Me.PicSt2_Fbs2_1_Val01.TabStop = False
        Me.PicSt2_Fbs2_1_Val01.Visible = False
        '
        'PicSt2_Fbs2_5_Val01
        '
        Me.PicSt2_Fbs2_5_Val01.Location = New System.Drawing.Point(95, 135)
        Me.PicSt2_Fbs2_5_Val01.Name = "PicSt2_Fbs2_5_Val01"
        Me.PicSt2_Fbs2_5_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Fbs2_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_5_Val01.TabIndex = 260
        Me.PicSt2_Fbs2_5_Val01.TabStop = False
        Me.PicSt2_Fbs2_5_Val01.Visible = False
        '
        'PicSt2_Fbs2_10_Val00
        '
        Me.PicSt2_Fbs2_10_Val00.Location = New System.Drawing.Point(118, 135)
        Me.PicSt2_Fbs2_10_Val00.Name = "PicSt2_Fbs2_10_Val00"
        Me.PicSt2_Fbs2_10_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt2_Fbs2_10_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_10_Val00.TabIndex = 261
        Me.PicSt2_Fbs2_10_Val00.TabStop = False
        Me.PicSt2_Fbs2_10_Val00.Visible = False
        '
        'PicSt2_Fbs2_6_Val01
        '
        Me.PicSt2_Fbs2_6_Val01.Location = New System.Drawing.Point(142, 135)
        Me.PicSt2_Fbs2_6_Val01.Name = "PicSt2_Fbs2_6_Val01"
        Me.PicSt2_Fbs2_6_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Fbs2_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_6_Val01.TabIndex = 262
        Me.PicSt2_Fbs2_6_Val01.TabStop = False
        Me.PicSt2_Fbs2_6_Val01.Visible = False
        '
        'PicSt2_Fbs2_5_Val02
        '
        Me.PicSt2_Fbs2_5_Val02.Location = New System.Drawing.Point(165, 135)
        Me.PicSt2_Fbs2_5_Val02.Name = "PicSt2_Fbs2_5_Val02"
        Me.PicSt2_Fbs2_5_Val02.Size = New System.Drawing.Size(17, 16)
        Me.PicSt2_Fbs2_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_5_Val02.TabIndex = 263
        Me.PicSt2_Fbs2_5_Val02.TabStop = False
        Me.PicSt2_Fbs2_5_Val02.Visible = False
        '
        'PicSt2_Fbs2_1_Val02
        '
        Me.PicSt2_Fbs2_1_Val02.Location = New System.Drawing.Point(188, 135)
        Me.PicSt2_Fbs2_1_Val02.Name = "PicSt2_Fbs2_1_Val02"
        Me.PicSt2_Fbs2_1_Val02.Size = New System.Drawing.Size(16, 16)
        Me.PicSt2_Fbs2_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_1_Val02.TabIndex = 264
        Me.PicSt2_Fbs2_1_Val02.TabStop = False
        Me.PicSt2_Fbs2_1_Val02.Visible = False
        '
        'PicSt2_Fbs2_6_Val02
        '
        Me.PicSt2_Fbs2_6_Val02.Location = New System.Drawing.Point(210, 135)
        Me.PicSt2_Fbs2_6_Val02.Name = "PicSt2_Fbs2_6_Val02"
        Me.PicSt2_Fbs2_6_Val02.Size = New System.Drawing.Size(16, 16)
        Me.PicSt2_Fbs2_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_6_Val02.TabIndex = 265
        Me.PicSt2_Fbs2_6_Val02.TabStop = False
        Me.PicSt2_Fbs2_6_Val02.Visible = False
        '
        'PicSt2_Fbs2_12_Val00
        '
        Me.PicSt2_Fbs2_12_Val00.Location = New System.Drawing.Point(232, 135)
        Me.PicSt2_Fbs2_12_Val00.Name = "PicSt2_Fbs2_12_Val00"
        Me.PicSt2_Fbs2_12_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt2_Fbs2_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Fbs2_12_Val00.TabIndex = 266
        Me.PicSt2_Fbs2_12_Val00.TabStop = False
        Me.PicSt2_Fbs2_12_Val00.Visible = False
        '
        'PicSt2_Hou0_7
        '
        Me.PicSt2_Hou0_7.Location = New System.Drawing.Point(254, 135)
        Me.PicSt2_Hou0_7.Name = "PicSt2_Hou0_7"
        Me.PicSt2_Hou0_7.Size = New System.Drawing.Size(15, 16)
        Me.PicSt2_Hou0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_7.TabIndex = 267
        Me.PicSt2_Hou0_7.TabStop = False
        Me.PicSt2_Hou0_7.Visible = False
        '
        'PicBack0_0_0_Obj0_0_1
        '
        Me.PicBack0_0_0_Obj0_0_1.Location = New System.Drawing.Point(275, 135)
        Me.PicBack0_0_0_Obj0_0_1.Name = "PicBack0_0_0_Obj0_0_1"
        Me.PicBack0_0_0_Obj0_0_1.Size = New System.Drawing.Size(16, 16)
        Me.PicBack0_0_0_Obj0_0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Obj0_0_1.TabIndex = 268
        Me.PicBack0_0_0_Obj0_0_1.TabStop = False
        Me.PicBack0_0_0_Obj0_0_1.Visible = False
        '
        'PicSt2_Hou0_7_Val00
        '
        Me.PicSt2_Hou0_7_Val00.Location = New System.Drawing.Point(297, 135)
        Me.PicSt2_Hou0_7_Val00.Name = "PicSt2_Hou0_7_Val00"
        Me.PicSt2_Hou0_7_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt2_Hou0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_7_Val00.TabIndex = 269
        Me.PicSt2_Hou0_7_Val00.TabStop = False
        Me.PicSt2_Hou0_7_Val00.Visible = False
        '
        'PicSt2_Hou0_2_Val01
        '
        Me.PicSt2_Hou0_2_Val01.Location = New System.Drawing.Point(319, 135)
        Me.PicSt2_Hou0_2_Val01.Name = "PicSt2_Hou0_2_Val01"
        Me.PicSt2_Hou0_2_Val01.Size = New System.Drawing.Size(14, 16)
        Me.PicSt2_Hou0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_2_Val01.TabIndex = 270
        Me.PicSt2_Hou0_2_Val01.TabStop = False
        Me.PicSt2_Hou0_2_Val01.Visible = False
        '
        'PicSzak3_0
        '
        Me.PicSzak3_0.Location = New System.Drawing.Point(340, 135)
        Me.PicSzak3_0.Name = "PicSzak3_0"
        Me.PicSzak3_0.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0.TabIndex = 271
        Me.PicSzak3_0.TabStop = False
        Me.PicSzak3_0.Visible = False
        '
        'PicSzak3_0_Bkf00
        '
        Me.PicSzak3_0_Bkf00.Location = New System.Drawing.Point(363, 135)
        Me.PicSzak3_0_Bkf00.Name = "PicSzak3_0_Bkf00"
        Me.PicSzak3_0_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSzak3_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Bkf00.TabIndex = 272
        Me.PicSzak3_0_Bkf00.TabStop = False
        Me.PicSzak3_0_Bkf00.Visible = False
        '
        'PicSzak3_0_Val00
        '
        Me.PicSzak3_0_Val00.Location = New System.Drawing.Point(388, 135)
        Me.PicSzak3_0_Val00.Name = "PicSzak3_0_Val00"
        Me.PicSzak3_0_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val00.TabIndex = 273
        Me.PicSzak3_0_Val00.TabStop = False
        Me.PicSzak3_0_Val00.Visible = False
        '
        'PicSzak3_0_Val01
        '
        Me.PicSzak3_0_Val01.Location = New System.Drawing.Point(410, 135)
        Me.PicSzak3_0_Val01.Name = "PicSzak3_0_Val01"
        Me.PicSzak3_0_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak3_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val01.TabIndex = 274
        Me.PicSzak3_0_Val01.TabStop = False
        Me.PicSzak3_0_Val01.Visible = False
        '
        'PicSzak3_0_Val02
        '
        Me.PicSzak3_0_Val02.Location = New System.Drawing.Point(432, 135)
        Me.PicSzak3_0_Val02.Name = "PicSzak3_0_Val02"
        Me.PicSzak3_0_Val02.Size = New System.Drawing.Size(18, 16)
        Me.PicSzak3_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val02.TabIndex = 275
        Me.PicSzak3_0_Val02.TabStop = False
        Me.PicSzak3_0_Val02.Visible = False
        '
        'PicSzak3_0_Val03
        '
        Me.PicSzak3_0_Val03.Location = New System.Drawing.Point(456, 135)
        Me.PicSzak3_0_Val03.Name = "PicSzak3_0_Val03"
        Me.PicSzak3_0_Val03.Size = New System.Drawing.Size(16, 16)
        Me.PicSzak3_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak3_0_Val03.TabIndex = 276
        Me.PicSzak3_0_Val03.TabStop = False
        Me.PicSzak3_0_Val03.Visible = False
        '
        'PicSt3_Sfs0_2
        '
        Me.PicSt3_Sfs0_2.Location = New System.Drawing.Point(478, 135)
        Me.PicSt3_Sfs0_2.Name = "PicSt3_Sfs0_2"
        Me.PicSt3_Sfs0_2.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2.TabIndex = 277
        Me.PicSt3_Sfs0_2.TabStop = False
        Me.PicSt3_Sfs0_2.Visible = False
        '
        'PicSt3_Sfs0_0_Bkf00
        '
        Me.PicSt3_Sfs0_0_Bkf00.Location = New System.Drawing.Point(500, 135)
        Me.PicSt3_Sfs0_0_Bkf00.Name = "PicSt3_Sfs0_0_Bkf00"
        Me.PicSt3_Sfs0_0_Bkf00.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Bkf00.TabIndex = 278
        Me.PicSt3_Sfs0_0_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_0_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_1_Bkf00
        '
        Me.PicSt3_Sfs0_1_Bkf00.Location = New System.Drawing.Point(521, 135)
        Me.PicSt3_Sfs0_1_Bkf00.Name = "PicSt3_Sfs0_1_Bkf00"
        Me.PicSt3_Sfs0_1_Bkf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Bkf00.TabIndex = 279
        Me.PicSt3_Sfs0_1_Bkf00.TabStop = False
        Me.PicSt3_Sfs0_1_Bkf00.Visible = False
        '
        'PicSt3_Sfs0_1_Bkf01
        '
        Me.PicSt3_Sfs0_1_Bkf01.Location = New System.Drawing.Point(544, 135)
        Me.PicSt3_Sfs0_1_Bkf01.Name = "PicSt3_Sfs0_1_Bkf01"
        Me.PicSt3_Sfs0_1_Bkf01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs0_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Bkf01.TabIndex = 280
        Me.PicSt3_Sfs0_1_Bkf01.TabStop = False
        Me.PicSt3_Sfs0_1_Bkf01.Visible = False
        '
        'PicSt3_Sfs0_0_Val00
        '
        Me.PicSt3_Sfs0_0_Val00.Location = New System.Drawing.Point(566, 135)
        Me.PicSt3_Sfs0_0_Val00.Name = "PicSt3_Sfs0_0_Val00"
        Me.PicSt3_Sfs0_0_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_0_Val00.TabIndex = 281
        Me.PicSt3_Sfs0_0_Val00.TabStop = False
        Me.PicSt3_Sfs0_0_Val00.Visible = False
        '
        'PicSt3_Sfs0_2_Val00
        '
        Me.PicSt3_Sfs0_2_Val00.Location = New System.Drawing.Point(590, 135)
        Me.PicSt3_Sfs0_2_Val00.Name = "PicSt3_Sfs0_2_Val00"
        Me.PicSt3_Sfs0_2_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_2_Val00.TabIndex = 282
        Me.PicSt3_Sfs0_2_Val00.TabStop = False
        Me.PicSt3_Sfs0_2_Val00.Visible = False
        '
        'PicSt3_Sfs0_1_Val00
        '
        Me.PicSt3_Sfs0_1_Val00.Location = New System.Drawing.Point(612, 135)
        Me.PicSt3_Sfs0_1_Val00.Name = "PicSt3_Sfs0_1_Val00"
        Me.PicSt3_Sfs0_1_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Val00.TabIndex = 283
        Me.PicSt3_Sfs0_1_Val00.TabStop = False
        Me.PicSt3_Sfs0_1_Val00.Visible = False
        '
        'PicSt3_Sfs0_1_Val01
        '
        Me.PicSt3_Sfs0_1_Val01.Location = New System.Drawing.Point(635, 135)
        Me.PicSt3_Sfs0_1_Val01.Name = "PicSt3_Sfs0_1_Val01"
        Me.PicSt3_Sfs0_1_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Val01.TabIndex = 284
        Me.PicSt3_Sfs0_1_Val01.TabStop = False
        Me.PicSt3_Sfs0_1_Val01.Visible = False
        '
        'PicSt3_Sfs0_1_Val02
        '
        Me.PicSt3_Sfs0_1_Val02.Location = New System.Drawing.Point(658, 135)
        Me.PicSt3_Sfs0_1_Val02.Name = "PicSt3_Sfs0_1_Val02"
        Me.PicSt3_Sfs0_1_Val02.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs0_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs0_1_Val02.TabIndex = 285
        Me.PicSt3_Sfs0_1_Val02.TabStop = False
        Me.PicSt3_Sfs0_1_Val02.Visible = False
        '
        'PicSt3_Sfs2_1_Hou00
        '
        Me.PicSt3_Sfs2_1_Hou00.Location = New System.Drawing.Point(680, 135)
        Me.PicSt3_Sfs2_1_Hou00.Name = "PicSt3_Sfs2_1_Hou00"
        Me.PicSt3_Sfs2_1_Hou00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_1_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Hou00.TabIndex = 286
        Me.PicSt3_Sfs2_1_Hou00.TabStop = False
        Me.PicSt3_Sfs2_1_Hou00.Visible = False
        '
        'PicSt3_Sfs2_1_Hou01
        '
        Me.PicSt3_Sfs2_1_Hou01.Location = New System.Drawing.Point(702, 135)
        Me.PicSt3_Sfs2_1_Hou01.Name = "PicSt3_Sfs2_1_Hou01"
        Me.PicSt3_Sfs2_1_Hou01.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs2_1_Hou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Hou01.TabIndex = 287
        Me.PicSt3_Sfs2_1_Hou01.TabStop = False
        Me.PicSt3_Sfs2_1_Hou01.Visible = False
        '
        'PicSt3_Sfs2_3
        '
        Me.PicSt3_Sfs2_3.Location = New System.Drawing.Point(723, 135)
        Me.PicSt3_Sfs2_3.Name = "PicSt3_Sfs2_3"
        Me.PicSt3_Sfs2_3.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_3.TabIndex = 288
        Me.PicSt3_Sfs2_3.TabStop = False
        Me.PicSt3_Sfs2_3.Visible = False
        '
        'PicSt3_Sfs2_4
        '
        Me.PicSt3_Sfs2_4.Location = New System.Drawing.Point(747, 135)
        Me.PicSt3_Sfs2_4.Name = "PicSt3_Sfs2_4"
        Me.PicSt3_Sfs2_4.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4.TabIndex = 289
        Me.PicSt3_Sfs2_4.TabStop = False
        Me.PicSt3_Sfs2_4.Visible = False
        '
        'PicSt3_Sfs2_5
        '
        Me.PicSt3_Sfs2_5.Location = New System.Drawing.Point(770, 135)
        Me.PicSt3_Sfs2_5.Name = "PicSt3_Sfs2_5"
        Me.PicSt3_Sfs2_5.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_5.TabIndex = 290
        Me.PicSt3_Sfs2_5.TabStop = False
        Me.PicSt3_Sfs2_5.Visible = False
        '
        'PicSt3_Sfs2_6
        '
        Me.PicSt3_Sfs2_6.Location = New System.Drawing.Point(793, 135)
        Me.PicSt3_Sfs2_6.Name = "PicSt3_Sfs2_6"
        Me.PicSt3_Sfs2_6.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_6.TabIndex = 291
        Me.PicSt3_Sfs2_6.TabStop = False
        Me.PicSt3_Sfs2_6.Visible = False
        '
        'PicSt3_Sfs2_7
        '
        Me.PicSt3_Sfs2_7.Location = New System.Drawing.Point(816, 135)
        Me.PicSt3_Sfs2_7.Name = "PicSt3_Sfs2_7"
        Me.PicSt3_Sfs2_7.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_7.TabIndex = 292
        Me.PicSt3_Sfs2_7.TabStop = False
        Me.PicSt3_Sfs2_7.Visible = False
        '
        'PicSt3_Sfs2_4_Bkf00
        '
        Me.PicSt3_Sfs2_4_Bkf00.Location = New System.Drawing.Point(839, 135)
        Me.PicSt3_Sfs2_4_Bkf00.Name = "PicSt3_Sfs2_4_Bkf00"
        Me.PicSt3_Sfs2_4_Bkf00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4_Bkf00.TabIndex = 293
        Me.PicSt3_Sfs2_4_Bkf00.TabStop = False
        Me.PicSt3_Sfs2_4_Bkf00.Visible = False
        '
        'PicSt3_Sfs2_1_Hou01_Val00
        '
        Me.PicSt3_Sfs2_1_Hou01_Val00.Location = New System.Drawing.Point(861, 135)
        Me.PicSt3_Sfs2_1_Hou01_Val00.Name = "PicSt3_Sfs2_1_Hou01_Val00"
        Me.PicSt3_Sfs2_1_Hou01_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_1_Hou01_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Hou01_Val00.TabIndex = 294
        Me.PicSt3_Sfs2_1_Hou01_Val00.TabStop = False
        Me.PicSt3_Sfs2_1_Hou01_Val00.Visible = False
        '
        'PicSt3_Sfs2_1_Hou00_Val00
        '
        Me.PicSt3_Sfs2_1_Hou00_Val00.Location = New System.Drawing.Point(884, 135)
        Me.PicSt3_Sfs2_1_Hou00_Val00.Name = "PicSt3_Sfs2_1_Hou00_Val00"
        Me.PicSt3_Sfs2_1_Hou00_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_1_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Hou00_Val00.TabIndex = 295
        Me.PicSt3_Sfs2_1_Hou00_Val00.TabStop = False
        Me.PicSt3_Sfs2_1_Hou00_Val00.Visible = False
        '
        'PicSt3_Sfs2_5_Val00
        '
        Me.PicSt3_Sfs2_5_Val00.Location = New System.Drawing.Point(907, 135)
        Me.PicSt3_Sfs2_5_Val00.Name = "PicSt3_Sfs2_5_Val00"
        Me.PicSt3_Sfs2_5_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_5_Val00.TabIndex = 296
        Me.PicSt3_Sfs2_5_Val00.TabStop = False
        Me.PicSt3_Sfs2_5_Val00.Visible = False
        '
        'PicSt3_Sfs2_6_Val00
        '
        Me.PicSt3_Sfs2_6_Val00.Location = New System.Drawing.Point(930, 135)
        Me.PicSt3_Sfs2_6_Val00.Name = "PicSt3_Sfs2_6_Val00"
        Me.PicSt3_Sfs2_6_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_6_Val00.TabIndex = 297
        Me.PicSt3_Sfs2_6_Val00.TabStop = False
        Me.PicSt3_Sfs2_6_Val00.Visible = False
        '
        'PicSt3_Sfs2_4_Val00
        '
        Me.PicSt3_Sfs2_4_Val00.Location = New System.Drawing.Point(952, 135)
        Me.PicSt3_Sfs2_4_Val00.Name = "PicSt3_Sfs2_4_Val00"
        Me.PicSt3_Sfs2_4_Val00.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Sfs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_4_Val00.TabIndex = 298
        Me.PicSt3_Sfs2_4_Val00.TabStop = False
        Me.PicSt3_Sfs2_4_Val00.Visible = False
        '
        'PicSt3_Sfs2_3_Val00
        '
        Me.PicSt3_Sfs2_3_Val00.Location = New System.Drawing.Point(973, 135)
        Me.PicSt3_Sfs2_3_Val00.Name = "PicSt3_Sfs2_3_Val00"
        Me.PicSt3_Sfs2_3_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs2_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_3_Val00.TabIndex = 299
        Me.PicSt3_Sfs2_3_Val00.TabStop = False
        Me.PicSt3_Sfs2_3_Val00.Visible = False
        '
        'PicSt3_Sfs2_1_Val00
        '
        Me.PicSt3_Sfs2_1_Val00.Location = New System.Drawing.Point(995, 135)
        Me.PicSt3_Sfs2_1_Val00.Name = "PicSt3_Sfs2_1_Val00"
        Me.PicSt3_Sfs2_1_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs2_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs2_1_Val00.TabIndex = 300
        Me.PicSt3_Sfs2_1_Val00.TabStop = False
        Me.PicSt3_Sfs2_1_Val00.Visible = False
        '
        'PicSt3_Sfs3_8
        '
        Me.PicSt3_Sfs3_8.Location = New System.Drawing.Point(1019, 135)
        Me.PicSt3_Sfs3_8.Name = "PicSt3_Sfs3_8"
        Me.PicSt3_Sfs3_8.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_8.TabIndex = 301
        Me.PicSt3_Sfs3_8.TabStop = False
        Me.PicSt3_Sfs3_8.Visible = False
        '
        'PicSt3_Sfs3_9
        '
        Me.PicSt3_Sfs3_9.Location = New System.Drawing.Point(1042, 135)
        Me.PicSt3_Sfs3_9.Name = "PicSt3_Sfs3_9"
        Me.PicSt3_Sfs3_9.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_9.TabIndex = 302
        Me.PicSt3_Sfs3_9.TabStop = False
        Me.PicSt3_Sfs3_9.Visible = False
        '
        'PicSt3_Sfs3_9_BKf00
        '
        Me.PicSt3_Sfs3_9_BKf00.Location = New System.Drawing.Point(1066, 135)
        Me.PicSt3_Sfs3_9_BKf00.Name = "PicSt3_Sfs3_9_BKf00"
        Me.PicSt3_Sfs3_9_BKf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_9_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_9_BKf00.TabIndex = 303
        Me.PicSt3_Sfs3_9_BKf00.TabStop = False
        Me.PicSt3_Sfs3_9_BKf00.Visible = False
        '
        'PicSt3_Sfs3_4_BKf00
        '
        Me.PicSt3_Sfs3_4_BKf00.Location = New System.Drawing.Point(1089, 135)
        Me.PicSt3_Sfs3_4_BKf00.Name = "PicSt3_Sfs3_4_BKf00"
        Me.PicSt3_Sfs3_4_BKf00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_4_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_4_BKf00.TabIndex = 304
        Me.PicSt3_Sfs3_4_BKf00.TabStop = False
        Me.PicSt3_Sfs3_4_BKf00.Visible = False
        '
        'PicSt3_Sfs3_1_Hou00
        '
        Me.PicSt3_Sfs3_1_Hou00.Location = New System.Drawing.Point(1112, 135)
        Me.PicSt3_Sfs3_1_Hou00.Name = "PicSt3_Sfs3_1_Hou00"
        Me.PicSt3_Sfs3_1_Hou00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_1_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1_Hou00.TabIndex = 305
        Me.PicSt3_Sfs3_1_Hou00.TabStop = False
        Me.PicSt3_Sfs3_1_Hou00.Visible = False
        '
        'PicSt3_Sfs3_1_Hou01
        '
        Me.PicSt3_Sfs3_1_Hou01.Location = New System.Drawing.Point(1134, 135)
        Me.PicSt3_Sfs3_1_Hou01.Name = "PicSt3_Sfs3_1_Hou01"
        Me.PicSt3_Sfs3_1_Hou01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Sfs3_1_Hou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1_Hou01.TabIndex = 306
        Me.PicSt3_Sfs3_1_Hou01.TabStop = False
        Me.PicSt3_Sfs3_1_Hou01.Visible = False
        '
        'PicSt3_Sfs3_1_Hou01_Val00
        '
        Me.PicSt3_Sfs3_1_Hou01_Val00.Location = New System.Drawing.Point(0, 157)
        Me.PicSt3_Sfs3_1_Hou01_Val00.Name = "PicSt3_Sfs3_1_Hou01_Val00"
        Me.PicSt3_Sfs3_1_Hou01_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_1_Hou01_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1_Hou01_Val00.TabIndex = 307
        Me.PicSt3_Sfs3_1_Hou01_Val00.TabStop = False
        Me.PicSt3_Sfs3_1_Hou01_Val00.Visible = False
        '
        'PicSt3_Sfs3_1_Hou00_Val00
        '
        Me.PicSt3_Sfs3_1_Hou00_Val00.Location = New System.Drawing.Point(23, 157)
        Me.PicSt3_Sfs3_1_Hou00_Val00.Name = "PicSt3_Sfs3_1_Hou00_Val00"
        Me.PicSt3_Sfs3_1_Hou00_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_1_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_1_Hou00_Val00.TabIndex = 308
        Me.PicSt3_Sfs3_1_Hou00_Val00.TabStop = False
        Me.PicSt3_Sfs3_1_Hou00_Val00.Visible = False
        '
        'PicSt3_Sfs3_5_Val00
        '
        Me.PicSt3_Sfs3_5_Val00.Location = New System.Drawing.Point(47, 157)
        Me.PicSt3_Sfs3_5_Val00.Name = "PicSt3_Sfs3_5_Val00"
        Me.PicSt3_Sfs3_5_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_5_Val00.TabIndex = 309
        Me.PicSt3_Sfs3_5_Val00.TabStop = False
        Me.PicSt3_Sfs3_5_Val00.Visible = False
        '
        'PicSt3_Sfs3_8_Val00
        '
        Me.PicSt3_Sfs3_8_Val00.Location = New System.Drawing.Point(71, 157)
        Me.PicSt3_Sfs3_8_Val00.Name = "PicSt3_Sfs3_8_Val00"
        Me.PicSt3_Sfs3_8_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_8_Val00.TabIndex = 310
        Me.PicSt3_Sfs3_8_Val00.TabStop = False
        Me.PicSt3_Sfs3_8_Val00.Visible = False
        '
        'PicSt3_Sfs3_6_Val00
        '
        Me.PicSt3_Sfs3_6_Val00.Location = New System.Drawing.Point(95, 157)
        Me.PicSt3_Sfs3_6_Val00.Name = "PicSt3_Sfs3_6_Val00"
        Me.PicSt3_Sfs3_6_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_6_Val00.TabIndex = 311
        Me.PicSt3_Sfs3_6_Val00.TabStop = False
        Me.PicSt3_Sfs3_6_Val00.Visible = False
        '
        'PicSt3_Sfs3_9_Val00
        '
        Me.PicSt3_Sfs3_9_Val00.Location = New System.Drawing.Point(118, 157)
        Me.PicSt3_Sfs3_9_Val00.Name = "PicSt3_Sfs3_9_Val00"
        Me.PicSt3_Sfs3_9_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Sfs3_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_9_Val00.TabIndex = 312
        Me.PicSt3_Sfs3_9_Val00.TabStop = False
        Me.PicSt3_Sfs3_9_Val00.Visible = False
        '
        'PicSt3_Sfs3_6_Val01
        '
        Me.PicSt3_Sfs3_6_Val01.Location = New System.Drawing.Point(142, 157)
        Me.PicSt3_Sfs3_6_Val01.Name = "PicSt3_Sfs3_6_Val01"
        Me.PicSt3_Sfs3_6_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Sfs3_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Sfs3_6_Val01.TabIndex = 313
        Me.PicSt3_Sfs3_6_Val01.TabStop = False
        Me.PicSt3_Sfs3_6_Val01.Visible = False
        '
        'PicSt3_Fbs0_10
        '
        Me.PicSt3_Fbs0_10.Location = New System.Drawing.Point(165, 157)
        Me.PicSt3_Fbs0_10.Name = "PicSt3_Fbs0_10"
        Me.PicSt3_Fbs0_10.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_10.TabIndex = 314
        Me.PicSt3_Fbs0_10.TabStop = False
        Me.PicSt3_Fbs0_10.Visible = False
        '
        'PicSt3_Fbs0_11
        '
        Me.PicSt3_Fbs0_11.Location = New System.Drawing.Point(188, 157)
        Me.PicSt3_Fbs0_11.Name = "PicSt3_Fbs0_11"
        Me.PicSt3_Fbs0_11.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_11.TabIndex = 315
        Me.PicSt3_Fbs0_11.TabStop = False
        Me.PicSt3_Fbs0_11.Visible = False
        '
        'PicSt3_Fbs0_12
        '
        Me.PicSt3_Fbs0_12.Location = New System.Drawing.Point(210, 157)
        Me.PicSt3_Fbs0_12.Name = "PicSt3_Fbs0_12"
        Me.PicSt3_Fbs0_12.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_12.TabIndex = 316
        Me.PicSt3_Fbs0_12.TabStop = False
        Me.PicSt3_Fbs0_12.Visible = False
        '
        'PicSt3_Fbs0_13
        '
        Me.PicSt3_Fbs0_13.Location = New System.Drawing.Point(232, 157)
        Me.PicSt3_Fbs0_13.Name = "PicSt3_Fbs0_13"
        Me.PicSt3_Fbs0_13.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_13.TabIndex = 317
        Me.PicSt3_Fbs0_13.TabStop = False
        Me.PicSt3_Fbs0_13.Visible = False
        '
        'PicSt3_Fbs0_14
        '
        Me.PicSt3_Fbs0_14.Location = New System.Drawing.Point(254, 157)
        Me.PicSt3_Fbs0_14.Name = "PicSt3_Fbs0_14"
        Me.PicSt3_Fbs0_14.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Fbs0_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_14.TabIndex = 318
        Me.PicSt3_Fbs0_14.TabStop = False
        Me.PicSt3_Fbs0_14.Visible = False
        '
        'PicSt3_Fbs0_16
        '
        Me.PicSt3_Fbs0_16.Location = New System.Drawing.Point(275, 157)
        Me.PicSt3_Fbs0_16.Name = "PicSt3_Fbs0_16"
        Me.PicSt3_Fbs0_16.Size = New System.Drawing.Size(16, 16)

    End Sub
End Class
