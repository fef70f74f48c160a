Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.PicSt3_Fbs0_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_16.TabIndex = 319
        Me.PicSt3_Fbs0_16.TabStop = False
        Me.PicSt3_Fbs0_16.Visible = False
        '
        'PicSt3_Fbs0_15
        '
        Me.PicSt3_Fbs0_15.Location = New System.Drawing.Point(297, 157)
        Me.PicSt3_Fbs0_15.Name = "PicSt3_Fbs0_15"
        Me.PicSt3_Fbs0_15.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15.TabIndex = 320
        Me.PicSt3_Fbs0_15.TabStop = False
        Me.PicSt3_Fbs0_15.Visible = False
        '
        'PicSt3_Fbs0_17
        '
        Me.PicSt3_Fbs0_17.Location = New System.Drawing.Point(319, 157)
        Me.PicSt3_Fbs0_17.Name = "PicSt3_Fbs0_17"
        Me.PicSt3_Fbs0_17.Size = New System.Drawing.Size(14, 16)
        Me.PicSt3_Fbs0_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_17.TabIndex = 321
        Me.PicSt3_Fbs0_17.TabStop = False
        Me.PicSt3_Fbs0_17.Visible = False
        '
        'PicSt3_Fbs0_1_Hou00
        '
        Me.PicSt3_Fbs0_1_Hou00.Location = New System.Drawing.Point(339, 157)
        Me.PicSt3_Fbs0_1_Hou00.Name = "PicSt3_Fbs0_1_Hou00"
        Me.PicSt3_Fbs0_1_Hou00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_1_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1_Hou00.TabIndex = 322
        Me.PicSt3_Fbs0_1_Hou00.TabStop = False
        Me.PicSt3_Fbs0_1_Hou00.Visible = False
        '
        'PicSt3_Fbs0_1_Hou01
        '
        Me.PicSt3_Fbs0_1_Hou01.Location = New System.Drawing.Point(363, 157)
        Me.PicSt3_Fbs0_1_Hou01.Name = "PicSt3_Fbs0_1_Hou01"
        Me.PicSt3_Fbs0_1_Hou01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_1_Hou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1_Hou01.TabIndex = 323
        Me.PicSt3_Fbs0_1_Hou01.TabStop = False
        Me.PicSt3_Fbs0_1_Hou01.Visible = False
        '
        'PicSt3_Fbs0_4_Bkf00
        '
        Me.PicSt3_Fbs0_4_Bkf00.Location = New System.Drawing.Point(388, 157)
        Me.PicSt3_Fbs0_4_Bkf00.Name = "PicSt3_Fbs0_4_Bkf00"
        Me.PicSt3_Fbs0_4_Bkf00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_4_Bkf00.TabIndex = 324
        Me.PicSt3_Fbs0_4_Bkf00.TabStop = False
        Me.PicSt3_Fbs0_4_Bkf00.Visible = False
        '
        'PicSt3_Fbs0_15_Bkf00
        '
        Me.PicSt3_Fbs0_15_Bkf00.Location = New System.Drawing.Point(410, 157)
        Me.PicSt3_Fbs0_15_Bkf00.Name = "PicSt3_Fbs0_15_Bkf00"
        Me.PicSt3_Fbs0_15_Bkf00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_15_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15_Bkf00.TabIndex = 325
        Me.PicSt3_Fbs0_15_Bkf00.TabStop = False
        Me.PicSt3_Fbs0_15_Bkf00.Visible = False
        '
        'PicSt3_Fbs0_15_Bkf01
        '
        Me.PicSt3_Fbs0_15_Bkf01.Location = New System.Drawing.Point(432, 157)
        Me.PicSt3_Fbs0_15_Bkf01.Name = "PicSt3_Fbs0_15_Bkf01"
        Me.PicSt3_Fbs0_15_Bkf01.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_15_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15_Bkf01.TabIndex = 326
        Me.PicSt3_Fbs0_15_Bkf01.TabStop = False
        Me.PicSt3_Fbs0_15_Bkf01.Visible = False
        '
        'PicSt3_Fbs0_1_Hou01_Val00
        '
        Me.PicSt3_Fbs0_1_Hou01_Val00.Location = New System.Drawing.Point(456, 157)
        Me.PicSt3_Fbs0_1_Hou01_Val00.Name = "PicSt3_Fbs0_1_Hou01_Val00"
        Me.PicSt3_Fbs0_1_Hou01_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_1_Hou01_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1_Hou01_Val00.TabIndex = 327
        Me.PicSt3_Fbs0_1_Hou01_Val00.TabStop = False
        Me.PicSt3_Fbs0_1_Hou01_Val00.Visible = False
        '
        'PicSt3_Fbs0_1_Hou00_Val00
        '
        Me.PicSt3_Fbs0_1_Hou00_Val00.Location = New System.Drawing.Point(478, 157)
        Me.PicSt3_Fbs0_1_Hou00_Val00.Name = "PicSt3_Fbs0_1_Hou00_Val00"
        Me.PicSt3_Fbs0_1_Hou00_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_1_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_1_Hou00_Val00.TabIndex = 328
        Me.PicSt3_Fbs0_1_Hou00_Val00.TabStop = False
        Me.PicSt3_Fbs0_1_Hou00_Val00.Visible = False
        '
        'PicSt3_Fbs0_12_Val00
        '
        Me.PicSt3_Fbs0_12_Val00.Location = New System.Drawing.Point(500, 157)
        Me.PicSt3_Fbs0_12_Val00.Name = "PicSt3_Fbs0_12_Val00"
        Me.PicSt3_Fbs0_12_Val00.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Fbs0_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_12_Val00.TabIndex = 329
        Me.PicSt3_Fbs0_12_Val00.TabStop = False
        Me.PicSt3_Fbs0_12_Val00.Visible = False
        '
        'PicSt3_Fbs0_12_Val01
        '
        Me.PicSt3_Fbs0_12_Val01.Location = New System.Drawing.Point(521, 157)
        Me.PicSt3_Fbs0_12_Val01.Name = "PicSt3_Fbs0_12_Val01"
        Me.PicSt3_Fbs0_12_Val01.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_12_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_12_Val01.TabIndex = 330
        Me.PicSt3_Fbs0_12_Val01.TabStop = False
        Me.PicSt3_Fbs0_12_Val01.Visible = False
        '
        'PicSt3_Fbs0_11_Val00
        '
        Me.PicSt3_Fbs0_11_Val00.Location = New System.Drawing.Point(544, 157)
        Me.PicSt3_Fbs0_11_Val00.Name = "PicSt3_Fbs0_11_Val00"
        Me.PicSt3_Fbs0_11_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_11_Val00.TabIndex = 331
        Me.PicSt3_Fbs0_11_Val00.TabStop = False
        Me.PicSt3_Fbs0_11_Val00.Visible = False
        '
        'PicSt3_Fbs0_3_Val00
        '
        Me.PicSt3_Fbs0_3_Val00.Location = New System.Drawing.Point(566, 157)
        Me.PicSt3_Fbs0_3_Val00.Name = "PicSt3_Fbs0_3_Val00"
        Me.PicSt3_Fbs0_3_Val00.Size = New System.Drawing.Size(18, 16)
        Me.PicSt3_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_3_Val00.TabIndex = 332
        Me.PicSt3_Fbs0_3_Val00.TabStop = False
        Me.PicSt3_Fbs0_3_Val00.Visible = False
        '
        'PicSt3_Fbs0_8_Val00
        '
        Me.PicSt3_Fbs0_8_Val00.Location = New System.Drawing.Point(590, 157)
        Me.PicSt3_Fbs0_8_Val00.Name = "PicSt3_Fbs0_8_Val00"
        Me.PicSt3_Fbs0_8_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_8_Val00.TabIndex = 333
        Me.PicSt3_Fbs0_8_Val00.TabStop = False
        Me.PicSt3_Fbs0_8_Val00.Visible = False
        '
        'PicSt3_Fbs0_14_Val00
        '
        Me.PicSt3_Fbs0_14_Val00.Location = New System.Drawing.Point(612, 157)
        Me.PicSt3_Fbs0_14_Val00.Name = "PicSt3_Fbs0_14_Val00"
        Me.PicSt3_Fbs0_14_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_14_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_14_Val00.TabIndex = 334
        Me.PicSt3_Fbs0_14_Val00.TabStop = False
        Me.PicSt3_Fbs0_14_Val00.Visible = False
        '
        'PicSt3_Fbs0_15_Val00
        '
        Me.PicSt3_Fbs0_15_Val00.Location = New System.Drawing.Point(635, 157)
        Me.PicSt3_Fbs0_15_Val00.Name = "PicSt3_Fbs0_15_Val00"
        Me.PicSt3_Fbs0_15_Val00.Size = New System.Drawing.Size(17, 16)
        Me.PicSt3_Fbs0_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15_Val00.TabIndex = 335
        Me.PicSt3_Fbs0_15_Val00.TabStop = False
        Me.PicSt3_Fbs0_15_Val00.Visible = False
        '
        'PicSt3_Fbs0_15_Val01
        '
        Me.PicSt3_Fbs0_15_Val01.Location = New System.Drawing.Point(658, 157)
        Me.PicSt3_Fbs0_15_Val01.Name = "PicSt3_Fbs0_15_Val01"
        Me.PicSt3_Fbs0_15_Val01.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_15_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_15_Val01.TabIndex = 336
        Me.PicSt3_Fbs0_15_Val01.TabStop = False
        Me.PicSt3_Fbs0_15_Val01.Visible = False
        '
        'PicSt3_Fbs0_16_Val00
        '
        Me.PicSt3_Fbs0_16_Val00.Location = New System.Drawing.Point(680, 157)
        Me.PicSt3_Fbs0_16_Val00.Name = "PicSt3_Fbs0_16_Val00"
        Me.PicSt3_Fbs0_16_Val00.Size = New System.Drawing.Size(16, 16)
        Me.PicSt3_Fbs0_16_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_16_Val00.TabIndex = 337
        Me.PicSt3_Fbs0_16_Val00.TabStop = False
        Me.PicSt3_Fbs0_16_Val00.Visible = False
        '
        'PicSt3_Fbs0_14_Val01
        '
        Me.PicSt3_Fbs0_14_Val01.Location = New System.Drawing.Point(702, 157)
        Me.PicSt3_Fbs0_14_Val01.Name = "PicSt3_Fbs0_14_Val01"
        Me.PicSt3_Fbs0_14_Val01.Size = New System.Drawing.Size(15, 16)
        Me.PicSt3_Fbs0_14_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt3_Fbs0_14_Val01.TabIndex = 338
        Me.PicSt3_Fbs0_14_Val01.TabStop = False
        Me.PicSt3_Fbs0_14_Val01.Visible = False
        '
        'PicGameOver_J01
        '
        Me.PicGameOver_J01.Location = New System.Drawing.Point(723, 157)
        Me.PicGameOver_J01.Name = "PicGameOver_J01"
        Me.PicGameOver_J01.Size = New System.Drawing.Size(18, 16)
        Me.PicGameOver_J01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J01.TabIndex = 339
        Me.PicGameOver_J01.TabStop = False
        Me.PicGameOver_J01.Visible = False
        '
        'PicGameOver_J02
        '
        Me.PicGameOver_J02.Location = New System.Drawing.Point(747, 157)
        Me.PicGameOver_J02.Name = "PicGameOver_J02"
        Me.PicGameOver_J02.Size = New System.Drawing.Size(17, 16)
        Me.PicGameOver_J02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J02.TabIndex = 340
        Me.PicGameOver_J02.TabStop = False
        Me.PicGameOver_J02.Visible = False
        '
        'PicGameOver_J03
        '
        Me.PicGameOver_J03.Location = New System.Drawing.Point(770, 157)
        Me.PicGameOver_J03.Name = "PicGameOver_J03"
        Me.PicGameOver_J03.Size = New System.Drawing.Size(17, 16)
        Me.PicGameOver_J03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGameOver_J03.TabIndex = 341
        Me.PicGameOver_J03.TabStop = False
        Me.PicGameOver_J03.Visible = False
        '
        'PicSt4_Fbs0_3
        '
        Me.PicSt4_Fbs0_3.Location = New System.Drawing.Point(793, 157)
        Me.PicSt4_Fbs0_3.Name = "PicSt4_Fbs0_3"
        Me.PicSt4_Fbs0_3.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_3.TabIndex = 342
        Me.PicSt4_Fbs0_3.TabStop = False
        Me.PicSt4_Fbs0_3.Visible = False
        '
        'PicSt4_Fbs0_4
        '
        Me.PicSt4_Fbs0_4.Location = New System.Drawing.Point(816, 157)
        Me.PicSt4_Fbs0_4.Name = "PicSt4_Fbs0_4"
        Me.PicSt4_Fbs0_4.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4.TabIndex = 343
        Me.PicSt4_Fbs0_4.TabStop = False
        Me.PicSt4_Fbs0_4.Visible = False
        '
        'PicSt4_Fbs0_5
        '
        Me.PicSt4_Fbs0_5.Location = New System.Drawing.Point(839, 157)
        Me.PicSt4_Fbs0_5.Name = "PicSt4_Fbs0_5"
        Me.PicSt4_Fbs0_5.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_5.TabIndex = 344
        Me.PicSt4_Fbs0_5.TabStop = False
        Me.PicSt4_Fbs0_5.Visible = False
        '
        'PicSt4_Fbs0_6
        '
        Me.PicSt4_Fbs0_6.Location = New System.Drawing.Point(861, 157)
        Me.PicSt4_Fbs0_6.Name = "PicSt4_Fbs0_6"
        Me.PicSt4_Fbs0_6.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6.TabIndex = 345
        Me.PicSt4_Fbs0_6.TabStop = False
        Me.PicSt4_Fbs0_6.Visible = False
        '
        'PicSt4_Fbs0_7
        '
        Me.PicSt4_Fbs0_7.Location = New System.Drawing.Point(884, 157)
        Me.PicSt4_Fbs0_7.Name = "PicSt4_Fbs0_7"
        Me.PicSt4_Fbs0_7.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_7.TabIndex = 346
        Me.PicSt4_Fbs0_7.TabStop = False
        Me.PicSt4_Fbs0_7.Visible = False
        '
        'PicSt4_Fbs0_8
        '
        Me.PicSt4_Fbs0_8.Location = New System.Drawing.Point(907, 157)
        Me.PicSt4_Fbs0_8.Name = "PicSt4_Fbs0_8"
        Me.PicSt4_Fbs0_8.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_8.TabIndex = 347
        Me.PicSt4_Fbs0_8.TabStop = False
        Me.PicSt4_Fbs0_8.Visible = False
        '
        'PicSt4_Fbs0_9
        '
        Me.PicSt4_Fbs0_9.Location = New System.Drawing.Point(930, 157)
        Me.PicSt4_Fbs0_9.Name = "PicSt4_Fbs0_9"
        Me.PicSt4_Fbs0_9.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_9.TabIndex = 348
        Me.PicSt4_Fbs0_9.TabStop = False
        Me.PicSt4_Fbs0_9.Visible = False
        '
        'PicSt4_Fbs0_10
        '
        Me.PicSt4_Fbs0_10.Location = New System.Drawing.Point(952, 157)
        Me.PicSt4_Fbs0_10.Name = "PicSt4_Fbs0_10"
        Me.PicSt4_Fbs0_10.Size = New System.Drawing.Size(15, 16)
        Me.PicSt4_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_10.TabIndex = 349
        Me.PicSt4_Fbs0_10.TabStop = False
        Me.PicSt4_Fbs0_10.Visible = False
        '
        'PicSt4_Fbs0_11
        '
        Me.PicSt4_Fbs0_11.Location = New System.Drawing.Point(973, 157)
        Me.PicSt4_Fbs0_11.Name = "PicSt4_Fbs0_11"
        Me.PicSt4_Fbs0_11.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_11.TabIndex = 350
        Me.PicSt4_Fbs0_11.TabStop = False
        Me.PicSt4_Fbs0_11.Visible = False
        '
        'PicSt4_Fbs0_12
        '
        Me.PicSt4_Fbs0_12.Location = New System.Drawing.Point(995, 157)
        Me.PicSt4_Fbs0_12.Name = "PicSt4_Fbs0_12"
        Me.PicSt4_Fbs0_12.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_12.TabIndex = 351
        Me.PicSt4_Fbs0_12.TabStop = False
        Me.PicSt4_Fbs0_12.Visible = False
        '
        'PicSt4_Fbs0_13
        '
        Me.PicSt4_Fbs0_13.Location = New System.Drawing.Point(1019, 157)
        Me.PicSt4_Fbs0_13.Name = "PicSt4_Fbs0_13"
        Me.PicSt4_Fbs0_13.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_13.TabIndex = 352
        Me.PicSt4_Fbs0_13.TabStop = False
        Me.PicSt4_Fbs0_13.Visible = False
        '
        'PicSt4_Fbs0_14
        '
        Me.PicSt4_Fbs0_14.Location = New System.Drawing.Point(1042, 157)
        Me.PicSt4_Fbs0_14.Name = "PicSt4_Fbs0_14"
        Me.PicSt4_Fbs0_14.Size = New System.Drawing.Size(18, 16)
        Me.PicSt4_Fbs0_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_14.TabIndex = 353
        Me.PicSt4_Fbs0_14.TabStop = False
        Me.PicSt4_Fbs0_14.Visible = False
        '
        'PicSt4_Fbs0_15
        '
        Me.PicSt4_Fbs0_15.Location = New System.Drawing.Point(1066, 157)
        Me.PicSt4_Fbs0_15.Name = "PicSt4_Fbs0_15"
        Me.PicSt4_Fbs0_15.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_15.TabIndex = 354
        Me.PicSt4_Fbs0_15.TabStop = False
        Me.PicSt4_Fbs0_15.Visible = False
        '
        'PicSt4_Fbs0_16
        '
        Me.PicSt4_Fbs0_16.Location = New System.Drawing.Point(1089, 157)
        Me.PicSt4_Fbs0_16.Name = "PicSt4_Fbs0_16"
        Me.PicSt4_Fbs0_16.Size = New System.Drawing.Size(17, 16)
        Me.PicSt4_Fbs0_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_16.TabIndex = 355
        Me.PicSt4_Fbs0_16.TabStop = False
        Me.PicSt4_Fbs0_16.Visible = False
        '
        'PicSt4_Fbs0_17
        '
        Me.PicSt4_Fbs0_17.Location = New System.Drawing.Point(1112, 157)
        Me.PicSt4_Fbs0_17.Name = "PicSt4_Fbs0_17"
        Me.PicSt4_Fbs0_17.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_17.TabIndex = 356
        Me.PicSt4_Fbs0_17.TabStop = False
        Me.PicSt4_Fbs0_17.Visible = False
        '
        'PicSt4_Fbs0_18
        '
        Me.PicSt4_Fbs0_18.Location = New System.Drawing.Point(1134, 157)
        Me.PicSt4_Fbs0_18.Name = "PicSt4_Fbs0_18"
        Me.PicSt4_Fbs0_18.Size = New System.Drawing.Size(16, 16)
        Me.PicSt4_Fbs0_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_18.TabIndex = 357
        Me.PicSt4_Fbs0_18.TabStop = False
        Me.PicSt4_Fbs0_18.Visible = False
        '
        'PicSt4_Fbs0_19
        '
        Me.PicSt4_Fbs0_19.Location = New System.Drawing.Point(0, 179)
        Me.PicSt4_Fbs0_19.Name = "PicSt4_Fbs0_19"
        Me.PicSt4_Fbs0_19.Size = New System.Drawing.Size(17, 17)
        Me.PicSt4_Fbs0_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_19.TabIndex = 358
        Me.PicSt4_Fbs0_19.TabStop = False
        Me.PicSt4_Fbs0_19.Visible = False
        '
        'PicSt4_Fbs0_4_Bkf00
        '
        Me.PicSt4_Fbs0_4_Bkf00.Location = New System.Drawing.Point(23, 179)
        Me.PicSt4_Fbs0_4_Bkf00.Name = "PicSt4_Fbs0_4_Bkf00"
        Me.PicSt4_Fbs0_4_Bkf00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt4_Fbs0_4_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4_Bkf00.TabIndex = 359
        Me.PicSt4_Fbs0_4_Bkf00.TabStop = False
        Me.PicSt4_Fbs0_4_Bkf00.Visible = False
        '
        'PicSt4_Fbs0_0_Val00
        '
        Me.PicSt4_Fbs0_0_Val00.Location = New System.Drawing.Point(47, 179)
        Me.PicSt4_Fbs0_0_Val00.Name = "PicSt4_Fbs0_0_Val00"
        Me.PicSt4_Fbs0_0_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt4_Fbs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_0_Val00.TabIndex = 360
        Me.PicSt4_Fbs0_0_Val00.TabStop = False
        Me.PicSt4_Fbs0_0_Val00.Visible = False
        '
        'PicSt4_Fbs0_4_Val00
        '
        Me.PicSt4_Fbs0_4_Val00.Location = New System.Drawing.Point(71, 179)
        Me.PicSt4_Fbs0_4_Val00.Name = "PicSt4_Fbs0_4_Val00"
        Me.PicSt4_Fbs0_4_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt4_Fbs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_4_Val00.TabIndex = 361
        Me.PicSt4_Fbs0_4_Val00.TabStop = False
        Me.PicSt4_Fbs0_4_Val00.Visible = False
        '
        'PicSt4_Fbs0_2_Val00
        '
        Me.PicSt4_Fbs0_2_Val00.Location = New System.Drawing.Point(95, 179)
        Me.PicSt4_Fbs0_2_Val00.Name = "PicSt4_Fbs0_2_Val00"
        Me.PicSt4_Fbs0_2_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt4_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_2_Val00.TabIndex = 362
        Me.PicSt4_Fbs0_2_Val00.TabStop = False
        Me.PicSt4_Fbs0_2_Val00.Visible = False
        '
        'PicSt4_Fbs0_6_Val00
        '
        Me.PicSt4_Fbs0_6_Val00.Location = New System.Drawing.Point(118, 179)
        Me.PicSt4_Fbs0_6_Val00.Name = "PicSt4_Fbs0_6_Val00"
        Me.PicSt4_Fbs0_6_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt4_Fbs0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6_Val00.TabIndex = 363
        Me.PicSt4_Fbs0_6_Val00.TabStop = False
        Me.PicSt4_Fbs0_6_Val00.Visible = False
        '
        'PicSt4_Fbs0_9_Val00
        '
        Me.PicSt4_Fbs0_9_Val00.Location = New System.Drawing.Point(142, 179)
        Me.PicSt4_Fbs0_9_Val00.Name = "PicSt4_Fbs0_9_Val00"
        Me.PicSt4_Fbs0_9_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt4_Fbs0_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_9_Val00.TabIndex = 364
        Me.PicSt4_Fbs0_9_Val00.TabStop = False
        Me.PicSt4_Fbs0_9_Val00.Visible = False
        '
        'PicSt4_Fbs0_15_Val00
        '
        Me.PicSt4_Fbs0_15_Val00.Location = New System.Drawing.Point(165, 179)
        Me.PicSt4_Fbs0_15_Val00.Name = "PicSt4_Fbs0_15_Val00"
        Me.PicSt4_Fbs0_15_Val00.Size = New System.Drawing.Size(17, 17)
        Me.PicSt4_Fbs0_15_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_15_Val00.TabIndex = 365
        Me.PicSt4_Fbs0_15_Val00.TabStop = False
        Me.PicSt4_Fbs0_15_Val00.Visible = False
        '
        'PicSt4_Fbs0_13_Val00
        '
        Me.PicSt4_Fbs0_13_Val00.Location = New System.Drawing.Point(188, 179)
        Me.PicSt4_Fbs0_13_Val00.Name = "PicSt4_Fbs0_13_Val00"
        Me.PicSt4_Fbs0_13_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt4_Fbs0_13_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_13_Val00.TabIndex = 366
        Me.PicSt4_Fbs0_13_Val00.TabStop = False
        Me.PicSt4_Fbs0_13_Val00.Visible = False
        '
        'PicSt4_Fbs0_6_Val01
        '
        Me.PicSt4_Fbs0_6_Val01.Location = New System.Drawing.Point(210, 179)
        Me.PicSt4_Fbs0_6_Val01.Name = "PicSt4_Fbs0_6_Val01"
        Me.PicSt4_Fbs0_6_Val01.Size = New System.Drawing.Size(16, 17)
        Me.PicSt4_Fbs0_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6_Val01.TabIndex = 367
        Me.PicSt4_Fbs0_6_Val01.TabStop = False
        Me.PicSt4_Fbs0_6_Val01.Visible = False
        '
        'PicSt4_Fbs0_6_Val02
        '
        Me.PicSt4_Fbs0_6_Val02.Location = New System.Drawing.Point(232, 179)
        Me.PicSt4_Fbs0_6_Val02.Name = "PicSt4_Fbs0_6_Val02"
        Me.PicSt4_Fbs0_6_Val02.Size = New System.Drawing.Size(16, 17)
        Me.PicSt4_Fbs0_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6_Val02.TabIndex = 368
        Me.PicSt4_Fbs0_6_Val02.TabStop = False
        Me.PicSt4_Fbs0_6_Val02.Visible = False
        '
        'PicSt4_Fbs0_17_Val00
        '
        Me.PicSt4_Fbs0_17_Val00.Location = New System.Drawing.Point(254, 179)
        Me.PicSt4_Fbs0_17_Val00.Name = "PicSt4_Fbs0_17_Val00"
        Me.PicSt4_Fbs0_17_Val00.Size = New System.Drawing.Size(15, 17)
        Me.PicSt4_Fbs0_17_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_17_Val00.TabIndex = 369
        Me.PicSt4_Fbs0_17_Val00.TabStop = False
        Me.PicSt4_Fbs0_17_Val00.Visible = False
        '
        'PicSt4_Fbs0_19_Val00
        '
        Me.PicSt4_Fbs0_19_Val00.Location = New System.Drawing.Point(275, 179)
        Me.PicSt4_Fbs0_19_Val00.Name = "PicSt4_Fbs0_19_Val00"
        Me.PicSt4_Fbs0_19_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt4_Fbs0_19_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_19_Val00.TabIndex = 370
        Me.PicSt4_Fbs0_19_Val00.TabStop = False
        Me.PicSt4_Fbs0_19_Val00.Visible = False
        '
        'PicSt4_Fbs0_5_Val00
        '
        Me.PicSt4_Fbs0_5_Val00.Location = New System.Drawing.Point(297, 179)
        Me.PicSt4_Fbs0_5_Val00.Name = "PicSt4_Fbs0_5_Val00"
        Me.PicSt4_Fbs0_5_Val00.Size = New System.Drawing.Size(16, 17)
        Me.PicSt4_Fbs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_5_Val00.TabIndex = 371
        Me.PicSt4_Fbs0_5_Val00.TabStop = False
        Me.PicSt4_Fbs0_5_Val00.Visible = False
        '
        'PicSt4_Fbs0_6_Val03
        '
        Me.PicSt4_Fbs0_6_Val03.Location = New System.Drawing.Point(319, 179)
        Me.PicSt4_Fbs0_6_Val03.Name = "PicSt4_Fbs0_6_Val03"
        Me.PicSt4_Fbs0_6_Val03.Size = New System.Drawing.Size(14, 17)
        Me.PicSt4_Fbs0_6_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_6_Val03.TabIndex = 372
        Me.PicSt4_Fbs0_6_Val03.TabStop = False
        Me.PicSt4_Fbs0_6_Val03.Visible = False
        '
        'PicSt4_Fbs0_12_Val00
        '
        Me.PicSt4_Fbs0_12_Val00.Location = New System.Drawing.Point(339, 179)
        Me.PicSt4_Fbs0_12_Val00.Name = "PicSt4_Fbs0_12_Val00"
        Me.PicSt4_Fbs0_12_Val00.Size = New System.Drawing.Size(18, 17)
        Me.PicSt4_Fbs0_12_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt4_Fbs0_12_Val00.TabIndex = 373
        Me.PicSt4_Fbs0_12_Val00.TabStop = False
        Me.PicSt4_Fbs0_12_Val00.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.FormToolStripMenuItem, Me.InputToolStripMenuItem, Me.TimerToolStripMenuItem, Me.JikiToolStripMenuItem, Me.PlayerToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(120, 172)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Stage1ToolStripMenuItem, Me.Stage2ToolStripMenuItem, Me.Stage3ToolStripMenuItem, Me.StageFinalToolStripMenuItem, Me.StageEndToolStripMenuItem, Me.StageAllToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'Stage1ToolStripMenuItem
        '
        Me.Stage1ToolStripMenuItem.CheckOnClick = True
        Me.Stage1ToolStripMenuItem.Name = "Stage1ToolStripMenuItem"
        Me.Stage1ToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.Stage1ToolStripMenuItem.Text = "Stage 1"
        '
        'Stage2ToolStripMenuItem
        '
        Me.Stage2ToolStripMenuItem.CheckOnClick = True
        Me.Stage2ToolStripMenuItem.Name = "Stage2ToolStripMenuItem"
        Me.Stage2ToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.Stage2ToolStripMenuItem.Text = "Stage 2"
        '
        'Stage3ToolStripMenuItem
        '
        Me.Stage3ToolStripMenuItem.CheckOnClick = True
        Me.Stage3ToolStripMenuItem.Name = "Stage3ToolStripMenuItem"
        Me.Stage3ToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.Stage3ToolStripMenuItem.Text = "Stage 3"
        '
        'StageFinalToolStripMenuItem
        '
        Me.StageFinalToolStripMenuItem.CheckOnClick = True
        Me.StageFinalToolStripMenuItem.Name = "StageFinalToolStripMenuItem"
        Me.StageFinalToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.StageFinalToolStripMenuItem.Text = "Stage Final"
        '
        'StageEndToolStripMenuItem
        '
        Me.StageEndToolStripMenuItem.CheckOnClick = True
        Me.StageEndToolStripMenuItem.Name = "StageEndToolStripMenuItem"
        Me.StageEndToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.StageEndToolStripMenuItem.Text = "Stage End"
        '
        'StageAllToolStripMenuItem
        '
        Me.StageAllToolStripMenuItem.CheckOnClick = True
        Me.StageAllToolStripMenuItem.Name = "StageAllToolStripMenuItem"
        Me.StageAllToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.StageAllToolStripMenuItem.Text = "Stage All"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'FormToolStripMenuItem
        '
        Me.FormToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TitleBarOnToolStripMenuItem, Me.TitleBarOffToolStripMenuItem})
        Me.FormToolStripMenuItem.Name = "FormToolStripMenuItem"
        Me.FormToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.FormToolStripMenuItem.Text = "Form"
        '
        'TitleBarOnToolStripMenuItem
        '
        Me.TitleBarOnToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOnToolStripMenuItem.Name = "TitleBarOnToolStripMenuItem"
        Me.TitleBarOnToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOnToolStripMenuItem.Text = "Title Bar On"
        '
        'TitleBarOffToolStripMenuItem
        '
        Me.TitleBarOffToolStripMenuItem.CheckOnClick = True
        Me.TitleBarOffToolStripMenuItem.Name = "TitleBarOffToolStripMenuItem"
        Me.TitleBarOffToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.TitleBarOffToolStripMenuItem.Text = "Title Bar Off"
        '
        'InputToolStripMenuItem
        '
        Me.InputToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KeyToolStripMenuItem, Me.MouseToolStripMenuItem})
        Me.InputToolStripMenuItem.Name = "InputToolStripMenuItem"
        Me.InputToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.InputToolStripMenuItem.Text = "Input"
        '
        'KeyToolStripMenuItem
        '
        Me.KeyToolStripMenuItem.CheckOnClick = True
        Me.KeyToolStripMenuItem.Name = "KeyToolStripMenuItem"
        Me.KeyToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.KeyToolStripMenuItem.Text = "Key"
        '
        'MouseToolStripMenuItem
        '
        Me.MouseToolStripMenuItem.CheckOnClick = True
        Me.MouseToolStripMenuItem.Name = "MouseToolStripMenuItem"
        Me.MouseToolStripMenuItem.Size = New System.Drawing.Size(136, 26)
        Me.MouseToolStripMenuItem.Text = "Mouse"
        '
        'TimerToolStripMenuItem
        '
        Me.TimerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Timer5ToolStripMenuItem, Me.Timer10ToolStripMenuItem, Me.Timer15ToolStripMenuItem, Me.Timer20ToolStripMenuItem, Me.Timer25ToolStripMenuItem, Me.Timer30ToolStripMenuItem, Me.Timer35ToolStripMenuItem, Me.Timer40ToolStripMenuItem})
        Me.TimerToolStripMenuItem.Name = "TimerToolStripMenuItem"
        Me.TimerToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.TimerToolStripMenuItem.Text = "Timer"
        '
        'Timer5ToolStripMenuItem
        '
        Me.Timer5ToolStripMenuItem.CheckOnClick = True
        Me.Timer5ToolStripMenuItem.Name = "Timer5ToolStripMenuItem"
        Me.Timer5ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer5ToolStripMenuItem.Text = "Timer 5"
        '
        'Timer10ToolStripMenuItem
        '
        Me.Timer10ToolStripMenuItem.CheckOnClick = True
        Me.Timer10ToolStripMenuItem.Name = "Timer10ToolStripMenuItem"
        Me.Timer10ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer10ToolStripMenuItem.Text = "Timer 10"
        '
        'Timer15ToolStripMenuItem
        '
        Me.Timer15ToolStripMenuItem.CheckOnClick = True
        Me.Timer15ToolStripMenuItem.Name = "Timer15ToolStripMenuItem"
        Me.Timer15ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer15ToolStripMenuItem.Text = "Timer 15"
        '
        'Timer20ToolStripMenuItem
        '
        Me.Timer20ToolStripMenuItem.CheckOnClick = True
        Me.Timer20ToolStripMenuItem.Name = "Timer20ToolStripMenuItem"
        Me.Timer20ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer20ToolStripMenuItem.Text = "Timer 20"
        '
        'Timer25ToolStripMenuItem
        '
        Me.Timer25ToolStripMenuItem.CheckOnClick = True
        Me.Timer25ToolStripMenuItem.Name = "Timer25ToolStripMenuItem"
        Me.Timer25ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer25ToolStripMenuItem.Text = "Timer 25"
        '
        'Timer30ToolStripMenuItem
        '
        Me.Timer30ToolStripMenuItem.CheckOnClick = True
        Me.Timer30ToolStripMenuItem.Name = "Timer30ToolStripMenuItem"
        Me.Timer30ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer30ToolStripMenuItem.Text = "Timer 30"
        '
        'Timer35ToolStripMenuItem
        '
        Me.Timer35ToolStripMenuItem.CheckOnClick = True
        Me.Timer35ToolStripMenuItem.Name = "Timer35ToolStripMenuItem"
        Me.Timer35ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer35ToolStripMenuItem.Text = "Timer 35"
        '
        'Timer40ToolStripMenuItem
        '
        Me.Timer40ToolStripMenuItem.CheckOnClick = True
        Me.Timer40ToolStripMenuItem.Name = "Timer40ToolStripMenuItem"
        Me.Timer40ToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.Timer40ToolStripMenuItem.Text = "Timer 40"
        '
        'JikiToolStripMenuItem
        '
        Me.JikiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiType1ToolStripMenuItem, Me.JikiType2ToolStripMenuItem, Me.JikiType3ToolStripMenuItem})
        Me.JikiToolStripMenuItem.Name = "JikiToolStripMenuItem"
        Me.JikiToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.JikiToolStripMenuItem.Text = "Jiki"
        '
        'JikiType1ToolStripMenuItem
        '
        Me.JikiType1ToolStripMenuItem.CheckOnClick = True
        Me.JikiType1ToolStripMenuItem.Name = "JikiType1ToolStripMenuItem"
        Me.JikiType1ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType1ToolStripMenuItem.Text = "Jiki Type-1"
        '
        'JikiType2ToolStripMenuItem
        '
        Me.JikiType2ToolStripMenuItem.CheckOnClick = True
        Me.JikiType2ToolStripMenuItem.Name = "JikiType2ToolStripMenuItem"
        Me.JikiType2ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType2ToolStripMenuItem.Text = "Jiki Type-2"
        '
        'JikiType3ToolStripMenuItem
        '
        Me.JikiType3ToolStripMenuItem.CheckOnClick = True
        Me.JikiType3ToolStripMenuItem.Name = "JikiType3ToolStripMenuItem"
        Me.JikiType3ToolStripMenuItem.Size = New System.Drawing.Size(161, 26)
        Me.JikiType3ToolStripMenuItem.Text = "Jiki Type-3"
        '
        'PlayerToolStripMenuItem
        '
        Me.PlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JikiSuu0ToolStripMenuItem, Me.JikiSuu1ToolStripMenuItem, Me.JikiSuu2ToolStripMenuItem, Me.JikiSuu3ToolStripMenuItem, Me.JikiSuu4ToolStripMenuItem, Me.JikiSuu5ToolStripMenuItem, Me.JikiSuu10ToolStripMenuItem, Me.JikiSuu50ToolStripMenuItem, Me.JikiSuu100ToolStripMenuItem, Me.JikiSuu1000ToolStripMenuItem, Me.JikiSuu10000ToolStripMenuItem})
        Me.PlayerToolStripMenuItem.Name = "PlayerToolStripMenuItem"
        Me.PlayerToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.PlayerToolStripMenuItem.Text = "Player"
        '
        'JikiSuu0ToolStripMenuItem
        '
        Me.JikiSuu0ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu0ToolStripMenuItem.Name = "JikiSuu0ToolStripMenuItem"
        Me.JikiSuu0ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu0ToolStripMenuItem.Text = "Jiki Suu 0"
        '
        'JikiSuu1ToolStripMenuItem
        '
        Me.JikiSuu1ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1ToolStripMenuItem.Name = "JikiSuu1ToolStripMenuItem"
        Me.JikiSuu1ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1ToolStripMenuItem.Text = "Jiki Suu 1"
        '
        'JikiSuu2ToolStripMenuItem
        '
        Me.JikiSuu2ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu2ToolStripMenuItem.Name = "JikiSuu2ToolStripMenuItem"
        Me.JikiSuu2ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu2ToolStripMenuItem.Text = "Jiki Suu 2"
        '
        'JikiSuu3ToolStripMenuItem
        '
        Me.JikiSuu3ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu3ToolStripMenuItem.Name = "JikiSuu3ToolStripMenuItem"
        Me.JikiSuu3ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu3ToolStripMenuItem.Text = "Jiki Suu 3"
        '
        'JikiSuu4ToolStripMenuItem
        '
        Me.JikiSuu4ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu4ToolStripMenuItem.Name = "JikiSuu4ToolStripMenuItem"
        Me.JikiSuu4ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu4ToolStripMenuItem.Text = "Jiki Suu 4"
        '
        'JikiSuu5ToolStripMenuItem
        '
        Me.JikiSuu5ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu5ToolStripMenuItem.Name = "JikiSuu5ToolStripMenuItem"
        Me.JikiSuu5ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu5ToolStripMenuItem.Text = "Jiki Suu 5"
        '
        'JikiSuu10ToolStripMenuItem
        '
        Me.JikiSuu10ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10ToolStripMenuItem.Name = "JikiSuu10ToolStripMenuItem"
        Me.JikiSuu10ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10ToolStripMenuItem.Text = "Jiki Suu 10"
        '
        'JikiSuu50ToolStripMenuItem
        '
        Me.JikiSuu50ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu50ToolStripMenuItem.Name = "JikiSuu50ToolStripMenuItem"
        Me.JikiSuu50ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu50ToolStripMenuItem.Text = "Jiki Suu 50"
        '
        'JikiSuu100ToolStripMenuItem
        '
        Me.JikiSuu100ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu100ToolStripMenuItem.Name = "JikiSuu100ToolStripMenuItem"
        Me.JikiSuu100ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu100ToolStripMenuItem.Text = "Jiki Suu 100"
        '
        'JikiSuu1000ToolStripMenuItem
        '
        Me.JikiSuu1000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu1000ToolStripMenuItem.Name = "JikiSuu1000ToolStripMenuItem"
        Me.JikiSuu1000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu1000ToolStripMenuItem.Text = "Jiki Suu 1000"
        '
        'JikiSuu10000ToolStripMenuItem
        '
        Me.JikiSuu10000ToolStripMenuItem.CheckOnClick = True
        Me.JikiSuu10000ToolStripMenuItem.Name = "JikiSuu10000ToolStripMenuItem"
        Me.JikiSuu10000ToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.JikiSuu10000ToolStripMenuItem.Text = "Jiki Suu 10000"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionBoxToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(ch_Teki1_1_CLR_V6_Val0_0_0_MAX, 24)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'VersionBoxToolStripMenuItem
        '
        Me.VersionBoxToolStripMenuItem.Name = "VersionBoxToolStripMenuItem"
        Me.VersionBoxToolStripMenuItem.Size = New System.Drawing.Size(169, 26)
        Me.VersionBoxToolStripMenuItem.Text = "Version Box"
        '
        'PicText_NextStage_1_1
        '
        Me.PicText_NextStage_1_1.Location = New System.Drawing.Point(363, 179)
        Me.PicText_NextStage_1_1.Name = "PicText_NextStage_1_1"
        Me.PicText_NextStage_1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicText_NextStage_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_NextStage_1_1.TabIndex = 374
        Me.PicText_NextStage_1_1.TabStop = False
        Me.PicText_NextStage_1_1.Visible = False
        '
        'PicLayerCg14
        '
        Me.PicLayerCg14.Location = New System.Drawing.Point(388, 179)
        Me.PicLayerCg14.Name = "PicLayerCg14"
        Me.PicLayerCg14.Size = New System.Drawing.Size(16, 17)
        Me.PicLayerCg14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14.TabIndex = 375
        Me.PicLayerCg14.TabStop = False
        Me.PicLayerCg14.Visible = False
        '
        'PicLayerCg14_02
        '
        Me.PicLayerCg14_02.Location = New System.Drawing.Point(410, 179)
        Me.PicLayerCg14_02.Name = "PicLayerCg14_02"
        Me.PicLayerCg14_02.Size = New System.Drawing.Size(16, 17)
        Me.PicLayerCg14_02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_02.TabIndex = 376
        Me.PicLayerCg14_02.TabStop = False
        Me.PicLayerCg14_02.Visible = False
        '
        'PicLayerCg14_03
        '
        Me.PicLayerCg14_03.Location = New System.Drawing.Point(432, 179)
        Me.PicLayerCg14_03.Name = "PicLayerCg14_03"
        Me.PicLayerCg14_03.Size = New System.Drawing.Size(18, 17)
        Me.PicLayerCg14_03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLayerCg14_03.TabIndex = 377
        Me.PicLayerCg14_03.TabStop = False
        Me.PicLayerCg14_03.Visible = False
        '
        'PicText_AllClear_1_1
        '
        Me.PicText_AllClear_1_1.Location = New System.Drawing.Point(456, 179)
        Me.PicText_AllClear_1_1.Name = "PicText_AllClear_1_1"
        Me.PicText_AllClear_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_AllClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_AllClear_1_1.TabIndex = 378
        Me.PicText_AllClear_1_1.TabStop = False
        Me.PicText_AllClear_1_1.Visible = False
        '
        'PicText_GoodShooter_1_1
        '
        Me.PicText_GoodShooter_1_1.Location = New System.Drawing.Point(478, 179)
        Me.PicText_GoodShooter_1_1.Name = "PicText_GoodShooter_1_1"
        Me.PicText_GoodShooter_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_GoodShooter_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodShooter_1_1.TabIndex = 379
        Me.PicText_GoodShooter_1_1.TabStop = False
        Me.PicText_GoodShooter_1_1.Visible = False
        '
        'PicText_ThankYou_1_1
        '
        Me.PicText_ThankYou_1_1.Location = New System.Drawing.Point(500, 179)
        Me.PicText_ThankYou_1_1.Name = "PicText_ThankYou_1_1"
        Me.PicText_ThankYou_1_1.Size = New System.Drawing.Size(15, 17)
        Me.PicText_ThankYou_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_ThankYou_1_1.TabIndex = 380
        Me.PicText_ThankYou_1_1.TabStop = False
        Me.PicText_ThankYou_1_1.Visible = False
        '
        'PicText_LaserVulcan_1_1
        '
        Me.PicText_LaserVulcan_1_1.Location = New System.Drawing.Point(521, 179)
        Me.PicText_LaserVulcan_1_1.Name = "PicText_LaserVulcan_1_1"
        Me.PicText_LaserVulcan_1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicText_LaserVulcan_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_LaserVulcan_1_1.TabIndex = 381
        Me.PicText_LaserVulcan_1_1.TabStop = False
        Me.PicText_LaserVulcan_1_1.Visible = False
        '
        'PicText_EnemyRoll_1_1
        '
        Me.PicText_EnemyRoll_1_1.Location = New System.Drawing.Point(544, 179)
        Me.PicText_EnemyRoll_1_1.Name = "PicText_EnemyRoll_1_1"
        Me.PicText_EnemyRoll_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_EnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EnemyRoll_1_1.TabIndex = 382
        Me.PicText_EnemyRoll_1_1.TabStop = False
        Me.PicText_EnemyRoll_1_1.Visible = False
        '
        'PicText_FinalEnemy_1_1
        '
        Me.PicText_FinalEnemy_1_1.Location = New System.Drawing.Point(566, 179)
        Me.PicText_FinalEnemy_1_1.Name = "PicText_FinalEnemy_1_1"
        Me.PicText_FinalEnemy_1_1.Size = New System.Drawing.Size(18, 17)
        Me.PicText_FinalEnemy_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_FinalEnemy_1_1.TabIndex = 383
        Me.PicText_FinalEnemy_1_1.TabStop = False
        Me.PicText_FinalEnemy_1_1.Visible = False
        '
        'PicText_EndEnemyRoll_1_1
        '
        Me.PicText_EndEnemyRoll_1_1.Location = New System.Drawing.Point(590, 179)
        Me.PicText_EndEnemyRoll_1_1.Name = "PicText_EndEnemyRoll_1_1"
        Me.PicText_EndEnemyRoll_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_EndEnemyRoll_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_EndEnemyRoll_1_1.TabIndex = 384
        Me.PicText_EndEnemyRoll_1_1.TabStop = False
        Me.PicText_EndEnemyRoll_1_1.Visible = False
        '
        'PicText_SRSG_1_1
        '
        Me.PicText_SRSG_1_1.Location = New System.Drawing.Point(612, 179)
        Me.PicText_SRSG_1_1.Name = "PicText_SRSG_1_1"
        Me.PicText_SRSG_1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicText_SRSG_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_SRSG_1_1.TabIndex = 385
        Me.PicText_SRSG_1_1.TabStop = False
        Me.PicText_SRSG_1_1.Visible = False
        '
        'PicText_StageEnd_1_1
        '
        Me.PicText_StageEnd_1_1.Location = New System.Drawing.Point(635, 179)
        Me.PicText_StageEnd_1_1.Name = "PicText_StageEnd_1_1"
        Me.PicText_StageEnd_1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicText_StageEnd_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageEnd_1_1.TabIndex = 386
        Me.PicText_StageEnd_1_1.TabStop = False
        Me.PicText_StageEnd_1_1.Visible = False
        '
        'PicText_CGOA_1_1
        '
        Me.PicText_CGOA_1_1.Location = New System.Drawing.Point(658, 179)
        Me.PicText_CGOA_1_1.Name = "PicText_CGOA_1_1"
        Me.PicText_CGOA_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_CGOA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGOA_1_1.TabIndex = 387
        Me.PicText_CGOA_1_1.TabStop = False
        Me.PicText_CGOA_1_1.Visible = False
        '
        'PicText_CGCA_1_1
        '
        Me.PicText_CGCA_1_1.Location = New System.Drawing.Point(680, 179)
        Me.PicText_CGCA_1_1.Name = "PicText_CGCA_1_1"
        Me.PicText_CGCA_1_1.Size = New System.Drawing.Size(16, 17)
        Me.PicText_CGCA_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_CGCA_1_1.TabIndex = 388
        Me.PicText_CGCA_1_1.TabStop = False
        Me.PicText_CGCA_1_1.Visible = False
        '
        'PicJ1_Shot1_0
        '
        Me.PicJ1_Shot1_0.Location = New System.Drawing.Point(702, 179)
        Me.PicJ1_Shot1_0.Name = "PicJ1_Shot1_0"
        Me.PicJ1_Shot1_0.Size = New System.Drawing.Size(15, 17)
        Me.PicJ1_Shot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_0.TabIndex = 389
        Me.PicJ1_Shot1_0.TabStop = False
        Me.PicJ1_Shot1_0.Visible = False
        '
        'PicJ1_Shot1_1
        '
        Me.PicJ1_Shot1_1.Location = New System.Drawing.Point(723, 179)
        Me.PicJ1_Shot1_1.Name = "PicJ1_Shot1_1"
        Me.PicJ1_Shot1_1.Size = New System.Drawing.Size(18, 17)
        Me.PicJ1_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_1.TabIndex = 390
        Me.PicJ1_Shot1_1.TabStop = False
        Me.PicJ1_Shot1_1.Visible = False
        '
        'PicJ1_Shot1_0_Stf00
        '
        Me.PicJ1_Shot1_0_Stf00.Location = New System.Drawing.Point(747, 179)
        Me.PicJ1_Shot1_0_Stf00.Name = "PicJ1_Shot1_0_Stf00"
        Me.PicJ1_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ1_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot1_0_Stf00.TabIndex = 391
        Me.PicJ1_Shot1_0_Stf00.TabStop = False
        Me.PicJ1_Shot1_0_Stf00.Visible = False
        '
        'PicJ2_Shot1_1
        '
        Me.PicJ2_Shot1_1.Location = New System.Drawing.Point(770, 179)
        Me.PicJ2_Shot1_1.Name = "PicJ2_Shot1_1"
        Me.PicJ2_Shot1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_1.TabIndex = 392
        Me.PicJ2_Shot1_1.TabStop = False
        Me.PicJ2_Shot1_1.Visible = False
        '
        'PicJ2_Shot1_0_Stf00
        '
        Me.PicJ2_Shot1_0_Stf00.Location = New System.Drawing.Point(793, 179)
        Me.PicJ2_Shot1_0_Stf00.Name = "PicJ2_Shot1_0_Stf00"
        Me.PicJ2_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot1_0_Stf00.TabIndex = 393
        Me.PicJ2_Shot1_0_Stf00.TabStop = False
        Me.PicJ2_Shot1_0_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot1_0_Stf00
        '
        Me.PicJ2_Op0_Shot1_0_Stf00.Location = New System.Drawing.Point(816, 179)
        Me.PicJ2_Op0_Shot1_0_Stf00.Name = "PicJ2_Op0_Shot1_0_Stf00"
        Me.PicJ2_Op0_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Op0_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Op0_Shot1_0_Stf00.TabIndex = 394
        Me.PicJ2_Op0_Shot1_0_Stf00.TabStop = False
        Me.PicJ2_Op0_Shot1_0_Stf00.Visible = False
        '
        'PicJ3_Shot1_0
        '
        Me.PicJ3_Shot1_0.Location = New System.Drawing.Point(839, 179)
        Me.PicJ3_Shot1_0.Name = "PicJ3_Shot1_0"
        Me.PicJ3_Shot1_0.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_0.TabIndex = 395
        Me.PicJ3_Shot1_0.TabStop = False
        Me.PicJ3_Shot1_0.Visible = False
        '
        'PicJ3_Shot1_1
        '
        Me.PicJ3_Shot1_1.Location = New System.Drawing.Point(861, 179)
        Me.PicJ3_Shot1_1.Name = "PicJ3_Shot1_1"
        Me.PicJ3_Shot1_1.Size = New System.Drawing.Size(17, 17)
        Me.PicJ3_Shot1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_1.TabIndex = 396
        Me.PicJ3_Shot1_1.TabStop = False
        Me.PicJ3_Shot1_1.Visible = False
        '
        'PicJ3_Shot1_0_Stf00
        '
        Me.PicJ3_Shot1_0_Stf00.Location = New System.Drawing.Point(884, 179)
        Me.PicJ3_Shot1_0_Stf00.Name = "PicJ3_Shot1_0_Stf00"
        Me.PicJ3_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ3_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot1_0_Stf00.TabIndex = 397
        Me.PicJ3_Shot1_0_Stf00.TabStop = False
        Me.PicJ3_Shot1_0_Stf00.Visible = False
        '
        'PicJ3_Op0_Shot1_0_Stf00
        '
        Me.PicJ3_Op0_Shot1_0_Stf00.Location = New System.Drawing.Point(907, 179)
        Me.PicJ3_Op0_Shot1_0_Stf00.Name = "PicJ3_Op0_Shot1_0_Stf00"
        Me.PicJ3_Op0_Shot1_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ3_Op0_Shot1_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Op0_Shot1_0_Stf00.TabIndex = 398
        Me.PicJ3_Op0_Shot1_0_Stf00.TabStop = False
        Me.PicJ3_Op0_Shot1_0_Stf00.Visible = False
        '
        'PicJ1_Shot2_0
        '
        Me.PicJ1_Shot2_0.Location = New System.Drawing.Point(930, 179)
        Me.PicJ1_Shot2_0.Name = "PicJ1_Shot2_0"
        Me.PicJ1_Shot2_0.Size = New System.Drawing.Size(16, 17)
        Me.PicJ1_Shot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_0.TabIndex = 399
        Me.PicJ1_Shot2_0.TabStop = False
        Me.PicJ1_Shot2_0.Visible = False
        '
        'PicJ1_Shot2_1
        '
        Me.PicJ1_Shot2_1.Location = New System.Drawing.Point(952, 179)
        Me.PicJ1_Shot2_1.Name = "PicJ1_Shot2_1"
        Me.PicJ1_Shot2_1.Size = New System.Drawing.Size(15, 17)
        Me.PicJ1_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_1.TabIndex = 400
        Me.PicJ1_Shot2_1.TabStop = False
        Me.PicJ1_Shot2_1.Visible = False
        '
        'PicJ1_Shot2_0_Stf00
        '
        Me.PicJ1_Shot2_0_Stf00.Location = New System.Drawing.Point(973, 179)
        Me.PicJ1_Shot2_0_Stf00.Name = "PicJ1_Shot2_0_Stf00"
        Me.PicJ1_Shot2_0_Stf00.Size = New System.Drawing.Size(16, 17)
        Me.PicJ1_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot2_0_Stf00.TabIndex = 401
        Me.PicJ1_Shot2_0_Stf00.TabStop = False
        Me.PicJ1_Shot2_0_Stf00.Visible = False
        '
        'PicJ2_Shot2_1
        '
        Me.PicJ2_Shot2_1.Location = New System.Drawing.Point(995, 179)
        Me.PicJ2_Shot2_1.Name = "PicJ2_Shot2_1"
        Me.PicJ2_Shot2_1.Size = New System.Drawing.Size(18, 17)
        Me.PicJ2_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_1.TabIndex = 402
        Me.PicJ2_Shot2_1.TabStop = False
        Me.PicJ2_Shot2_1.Visible = False
        '
        'PicJ2_Shot2_0_Stf00
        '
        Me.PicJ2_Shot2_0_Stf00.Location = New System.Drawing.Point(1019, 179)
        Me.PicJ2_Shot2_0_Stf00.Name = "PicJ2_Shot2_0_Stf00"
        Me.PicJ2_Shot2_0_Stf00.Size = New System.Drawing.Size(17, 17)
        Me.PicJ2_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot2_0_Stf00.TabIndex = 403
        Me.PicJ2_Shot2_0_Stf00.TabStop = False
        Me.PicJ2_Shot2_0_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot2_0_Stf00
        '
        Me.PicJ2_Op0_Shot2_0_Stf00.Location = New System.Drawing.Point(1042, 179)
        Me.PicJ2_Op0_Shot2_0_Stf00.Name = "PicJ2_Op0_Shot2_0_Stf00"
        Me.PicJ2_Op0_Shot2_0_Stf00.Size = New System.Drawing.Size(18, 17)
        Me.PicJ2_Op0_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Op0_Shot2_0_Stf00.TabIndex = 404
        Me.PicJ2_Op0_Shot2_0_Stf00.TabStop = False
        Me.PicJ2_Op0_Shot2_0_Stf00.Visible = False
        '
        'PicJ3_Shot2_0
        '
        Me.PicJ3_Shot2_0.Location = New System.Drawing.Point(1066, 179)
        Me.PicJ3_Shot2_0.Name = "PicJ3_Shot2_0"
        Me.PicJ3_Shot2_0.Size = New System.Drawing.Size(17, 17)
        Me.PicJ3_Shot2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_0.TabIndex = 405
        Me.PicJ3_Shot2_0.TabStop = False
        Me.PicJ3_Shot2_0.Visible = False
        '
        'PicJ3_Shot2_1
        '
        Me.PicJ3_Shot2_1.Location = New System.Drawing.Point(1089, 179)
        Me.PicJ3_Shot2_1.Name = "PicJ3_Shot2_1"
        Me.PicJ3_Shot2_1.Size = New System.Drawing.Size(17, 17)
        Me.PicJ3_Shot2_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_1.TabIndex = 406
        Me.PicJ3_Shot2_1.TabStop = False
        Me.PicJ3_Shot2_1.Visible = False
        '
        'PicJ3_Shot2_0_Stf00
        '
        Me.PicJ3_Shot2_0_Stf00.Location = New System.Drawing.Point(1112, 179)
        Me.PicJ3_Shot2_0_Stf00.Name = "PicJ3_Shot2_0_Stf00"
        Me.PicJ3_Shot2_0_Stf00.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot2_0_Stf00.TabIndex = 407
        Me.PicJ3_Shot2_0_Stf00.TabStop = False
        Me.PicJ3_Shot2_0_Stf00.Visible = False
        '
        'PicJ3_Op0_Shot2_0_Stf00
        '
        Me.PicJ3_Op0_Shot2_0_Stf00.Location = New System.Drawing.Point(1134, 179)
        Me.PicJ3_Op0_Shot2_0_Stf00.Name = "PicJ3_Op0_Shot2_0_Stf00"
        Me.PicJ3_Op0_Shot2_0_Stf00.Size = New System.Drawing.Size(16, 17)
        Me.PicJ3_Op0_Shot2_0_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Op0_Shot2_0_Stf00.TabIndex = 408
        Me.PicJ3_Op0_Shot2_0_Stf00.TabStop = False
        Me.PicJ3_Op0_Shot2_0_Stf00.Visible = False
        '
        'PicJ1_Shot3_0
        '
        Me.PicJ1_Shot3_0.Location = New System.Drawing.Point(0, 202)
        Me.PicJ1_Shot3_0.Name = "PicJ1_Shot3_0"
        Me.PicJ1_Shot3_0.Size = New System.Drawing.Size(17, 16)
        Me.PicJ1_Shot3_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot3_0.TabIndex = 409
        Me.PicJ1_Shot3_0.TabStop = False
        Me.PicJ1_Shot3_0.Visible = False
        '
    End Sub

End Class
