Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.PicSt1_Tfs5_1_Val01.Visible = False
        Me.PicSt1_Tfs5_0_Val01.Location = New System.Drawing.Point(658, 52)
        Me.PicSt1_Tfs5_0_Val01.Name = "PicSt1_Tfs5_0_Val01"
        Me.PicSt1_Tfs5_0_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_0_Val01.TabIndex = 80
        Me.PicSt1_Tfs5_0_Val01.TabStop = False
        Me.PicSt1_Tfs5_0_Val01.Visible = False
        '
        'PicSt1_Tfs5_0_Val02
        '
        Me.PicSt1_Tfs5_0_Val02.Location = New System.Drawing.Point(680, 52)
        Me.PicSt1_Tfs5_0_Val02.Name = "PicSt1_Tfs5_0_Val02"
        Me.PicSt1_Tfs5_0_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_0_Val02.TabIndex = 81
        Me.PicSt1_Tfs5_0_Val02.TabStop = False
        Me.PicSt1_Tfs5_0_Val02.Visible = False
        '
        'PicSt1_Tfs5_5_Val00
        '
        Me.PicSt1_Tfs5_5_Val00.Location = New System.Drawing.Point(702, 52)
        Me.PicSt1_Tfs5_5_Val00.Name = "PicSt1_Tfs5_5_Val00"
        Me.PicSt1_Tfs5_5_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Tfs5_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_5_Val00.TabIndex = 82
        Me.PicSt1_Tfs5_5_Val00.TabStop = False
        Me.PicSt1_Tfs5_5_Val00.Visible = False
        '
        'PicSt1_Tfs5_3_Val00
        '
        Me.PicSt1_Tfs5_3_Val00.Location = New System.Drawing.Point(723, 52)
        Me.PicSt1_Tfs5_3_Val00.Name = "PicSt1_Tfs5_3_Val00"
        Me.PicSt1_Tfs5_3_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs5_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_3_Val00.TabIndex = 83
        Me.PicSt1_Tfs5_3_Val00.TabStop = False
        Me.PicSt1_Tfs5_3_Val00.Visible = False
        '
        'PicSt1_Tfs5_1_Val02
        '
        Me.PicSt1_Tfs5_1_Val02.Location = New System.Drawing.Point(747, 52)
        Me.PicSt1_Tfs5_1_Val02.Name = "PicSt1_Tfs5_1_Val02"
        Me.PicSt1_Tfs5_1_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs5_1_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_1_Val02.TabIndex = 84
        Me.PicSt1_Tfs5_1_Val02.TabStop = False
        Me.PicSt1_Tfs5_1_Val02.Visible = False
        '
        'PicJikiSelect01
        '
        Me.PicJikiSelect01.Location = New System.Drawing.Point(770, 52)
        Me.PicJikiSelect01.Name = "PicJikiSelect01"
        Me.PicJikiSelect01.Size = New System.Drawing.Size(17, 15)
        Me.PicJikiSelect01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect01.TabIndex = 85
        Me.PicJikiSelect01.TabStop = False
        Me.PicJikiSelect01.Visible = False
        '
        'PicJikiSelect02
        '
        Me.PicJikiSelect02.Location = New System.Drawing.Point(793, 52)
        Me.PicJikiSelect02.Name = "PicJikiSelect02"
        Me.PicJikiSelect02.Size = New System.Drawing.Size(17, 15)
        Me.PicJikiSelect02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect02.TabIndex = 86
        Me.PicJikiSelect02.TabStop = False
        Me.PicJikiSelect02.Visible = False
        '
        'PicJikiSelect03
        '
        Me.PicJikiSelect03.Location = New System.Drawing.Point(816, 52)
        Me.PicJikiSelect03.Name = "PicJikiSelect03"
        Me.PicJikiSelect03.Size = New System.Drawing.Size(17, 15)
        Me.PicJikiSelect03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSelect03.TabIndex = 87
        Me.PicJikiSelect03.TabStop = False
        Me.PicJikiSelect03.Visible = False
        '
        'PicSt1_Fbs0_0
        '
        Me.PicSt1_Fbs0_0.Location = New System.Drawing.Point(839, 52)
        Me.PicSt1_Fbs0_0.Name = "PicSt1_Fbs0_0"
        Me.PicSt1_Fbs0_0.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_0.TabIndex = 88
        Me.PicSt1_Fbs0_0.TabStop = False
        Me.PicSt1_Fbs0_0.Visible = False
        '
        'PicSt1_Fbs0_1
        '
        Me.PicSt1_Fbs0_1.Location = New System.Drawing.Point(861, 52)
        Me.PicSt1_Fbs0_1.Name = "PicSt1_Fbs0_1"
        Me.PicSt1_Fbs0_1.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1.TabIndex = 89
        Me.PicSt1_Fbs0_1.TabStop = False
        Me.PicSt1_Fbs0_1.Visible = False
        '
        'PicSt1_Fbs0_2
        '
        Me.PicSt1_Fbs0_2.Location = New System.Drawing.Point(884, 52)
        Me.PicSt1_Fbs0_2.Name = "PicSt1_Fbs0_2"
        Me.PicSt1_Fbs0_2.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2.TabIndex = 90
        Me.PicSt1_Fbs0_2.TabStop = False
        Me.PicSt1_Fbs0_2.Visible = False
        '
        'PicSt1_Fbs0_3
        '
        Me.PicSt1_Fbs0_3.Location = New System.Drawing.Point(907, 52)
        Me.PicSt1_Fbs0_3.Name = "PicSt1_Fbs0_3"
        Me.PicSt1_Fbs0_3.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3.TabIndex = 91
        Me.PicSt1_Fbs0_3.TabStop = False
        Me.PicSt1_Fbs0_3.Visible = False
        '
        'PicSt1_Fbs0_4
        '
        Me.PicSt1_Fbs0_4.Location = New System.Drawing.Point(930, 52)
        Me.PicSt1_Fbs0_4.Name = "PicSt1_Fbs0_4"
        Me.PicSt1_Fbs0_4.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_4.TabIndex = 92
        Me.PicSt1_Fbs0_4.TabStop = False
        Me.PicSt1_Fbs0_4.Visible = False
        '
        'PicSt1_Fbs0_5
        '
        Me.PicSt1_Fbs0_5.Location = New System.Drawing.Point(952, 52)
        Me.PicSt1_Fbs0_5.Name = "PicSt1_Fbs0_5"
        Me.PicSt1_Fbs0_5.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Fbs0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5.TabIndex = 93
        Me.PicSt1_Fbs0_5.TabStop = False
        Me.PicSt1_Fbs0_5.Visible = False
        '
        'PicSt1_Fbs0_6
        '
        Me.PicSt1_Fbs0_6.Location = New System.Drawing.Point(973, 52)
        Me.PicSt1_Fbs0_6.Name = "PicSt1_Fbs0_6"
        Me.PicSt1_Fbs0_6.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_6.TabIndex = 94
        Me.PicSt1_Fbs0_6.TabStop = False
        Me.PicSt1_Fbs0_6.Visible = False
        '
        'PicSt1_Fbs0_0_Hou00
        '
        Me.PicSt1_Fbs0_0_Hou00.Location = New System.Drawing.Point(995, 52)
        Me.PicSt1_Fbs0_0_Hou00.Name = "PicSt1_Fbs0_0_Hou00"
        Me.PicSt1_Fbs0_0_Hou00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_0_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_0_Hou00.TabIndex = 95
        Me.PicSt1_Fbs0_0_Hou00.TabStop = False
        Me.PicSt1_Fbs0_0_Hou00.Visible = False
        '
        'PicSt1_Fbs0_0_Bkf00
        '
        Me.PicSt1_Fbs0_0_Bkf00.Location = New System.Drawing.Point(1019, 52)
        Me.PicSt1_Fbs0_0_Bkf00.Name = "PicSt1_Fbs0_0_Bkf00"
        Me.PicSt1_Fbs0_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_0_Bkf00.TabIndex = 96
        Me.PicSt1_Fbs0_0_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_0_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_0_Hou00_Val00
        '
        Me.PicSt1_Fbs0_0_Hou00_Val00.Location = New System.Drawing.Point(1042, 52)
        Me.PicSt1_Fbs0_0_Hou00_Val00.Name = "PicSt1_Fbs0_0_Hou00_Val00"
        Me.PicSt1_Fbs0_0_Hou00_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_0_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_0_Hou00_Val00.TabIndex = 97
        Me.PicSt1_Fbs0_0_Hou00_Val00.TabStop = False
        Me.PicSt1_Fbs0_0_Hou00_Val00.Visible = False
        '
        'PicSt1_Fbs0_1_Val00
        '
        Me.PicSt1_Fbs0_1_Val00.Location = New System.Drawing.Point(1066, 52)
        Me.PicSt1_Fbs0_1_Val00.Name = "PicSt1_Fbs0_1_Val00"
        Me.PicSt1_Fbs0_1_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_1_Val00.TabIndex = 98
        Me.PicSt1_Fbs0_1_Val00.TabStop = False
        Me.PicSt1_Fbs0_1_Val00.Visible = False
        '
        'PicSt1_Fbs0_3_Val00
        '
        Me.PicSt1_Fbs0_3_Val00.Location = New System.Drawing.Point(1089, 52)
        Me.PicSt1_Fbs0_3_Val00.Name = "PicSt1_Fbs0_3_Val00"
        Me.PicSt1_Fbs0_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3_Val00.TabIndex = 99
        Me.PicSt1_Fbs0_3_Val00.TabStop = False
        Me.PicSt1_Fbs0_3_Val00.Visible = False
        '
        'PicSt1_Fbs0_3_Val01
        '
        Me.PicSt1_Fbs0_3_Val01.Location = New System.Drawing.Point(1112, 52)
        Me.PicSt1_Fbs0_3_Val01.Name = "PicSt1_Fbs0_3_Val01"
        Me.PicSt1_Fbs0_3_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_3_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_3_Val01.TabIndex = 100
        Me.PicSt1_Fbs0_3_Val01.TabStop = False
        Me.PicSt1_Fbs0_3_Val01.Visible = False
        '
        'PicSt1_Fbs0_2_Val00
        '
        Me.PicSt1_Fbs0_2_Val00.Location = New System.Drawing.Point(1134, 52)
        Me.PicSt1_Fbs0_2_Val00.Name = "PicSt1_Fbs0_2_Val00"
        Me.PicSt1_Fbs0_2_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_2_Val00.TabIndex = 101
        Me.PicSt1_Fbs0_2_Val00.TabStop = False
        Me.PicSt1_Fbs0_2_Val00.Visible = False
        '
        'PicSt1_Fbs0_5_Val00
        '
        Me.PicSt1_Fbs0_5_Val00.Location = New System.Drawing.Point(0, 73)
        Me.PicSt1_Fbs0_5_Val00.Name = "PicSt1_Fbs0_5_Val00"
        Me.PicSt1_Fbs0_5_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_5_Val00.TabIndex = 102
        Me.PicSt1_Fbs0_5_Val00.TabStop = False
        Me.PicSt1_Fbs0_5_Val00.Visible = False
        '
        'PicSt1_Fbs0_7
        '
        Me.PicSt1_Fbs0_7.Location = New System.Drawing.Point(23, 73)
        Me.PicSt1_Fbs0_7.Name = "PicSt1_Fbs0_7"
        Me.PicSt1_Fbs0_7.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_7.TabIndex = 103
        Me.PicSt1_Fbs0_7.TabStop = False
        Me.PicSt1_Fbs0_7.Visible = False
        '
        'PicSt1_Fbs0_8
        '
        Me.PicSt1_Fbs0_8.Location = New System.Drawing.Point(47, 73)
        Me.PicSt1_Fbs0_8.Name = "PicSt1_Fbs0_8"
        Me.PicSt1_Fbs0_8.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_8.TabIndex = 104
        Me.PicSt1_Fbs0_8.TabStop = False
        Me.PicSt1_Fbs0_8.Visible = False
        '
        'PicSt1_Fbs0_9
        '
        Me.PicSt1_Fbs0_9.Location = New System.Drawing.Point(71, 73)
        Me.PicSt1_Fbs0_9.Name = "PicSt1_Fbs0_9"
        Me.PicSt1_Fbs0_9.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9.TabIndex = 105
        Me.PicSt1_Fbs0_9.TabStop = False
        Me.PicSt1_Fbs0_9.Visible = False
        '
        'PicSt1_Fbs0_10
        '
        Me.PicSt1_Fbs0_10.Location = New System.Drawing.Point(95, 73)
        Me.PicSt1_Fbs0_10.Name = "PicSt1_Fbs0_10"
        Me.PicSt1_Fbs0_10.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10.TabIndex = 106
        Me.PicSt1_Fbs0_10.TabStop = False
        Me.PicSt1_Fbs0_10.Visible = False
        '
        'PicSt1_Fbs0_9_Hou00
        '
        Me.PicSt1_Fbs0_9_Hou00.Location = New System.Drawing.Point(118, 73)
        Me.PicSt1_Fbs0_9_Hou00.Name = "PicSt1_Fbs0_9_Hou00"
        Me.PicSt1_Fbs0_9_Hou00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Fbs0_9_Hou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Hou00.TabIndex = 107
        Me.PicSt1_Fbs0_9_Hou00.TabStop = False
        Me.PicSt1_Fbs0_9_Hou00.Visible = False
        '
        'PicSt1_Fbs0_9_Hou01
        '
        Me.PicSt1_Fbs0_9_Hou01.Location = New System.Drawing.Point(142, 73)
        Me.PicSt1_Fbs0_9_Hou01.Name = "PicSt1_Fbs0_9_Hou01"
        Me.PicSt1_Fbs0_9_Hou01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_9_Hou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Hou01.TabIndex = 108
        Me.PicSt1_Fbs0_9_Hou01.TabStop = False
        Me.PicSt1_Fbs0_9_Hou01.Visible = False
        '
        'PicSt1_Fbs0_10_Bkf00
        '
        Me.PicSt1_Fbs0_10_Bkf00.Location = New System.Drawing.Point(165, 73)
        Me.PicSt1_Fbs0_10_Bkf00.Name = "PicSt1_Fbs0_10_Bkf00"
        Me.PicSt1_Fbs0_10_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Fbs0_10_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_10_Bkf00.TabIndex = 109
        Me.PicSt1_Fbs0_10_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_10_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_9_Bkf00
        '
        Me.PicSt1_Fbs0_9_Bkf00.Location = New System.Drawing.Point(188, 73)
        Me.PicSt1_Fbs0_9_Bkf00.Name = "PicSt1_Fbs0_9_Bkf00"
        Me.PicSt1_Fbs0_9_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_9_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Bkf00.TabIndex = 110
        Me.PicSt1_Fbs0_9_Bkf00.TabStop = False
        Me.PicSt1_Fbs0_9_Bkf00.Visible = False
        '
        'PicSt1_Fbs0_9_Hou00_Val00
        '
        Me.PicSt1_Fbs0_9_Hou00_Val00.Location = New System.Drawing.Point(210, 73)
        Me.PicSt1_Fbs0_9_Hou00_Val00.Name = "PicSt1_Fbs0_9_Hou00_Val00"
        Me.PicSt1_Fbs0_9_Hou00_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_9_Hou00_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Hou00_Val00.TabIndex = 111
        Me.PicSt1_Fbs0_9_Hou00_Val00.TabStop = False
        Me.PicSt1_Fbs0_9_Hou00_Val00.Visible = False
        '
        'PicSt1_Fbs0_9_Hou01_Val00
        '
        Me.PicSt1_Fbs0_9_Hou01_Val00.Location = New System.Drawing.Point(232, 73)
        Me.PicSt1_Fbs0_9_Hou01_Val00.Name = "PicSt1_Fbs0_9_Hou01_Val00"
        Me.PicSt1_Fbs0_9_Hou01_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Fbs0_9_Hou01_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_9_Hou01_Val00.TabIndex = 112
        Me.PicSt1_Fbs0_9_Hou01_Val00.TabStop = False
        Me.PicSt1_Fbs0_9_Hou01_Val00.Visible = False
        '
        'PicSt1_Fbs0_7_Val00
        '
        Me.PicSt1_Fbs0_7_Val00.Location = New System.Drawing.Point(254, 73)
        Me.PicSt1_Fbs0_7_Val00.Name = "PicSt1_Fbs0_7_Val00"
        Me.PicSt1_Fbs0_7_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Fbs0_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Fbs0_7_Val00.TabIndex = 113
        Me.PicSt1_Fbs0_7_Val00.TabStop = False
        Me.PicSt1_Fbs0_7_Val00.Visible = False
        '
        'PicText_GameStart_1_1
        '
        Me.PicText_GameStart_1_1.Location = New System.Drawing.Point(275, 73)
        Me.PicText_GameStart_1_1.Name = "PicText_GameStart_1_1"
        Me.PicText_GameStart_1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicText_GameStart_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameStart_1_1.TabIndex = 114
        Me.PicText_GameStart_1_1.TabStop = False
        Me.PicText_GameStart_1_1.Visible = False
        '
        'PicText_GoodLuck_1_1
        '
        Me.PicText_GoodLuck_1_1.Location = New System.Drawing.Point(297, 73)
        Me.PicText_GoodLuck_1_1.Name = "PicText_GoodLuck_1_1"
        Me.PicText_GoodLuck_1_1.Size = New System.Drawing.Size(16, 15)
        Me.PicText_GoodLuck_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GoodLuck_1_1.TabIndex = 115
        Me.PicText_GoodLuck_1_1.TabStop = False
        Me.PicText_GoodLuck_1_1.Visible = False
        '
        'PicText_Warning_1_1
        '
        Me.PicText_Warning_1_1.Location = New System.Drawing.Point(319, 73)
        Me.PicText_Warning_1_1.Name = "PicText_Warning_1_1"
        Me.PicText_Warning_1_1.Size = New System.Drawing.Size(14, 15)
        Me.PicText_Warning_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_Warning_1_1.TabIndex = 116
        Me.PicText_Warning_1_1.TabStop = False
        Me.PicText_Warning_1_1.Visible = False
        '
        'PicText_GameClear_1_1
        '
        Me.PicText_GameClear_1_1.Location = New System.Drawing.Point(339, 73)
        Me.PicText_GameClear_1_1.Name = "PicText_GameClear_1_1"
        Me.PicText_GameClear_1_1.Size = New System.Drawing.Size(18, 15)
        Me.PicText_GameClear_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_GameClear_1_1.TabIndex = 117
        Me.PicText_GameClear_1_1.TabStop = False
        Me.PicText_GameClear_1_1.Visible = False
        '
        'PicText_StageNo_1_1
        '
        Me.PicText_StageNo_1_1.Location = New System.Drawing.Point(363, 73)
        Me.PicText_StageNo_1_1.Name = "PicText_StageNo_1_1"
        Me.PicText_StageNo_1_1.Size = New System.Drawing.Size(17, 15)
        Me.PicText_StageNo_1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicText_StageNo_1_1.TabIndex = 118
        Me.PicText_StageNo_1_1.TabStop = False
        Me.PicText_StageNo_1_1.Visible = False
        '
        'PicBack1_0_0
        '
        Me.PicBack1_0_0.Location = New System.Drawing.Point(386, 73)
        Me.PicBack1_0_0.Name = "PicBack1_0_0"
        Me.PicBack1_0_0.Size = New System.Drawing.Size(18, 15)
        Me.PicBack1_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0.TabIndex = 119
        Me.PicBack1_0_0.TabStop = False
        Me.PicBack1_0_0.Visible = False
        '
        'PicBack1_0_0_Bou01
        '
        Me.PicBack1_0_0_Bou01.Location = New System.Drawing.Point(410, 73)
        Me.PicBack1_0_0_Bou01.Name = "PicBack1_0_0_Bou01"
        Me.PicBack1_0_0_Bou01.Size = New System.Drawing.Size(16, 15)
        Me.PicBack1_0_0_Bou01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0_Bou01.TabIndex = 120
        Me.PicBack1_0_0_Bou01.TabStop = False
        Me.PicBack1_0_0_Bou01.Visible = False
        '
        'PicBack1_0_0_Bou02
        '
        Me.PicBack1_0_0_Bou02.Location = New System.Drawing.Point(432, 73)
        Me.PicBack1_0_0_Bou02.Name = "PicBack1_0_0_Bou02"
        Me.PicBack1_0_0_Bou02.Size = New System.Drawing.Size(18, 15)
        Me.PicBack1_0_0_Bou02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack1_0_0_Bou02.TabIndex = 121
        Me.PicBack1_0_0_Bou02.TabStop = False
        Me.PicBack1_0_0_Bou02.Visible = False
        '
        'PicBack3_0_0_Bou00
        '
        Me.PicBack3_0_0_Bou00.Location = New System.Drawing.Point(456, 73)
        Me.PicBack3_0_0_Bou00.Name = "PicBack3_0_0_Bou00"
        Me.PicBack3_0_0_Bou00.Size = New System.Drawing.Size(16, 15)
        Me.PicBack3_0_0_Bou00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack3_0_0_Bou00.TabIndex = 122
        Me.PicBack3_0_0_Bou00.TabStop = False
        Me.PicBack3_0_0_Bou00.Visible = False
        '
        'PicJikiSuu123
        '
        Me.PicJikiSuu123.Location = New System.Drawing.Point(478, 73)
        Me.PicJikiSuu123.Name = "PicJikiSuu123"
        Me.PicJikiSuu123.Size = New System.Drawing.Size(16, 15)
        Me.PicJikiSuu123.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJikiSuu123.TabIndex = 123
        Me.PicJikiSuu123.TabStop = False
        Me.PicJikiSuu123.Visible = False
        '
        'PicSt2_Sfs0_1
        '
        Me.PicSt2_Sfs0_1.Location = New System.Drawing.Point(500, 73)
        Me.PicSt2_Sfs0_1.Name = "PicSt2_Sfs0_1"
        Me.PicSt2_Sfs0_1.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1.TabIndex = 124
        Me.PicSt2_Sfs0_1.TabStop = False
        Me.PicSt2_Sfs0_1.Visible = False
        '
        'PicSt2_Sfs0_2
        '
        Me.PicSt2_Sfs0_2.Location = New System.Drawing.Point(521, 73)
        Me.PicSt2_Sfs0_2.Name = "PicSt2_Sfs0_2"
        Me.PicSt2_Sfs0_2.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2.TabIndex = 125
        Me.PicSt2_Sfs0_2.TabStop = False
        Me.PicSt2_Sfs0_2.Visible = False
        '
        'PicSt2_Sfs0_3
        '
        Me.PicSt2_Sfs0_3.Location = New System.Drawing.Point(544, 73)
        Me.PicSt2_Sfs0_3.Name = "PicSt2_Sfs0_3"
        Me.PicSt2_Sfs0_3.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3.TabIndex = 126
        Me.PicSt2_Sfs0_3.TabStop = False
        Me.PicSt2_Sfs0_3.Visible = False
        '
        'PicSt2_Sfs0_4
        '
        Me.PicSt2_Sfs0_4.Location = New System.Drawing.Point(566, 73)
        Me.PicSt2_Sfs0_4.Name = "PicSt2_Sfs0_4"
        Me.PicSt2_Sfs0_4.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4.TabIndex = 127
        Me.PicSt2_Sfs0_4.TabStop = False
        Me.PicSt2_Sfs0_4.Visible = False
        '
        'PicSt2_Sfs0_0_Bkf00
        '
        Me.PicSt2_Sfs0_0_Bkf00.Location = New System.Drawing.Point(590, 73)
        Me.PicSt2_Sfs0_0_Bkf00.Name = "PicSt2_Sfs0_0_Bkf00"
        Me.PicSt2_Sfs0_0_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Bkf00.TabIndex = 128
        Me.PicSt2_Sfs0_0_Bkf00.TabStop = False
        Me.PicSt2_Sfs0_0_Bkf00.Visible = False
        '
        'PicSt2_Sfs0_1_Bkf00
        '
        Me.PicSt2_Sfs0_1_Bkf00.Location = New System.Drawing.Point(612, 73)
        Me.PicSt2_Sfs0_1_Bkf00.Name = "PicSt2_Sfs0_1_Bkf00"
        Me.PicSt2_Sfs0_1_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Bkf00.TabIndex = 129
        Me.PicSt2_Sfs0_1_Bkf00.TabStop = False
        Me.PicSt2_Sfs0_1_Bkf00.Visible = False
        '
        'PicSt2_Sfs0_1_Bkf01
        '
        Me.PicSt2_Sfs0_1_Bkf01.Location = New System.Drawing.Point(635, 73)
        Me.PicSt2_Sfs0_1_Bkf01.Name = "PicSt2_Sfs0_1_Bkf01"
        Me.PicSt2_Sfs0_1_Bkf01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Bkf01.TabIndex = 130
        Me.PicSt2_Sfs0_1_Bkf01.TabStop = False
        Me.PicSt2_Sfs0_1_Bkf01.Visible = False
        '
        'PicSt2_Sfs0_2_Val00
        '
        Me.PicSt2_Sfs0_2_Val00.Location = New System.Drawing.Point(658, 73)
        Me.PicSt2_Sfs0_2_Val00.Name = "PicSt2_Sfs0_2_Val00"
        Me.PicSt2_Sfs0_2_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_2_Val00.TabIndex = 131
        Me.PicSt2_Sfs0_2_Val00.TabStop = False
        Me.PicSt2_Sfs0_2_Val00.Visible = False
        '
        'PicSt2_Sfs0_3_Val00
        '
        Me.PicSt2_Sfs0_3_Val00.Location = New System.Drawing.Point(680, 73)
        Me.PicSt2_Sfs0_3_Val00.Name = "PicSt2_Sfs0_3_Val00"
        Me.PicSt2_Sfs0_3_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_3_Val00.TabIndex = 132
        Me.PicSt2_Sfs0_3_Val00.TabStop = False
        Me.PicSt2_Sfs0_3_Val00.Visible = False
        '
        'PicSt2_Sfs0_1_Val00
        '
        Me.PicSt2_Sfs0_1_Val00.Location = New System.Drawing.Point(702, 73)
        Me.PicSt2_Sfs0_1_Val00.Name = "PicSt2_Sfs0_1_Val00"
        Me.PicSt2_Sfs0_1_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Val00.TabIndex = 133
        Me.PicSt2_Sfs0_1_Val00.TabStop = False
        Me.PicSt2_Sfs0_1_Val00.Visible = False
        '
        'PicSt2_Sfs0_0_Val00
        '
        Me.PicSt2_Sfs0_0_Val00.Location = New System.Drawing.Point(723, 73)
        Me.PicSt2_Sfs0_0_Val00.Name = "PicSt2_Sfs0_0_Val00"
        Me.PicSt2_Sfs0_0_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs0_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_0_Val00.TabIndex = 134
        Me.PicSt2_Sfs0_0_Val00.TabStop = False
        Me.PicSt2_Sfs0_0_Val00.Visible = False
        '
        'PicSt2_Sfs0_4_Val00
        '
        Me.PicSt2_Sfs0_4_Val00.Location = New System.Drawing.Point(747, 73)
        Me.PicSt2_Sfs0_4_Val00.Name = "PicSt2_Sfs0_4_Val00"
        Me.PicSt2_Sfs0_4_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_4_Val00.TabIndex = 135
        Me.PicSt2_Sfs0_4_Val00.TabStop = False
        Me.PicSt2_Sfs0_4_Val00.Visible = False
        '
        'PicSt2_Sfs0_1_Val01
        '
        Me.PicSt2_Sfs0_1_Val01.Location = New System.Drawing.Point(770, 73)
        Me.PicSt2_Sfs0_1_Val01.Name = "PicSt2_Sfs0_1_Val01"
        Me.PicSt2_Sfs0_1_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs0_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs0_1_Val01.TabIndex = 136
        Me.PicSt2_Sfs0_1_Val01.TabStop = False
        Me.PicSt2_Sfs0_1_Val01.Visible = False
        '
        'PicSzak2_0
        '
        Me.PicSzak2_0.Location = New System.Drawing.Point(793, 73)
        Me.PicSzak2_0.Name = "PicSzak2_0"
        Me.PicSzak2_0.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak2_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0.TabIndex = 137
        Me.PicSzak2_0.TabStop = False
        Me.PicSzak2_0.Visible = False
        '
        'PicSzak2_0_BKf00
        '
        Me.PicSzak2_0_BKf00.Location = New System.Drawing.Point(816, 73)
        Me.PicSzak2_0_BKf00.Name = "PicSzak2_0_BKf00"
        Me.PicSzak2_0_BKf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak2_0_BKf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_BKf00.TabIndex = 138
        Me.PicSzak2_0_BKf00.TabStop = False
        Me.PicSzak2_0_BKf00.Visible = False
        '
        'PicSzak2_0_Val00
        '
        Me.PicSzak2_0_Val00.Location = New System.Drawing.Point(839, 73)
        Me.PicSzak2_0_Val00.Name = "PicSzak2_0_Val00"
        Me.PicSzak2_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val00.TabIndex = 139
        Me.PicSzak2_0_Val00.TabStop = False
        Me.PicSzak2_0_Val00.Visible = False
        '
        'PicSzak2_0_Val01
        '
        Me.PicSzak2_0_Val01.Location = New System.Drawing.Point(861, 73)
        Me.PicSzak2_0_Val01.Name = "PicSzak2_0_Val01"
        Me.PicSzak2_0_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak2_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val01.TabIndex = 140
        Me.PicSzak2_0_Val01.TabStop = False
        Me.PicSzak2_0_Val01.Visible = False
        '
        'PicSzak2_0_Val02
        '
        Me.PicSzak2_0_Val02.Location = New System.Drawing.Point(884, 73)
        Me.PicSzak2_0_Val02.Name = "PicSzak2_0_Val02"
        Me.PicSzak2_0_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak2_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val02.TabIndex = 141
        Me.PicSzak2_0_Val02.TabStop = False
        Me.PicSzak2_0_Val02.Visible = False
        '
        'PicSzak2_0_Val03
        '
        Me.PicSzak2_0_Val03.Location = New System.Drawing.Point(907, 73)
        Me.PicSzak2_0_Val03.Name = "PicSzak2_0_Val03"
        Me.PicSzak2_0_Val03.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak2_0_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak2_0_Val03.TabIndex = 142
        Me.PicSzak2_0_Val03.TabStop = False
        Me.PicSzak2_0_Val03.Visible = False
        '
        'PicSt2_Hou0_2
        '
        Me.PicSt2_Hou0_2.Location = New System.Drawing.Point(930, 73)
        Me.PicSt2_Hou0_2.Name = "PicSt2_Hou0_2"
        Me.PicSt2_Hou0_2.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Hou0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_2.TabIndex = 143
        Me.PicSt2_Hou0_2.TabStop = False
        Me.PicSt2_Hou0_2.Visible = False
        '
        'PicSt2_Hou0_3
        '
        Me.PicSt2_Hou0_3.Location = New System.Drawing.Point(952, 73)
        Me.PicSt2_Hou0_3.Name = "PicSt2_Hou0_3"
        Me.PicSt2_Hou0_3.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Hou0_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_3.TabIndex = 144
        Me.PicSt2_Hou0_3.TabStop = False
        Me.PicSt2_Hou0_3.Visible = False
        '
        'PicSt2_Hou0_4
        '
        Me.PicSt2_Hou0_4.Location = New System.Drawing.Point(973, 73)
        Me.PicSt2_Hou0_4.Name = "PicSt2_Hou0_4"
        Me.PicSt2_Hou0_4.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Hou0_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_4.TabIndex = 145
        Me.PicSt2_Hou0_4.TabStop = False
        Me.PicSt2_Hou0_4.Visible = False
        '
        'PicSt2_Hou0_5
        '
        Me.PicSt2_Hou0_5.Location = New System.Drawing.Point(995, 73)
        Me.PicSt2_Hou0_5.Name = "PicSt2_Hou0_5"
        Me.PicSt2_Hou0_5.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Hou0_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_5.TabIndex = 146
        Me.PicSt2_Hou0_5.TabStop = False
        Me.PicSt2_Hou0_5.Visible = False
        '
        'PicSt2_Hou0_6
        '
        Me.PicSt2_Hou0_6.Location = New System.Drawing.Point(1019, 73)
        Me.PicSt2_Hou0_6.Name = "PicSt2_Hou0_6"
        Me.PicSt2_Hou0_6.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Hou0_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6.TabIndex = 147
        Me.PicSt2_Hou0_6.TabStop = False
        Me.PicSt2_Hou0_6.Visible = False
        '
        'PicSt2_Hou0_2_Val00
        '
        Me.PicSt2_Hou0_2_Val00.Location = New System.Drawing.Point(1042, 73)
        Me.PicSt2_Hou0_2_Val00.Name = "PicSt2_Hou0_2_Val00"
        Me.PicSt2_Hou0_2_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Hou0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_2_Val00.TabIndex = 148
        Me.PicSt2_Hou0_2_Val00.TabStop = False
        Me.PicSt2_Hou0_2_Val00.Visible = False
        '
        'PicSt2_Hou0_6_Bkf00
        '
        Me.PicSt2_Hou0_6_Bkf00.Location = New System.Drawing.Point(1066, 73)
        Me.PicSt2_Hou0_6_Bkf00.Name = "PicSt2_Hou0_6_Bkf00"
        Me.PicSt2_Hou0_6_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Hou0_6_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6_Bkf00.TabIndex = 149
        Me.PicSt2_Hou0_6_Bkf00.TabStop = False
        Me.PicSt2_Hou0_6_Bkf00.Visible = False
        '
        'PicSt2_Hou0_3_Val00
        '
        Me.PicSt2_Hou0_3_Val00.Location = New System.Drawing.Point(1089, 73)
        Me.PicSt2_Hou0_3_Val00.Name = "PicSt2_Hou0_3_Val00"
        Me.PicSt2_Hou0_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Hou0_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_3_Val00.TabIndex = 150
        Me.PicSt2_Hou0_3_Val00.TabStop = False
        Me.PicSt2_Hou0_3_Val00.Visible = False
        '
        'PicSt2_Hou0_6_Val00
        '
        Me.PicSt2_Hou0_6_Val00.Location = New System.Drawing.Point(1112, 73)
        Me.PicSt2_Hou0_6_Val00.Name = "PicSt2_Hou0_6_Val00"
        Me.PicSt2_Hou0_6_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Hou0_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6_Val00.TabIndex = 151
        Me.PicSt2_Hou0_6_Val00.TabStop = False
        Me.PicSt2_Hou0_6_Val00.Visible = False
        '
        'PicSt2_Hou0_6_Val01
        '
        Me.PicSt2_Hou0_6_Val01.Location = New System.Drawing.Point(1134, 73)
        Me.PicSt2_Hou0_6_Val01.Name = "PicSt2_Hou0_6_Val01"
        Me.PicSt2_Hou0_6_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Hou0_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6_Val01.TabIndex = 152
        Me.PicSt2_Hou0_6_Val01.TabStop = False
        Me.PicSt2_Hou0_6_Val01.Visible = False
        '
        'PicSt2_Hou0_6_Val02
        '
        Me.PicSt2_Hou0_6_Val02.Location = New System.Drawing.Point(0, 94)
        Me.PicSt2_Hou0_6_Val02.Name = "PicSt2_Hou0_6_Val02"
        Me.PicSt2_Hou0_6_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Hou0_6_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6_Val02.TabIndex = 153
        Me.PicSt2_Hou0_6_Val02.TabStop = False
        Me.PicSt2_Hou0_6_Val02.Visible = False
        '
        'PicSt2_Hou0_6_Val03
        '
        Me.PicSt2_Hou0_6_Val03.Location = New System.Drawing.Point(23, 94)
        Me.PicSt2_Hou0_6_Val03.Name = "PicSt2_Hou0_6_Val03"
        Me.PicSt2_Hou0_6_Val03.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Hou0_6_Val03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Hou0_6_Val03.TabIndex = 154
        Me.PicSt2_Hou0_6_Val03.TabStop = False
        Me.PicSt2_Hou0_6_Val03.Visible = False
        '
        'PicSt2_Sfs1_5
        '
        Me.PicSt2_Sfs1_5.Location = New System.Drawing.Point(47, 94)
        Me.PicSt2_Sfs1_5.Name = "PicSt2_Sfs1_5"
        Me.PicSt2_Sfs1_5.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5.TabIndex = 155
        Me.PicSt2_Sfs1_5.TabStop = False
        Me.PicSt2_Sfs1_5.Visible = False
        '
        'PicSt2_Sfs1_6
        '
        Me.PicSt2_Sfs1_6.Location = New System.Drawing.Point(71, 94)
        Me.PicSt2_Sfs1_6.Name = "PicSt2_Sfs1_6"
        Me.PicSt2_Sfs1_6.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_6.TabIndex = 156
        Me.PicSt2_Sfs1_6.TabStop = False
        Me.PicSt2_Sfs1_6.Visible = False
        '
        'PicSt2_Sfs1_0_Bkf00
        '
        Me.PicSt2_Sfs1_0_Bkf00.Location = New System.Drawing.Point(95, 94)
        Me.PicSt2_Sfs1_0_Bkf00.Name = "PicSt2_Sfs1_0_Bkf00"
        Me.PicSt2_Sfs1_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0_Bkf00.TabIndex = 157
        Me.PicSt2_Sfs1_0_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_0_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_1_Bkf00
        '
        Me.PicSt2_Sfs1_1_Bkf00.Location = New System.Drawing.Point(118, 94)
        Me.PicSt2_Sfs1_1_Bkf00.Name = "PicSt2_Sfs1_1_Bkf00"
        Me.PicSt2_Sfs1_1_Bkf00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs1_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_1_Bkf00.TabIndex = 158
        Me.PicSt2_Sfs1_1_Bkf00.TabStop = False
        Me.PicSt2_Sfs1_1_Bkf00.Visible = False
        '
        'PicSt2_Sfs1_0_Val00
        '
        Me.PicSt2_Sfs1_0_Val00.Location = New System.Drawing.Point(142, 94)
        Me.PicSt2_Sfs1_0_Val00.Name = "PicSt2_Sfs1_0_Val00"
        Me.PicSt2_Sfs1_0_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_0_Val00.TabIndex = 159
        Me.PicSt2_Sfs1_0_Val00.TabStop = False
        Me.PicSt2_Sfs1_0_Val00.Visible = False
        '
        'PicSt2_Sfs1_2_Val00
        '
        Me.PicSt2_Sfs1_2_Val00.Location = New System.Drawing.Point(165, 94)
        Me.PicSt2_Sfs1_2_Val00.Name = "PicSt2_Sfs1_2_Val00"
        Me.PicSt2_Sfs1_2_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs1_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_2_Val00.TabIndex = 160
        Me.PicSt2_Sfs1_2_Val00.TabStop = False
        Me.PicSt2_Sfs1_2_Val00.Visible = False
        '
        'PicSt2_Sfs1_3_Val00
        '
        Me.PicSt2_Sfs1_3_Val00.Location = New System.Drawing.Point(188, 94)
        Me.PicSt2_Sfs1_3_Val00.Name = "PicSt2_Sfs1_3_Val00"
        Me.PicSt2_Sfs1_3_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_3_Val00.TabIndex = 161
        Me.PicSt2_Sfs1_3_Val00.TabStop = False
        Me.PicSt2_Sfs1_3_Val00.Visible = False
        '
        'PicSt2_Sfs1_5_Val00
        '
        Me.PicSt2_Sfs1_5_Val00.Location = New System.Drawing.Point(210, 94)
        Me.PicSt2_Sfs1_5_Val00.Name = "PicSt2_Sfs1_5_Val00"
        Me.PicSt2_Sfs1_5_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val00.TabIndex = 162
        Me.PicSt2_Sfs1_5_Val00.TabStop = False
        Me.PicSt2_Sfs1_5_Val00.Visible = False
        '
        'PicSt2_Sfs1_5_Val01
        '
        Me.PicSt2_Sfs1_5_Val01.Location = New System.Drawing.Point(232, 94)
        Me.PicSt2_Sfs1_5_Val01.Name = "PicSt2_Sfs1_5_Val01"
        Me.PicSt2_Sfs1_5_Val01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val01.TabIndex = 163
        Me.PicSt2_Sfs1_5_Val01.TabStop = False
        Me.PicSt2_Sfs1_5_Val01.Visible = False
        '
        'PicSt2_Sfs1_4_Val00
        '
        Me.PicSt2_Sfs1_4_Val00.Location = New System.Drawing.Point(254, 94)
        Me.PicSt2_Sfs1_4_Val00.Name = "PicSt2_Sfs1_4_Val00"
        Me.PicSt2_Sfs1_4_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs1_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_4_Val00.TabIndex = 164
        Me.PicSt2_Sfs1_4_Val00.TabStop = False
        Me.PicSt2_Sfs1_4_Val00.Visible = False
        '
        'PicSt2_Sfs1_5_Val02
        '
        Me.PicSt2_Sfs1_5_Val02.Location = New System.Drawing.Point(275, 94)
        Me.PicSt2_Sfs1_5_Val02.Name = "PicSt2_Sfs1_5_Val02"
        Me.PicSt2_Sfs1_5_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs1_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs1_5_Val02.TabIndex = 165
        Me.PicSt2_Sfs1_5_Val02.TabStop = False
        Me.PicSt2_Sfs1_5_Val02.Visible = False
        '
        'PicSt2_Sfs2_7
        '
        Me.PicSt2_Sfs2_7.Location = New System.Drawing.Point(297, 94)
        Me.PicSt2_Sfs2_7.Name = "PicSt2_Sfs2_7"
        Me.PicSt2_Sfs2_7.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7.TabIndex = 167
        Me.PicSt2_Sfs2_7.TabStop = False
        Me.PicSt2_Sfs2_7.Visible = False
        '
        'PicSt2_Sfs2_8
        '
        Me.PicSt2_Sfs2_8.Location = New System.Drawing.Point(319, 94)
        Me.PicSt2_Sfs2_8.Name = "PicSt2_Sfs2_8"
        Me.PicSt2_Sfs2_8.Size = New System.Drawing.Size(14, 15)
        Me.PicSt2_Sfs2_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_8.TabIndex = 168
        Me.PicSt2_Sfs2_8.TabStop = False
        Me.PicSt2_Sfs2_8.Visible = False
        '
        'PicSt2_Sfs2_0_Bkf00
        '
        Me.PicSt2_Sfs2_0_Bkf00.Location = New System.Drawing.Point(340, 94)
        Me.PicSt2_Sfs2_0_Bkf00.Name = "PicSt2_Sfs2_0_Bkf00"
        Me.PicSt2_Sfs2_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs2_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_0_Bkf00.TabIndex = 169
        Me.PicSt2_Sfs2_0_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_0_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_1_Bkf00
        '
        Me.PicSt2_Sfs2_1_Bkf00.Location = New System.Drawing.Point(363, 94)
        Me.PicSt2_Sfs2_1_Bkf00.Name = "PicSt2_Sfs2_1_Bkf00"
        Me.PicSt2_Sfs2_1_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs2_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_1_Bkf00.TabIndex = 170
        Me.PicSt2_Sfs2_1_Bkf00.TabStop = False
        Me.PicSt2_Sfs2_1_Bkf00.Visible = False
        '
        'PicSt2_Sfs2_0_Val00
        '
        Me.PicSt2_Sfs2_0_Val00.Location = New System.Drawing.Point(388, 94)
        Me.PicSt2_Sfs2_0_Val00.Name = "PicSt2_Sfs2_0_Val00"
        Me.PicSt2_Sfs2_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_0_Val00.TabIndex = 171
        Me.PicSt2_Sfs2_0_Val00.TabStop = False
        Me.PicSt2_Sfs2_0_Val00.Visible = False
        '
        'PicSt2_Sfs2_2_Val00
        '
        Me.PicSt2_Sfs2_2_Val00.Location = New System.Drawing.Point(410, 94)
        Me.PicSt2_Sfs2_2_Val00.Name = "PicSt2_Sfs2_2_Val00"
        Me.PicSt2_Sfs2_2_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_2_Val00.TabIndex = 172
        Me.PicSt2_Sfs2_2_Val00.TabStop = False
        Me.PicSt2_Sfs2_2_Val00.Visible = False
        '
        'PicSt2_Sfs2_3_Val00
        '
        Me.PicSt2_Sfs2_3_Val00.Location = New System.Drawing.Point(432, 94)
        Me.PicSt2_Sfs2_3_Val00.Name = "PicSt2_Sfs2_3_Val00"
        Me.PicSt2_Sfs2_3_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs2_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_3_Val00.TabIndex = 173
        Me.PicSt2_Sfs2_3_Val00.TabStop = False
        Me.PicSt2_Sfs2_3_Val00.Visible = False
        '
        'PicSt2_Sfs2_5_Val00
        '
        Me.PicSt2_Sfs2_5_Val00.Location = New System.Drawing.Point(456, 94)
        Me.PicSt2_Sfs2_5_Val00.Name = "PicSt2_Sfs2_5_Val00"
        Me.PicSt2_Sfs2_5_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val00.TabIndex = 174
        Me.PicSt2_Sfs2_5_Val00.TabStop = False
        Me.PicSt2_Sfs2_5_Val00.Visible = False
        '
        'PicSt2_Sfs2_7_Val00
        '
        Me.PicSt2_Sfs2_7_Val00.Location = New System.Drawing.Point(478, 94)
        Me.PicSt2_Sfs2_7_Val00.Name = "PicSt2_Sfs2_7_Val00"
        Me.PicSt2_Sfs2_7_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7_Val00.TabIndex = 175
        Me.PicSt2_Sfs2_7_Val00.TabStop = False
        Me.PicSt2_Sfs2_7_Val00.Visible = False
        '
        'PicSt2_Sfs2_5_Val01
        '
        Me.PicSt2_Sfs2_5_Val01.Location = New System.Drawing.Point(500, 94)
        Me.PicSt2_Sfs2_5_Val01.Name = "PicSt2_Sfs2_5_Val01"
        Me.PicSt2_Sfs2_5_Val01.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs2_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val01.TabIndex = 176
        Me.PicSt2_Sfs2_5_Val01.TabStop = False
        Me.PicSt2_Sfs2_5_Val01.Visible = False
        '
        'PicSt2_Sfs2_5_Val02
        '
        Me.PicSt2_Sfs2_5_Val02.Location = New System.Drawing.Point(521, 94)
        Me.PicSt2_Sfs2_5_Val02.Name = "PicSt2_Sfs2_5_Val02"
        Me.PicSt2_Sfs2_5_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs2_5_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_5_Val02.TabIndex = 177
        Me.PicSt2_Sfs2_5_Val02.TabStop = False
        Me.PicSt2_Sfs2_5_Val02.Visible = False
        '
        'PicSt2_Sfs2_4_Val00
        '
        Me.PicSt2_Sfs2_4_Val00.Location = New System.Drawing.Point(544, 94)
        Me.PicSt2_Sfs2_4_Val00.Name = "PicSt2_Sfs2_4_Val00"
        Me.PicSt2_Sfs2_4_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs2_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_4_Val00.TabIndex = 178
        Me.PicSt2_Sfs2_4_Val00.TabStop = False
        Me.PicSt2_Sfs2_4_Val00.Visible = False
        '
        'PicSt2_Sfs2_7_Val01
        '
        Me.PicSt2_Sfs2_7_Val01.Location = New System.Drawing.Point(566, 94)
        Me.PicSt2_Sfs2_7_Val01.Name = "PicSt2_Sfs2_7_Val01"
        Me.PicSt2_Sfs2_7_Val01.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs2_7_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs2_7_Val01.TabIndex = 179
        Me.PicSt2_Sfs2_7_Val01.TabStop = False
        Me.PicSt2_Sfs2_7_Val01.Visible = False
        '
        'PicSt2_Sfs3_9
        '
        Me.PicSt2_Sfs3_9.Location = New System.Drawing.Point(590, 94)
        Me.PicSt2_Sfs3_9.Name = "PicSt2_Sfs3_9"
        Me.PicSt2_Sfs3_9.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs3_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_9.TabIndex = 180
        Me.PicSt2_Sfs3_9.TabStop = False
        Me.PicSt2_Sfs3_9.Visible = False
        '
        'PicSt2_Sfs3_10
        '
        Me.PicSt2_Sfs3_10.Location = New System.Drawing.Point(612, 94)
        Me.PicSt2_Sfs3_10.Name = "PicSt2_Sfs3_10"
        Me.PicSt2_Sfs3_10.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_10.TabIndex = 181
        Me.PicSt2_Sfs3_10.TabStop = False
        Me.PicSt2_Sfs3_10.Visible = False
        '
        'PicSt2_Sfs3_11
        '
        Me.PicSt2_Sfs3_11.Location = New System.Drawing.Point(635, 94)
        Me.PicSt2_Sfs3_11.Name = "PicSt2_Sfs3_11"
        Me.PicSt2_Sfs3_11.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_11.TabIndex = 182
        Me.PicSt2_Sfs3_11.TabStop = False
        Me.PicSt2_Sfs3_11.Visible = False
        '
        'PicSt2_Sfs3_0_Bkf00
        '
        Me.PicSt2_Sfs3_0_Bkf00.Location = New System.Drawing.Point(658, 94)
        Me.PicSt2_Sfs3_0_Bkf00.Name = "PicSt2_Sfs3_0_Bkf00"
        Me.PicSt2_Sfs3_0_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs3_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_0_Bkf00.TabIndex = 183
        Me.PicSt2_Sfs3_0_Bkf00.TabStop = False
        Me.PicSt2_Sfs3_0_Bkf00.Visible = False
        '
        'PicSt2_Sfs3_11_Bkf00
        '
        Me.PicSt2_Sfs3_11_Bkf00.Location = New System.Drawing.Point(680, 94)
        Me.PicSt2_Sfs3_11_Bkf00.Name = "PicSt2_Sfs3_11_Bkf00"
        Me.PicSt2_Sfs3_11_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs3_11_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_11_Bkf00.TabIndex = 184
        Me.PicSt2_Sfs3_11_Bkf00.TabStop = False
        Me.PicSt2_Sfs3_11_Bkf00.Visible = False
        '
        'PicSt2_Sfs3_0_Val00
        '
        Me.PicSt2_Sfs3_0_Val00.Location = New System.Drawing.Point(702, 94)
        Me.PicSt2_Sfs3_0_Val00.Name = "PicSt2_Sfs3_0_Val00"
        Me.PicSt2_Sfs3_0_Val00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs3_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_0_Val00.TabIndex = 185
        Me.PicSt2_Sfs3_0_Val00.TabStop = False
        Me.PicSt2_Sfs3_0_Val00.Visible = False
        '
        'PicSt2_Sfs3_2_Val00
        '
        Me.PicSt2_Sfs3_2_Val00.Location = New System.Drawing.Point(723, 94)
        Me.PicSt2_Sfs3_2_Val00.Name = "PicSt2_Sfs3_2_Val00"
        Me.PicSt2_Sfs3_2_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs3_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_2_Val00.TabIndex = 186
        Me.PicSt2_Sfs3_2_Val00.TabStop = False
        Me.PicSt2_Sfs3_2_Val00.Visible = False
        '
        'PicSt2_Sfs3_3_Val00
        '
        Me.PicSt2_Sfs3_3_Val00.Location = New System.Drawing.Point(747, 94)
        Me.PicSt2_Sfs3_3_Val00.Name = "PicSt2_Sfs3_3_Val00"
        Me.PicSt2_Sfs3_3_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_3_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_3_Val00.TabIndex = 187
        Me.PicSt2_Sfs3_3_Val00.TabStop = False
        Me.PicSt2_Sfs3_3_Val00.Visible = False
        '
        'PicSt2_Sfs3_5_Val00
        '
        Me.PicSt2_Sfs3_5_Val00.Location = New System.Drawing.Point(770, 94)
        Me.PicSt2_Sfs3_5_Val00.Name = "PicSt2_Sfs3_5_Val00"
        Me.PicSt2_Sfs3_5_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_5_Val00.TabIndex = 188
        Me.PicSt2_Sfs3_5_Val00.TabStop = False
        Me.PicSt2_Sfs3_5_Val00.Visible = False
        '
        'PicSt2_Sfs3_5_Val01
        '
        Me.PicSt2_Sfs3_5_Val01.Location = New System.Drawing.Point(793, 94)
        Me.PicSt2_Sfs3_5_Val01.Name = "PicSt2_Sfs3_5_Val01"
        Me.PicSt2_Sfs3_5_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_5_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_5_Val01.TabIndex = 189
        Me.PicSt2_Sfs3_5_Val01.TabStop = False
        Me.PicSt2_Sfs3_5_Val01.Visible = False
        '
        'PicSt2_Sfs3_9_Val00
        '
        Me.PicSt2_Sfs3_9_Val00.Location = New System.Drawing.Point(816, 94)
        Me.PicSt2_Sfs3_9_Val00.Name = "PicSt2_Sfs3_9_Val00"
        Me.PicSt2_Sfs3_9_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_9_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_9_Val00.TabIndex = 190
        Me.PicSt2_Sfs3_9_Val00.TabStop = False
        Me.PicSt2_Sfs3_9_Val00.Visible = False
        '
        'PicSt2_Sfs3_4_Val00
        '
        Me.PicSt2_Sfs3_4_Val00.Location = New System.Drawing.Point(839, 94)
        Me.PicSt2_Sfs3_4_Val00.Name = "PicSt2_Sfs3_4_Val00"
        Me.PicSt2_Sfs3_4_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs3_4_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_4_Val00.TabIndex = 191
        Me.PicSt2_Sfs3_4_Val00.TabStop = False
        Me.PicSt2_Sfs3_4_Val00.Visible = False
        '
        'PicSt2_Sfs3_11_Val00
        '
        Me.PicSt2_Sfs3_11_Val00.Location = New System.Drawing.Point(861, 94)
        Me.PicSt2_Sfs3_11_Val00.Name = "PicSt2_Sfs3_11_Val00"
        Me.PicSt2_Sfs3_11_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_11_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_11_Val00.TabIndex = 192
        Me.PicSt2_Sfs3_11_Val00.TabStop = False
        Me.PicSt2_Sfs3_11_Val00.Visible = False
        '
        'PicSt2_Sfs3_9_Val01
        '
        Me.PicSt2_Sfs3_9_Val01.Location = New System.Drawing.Point(884, 94)
        Me.PicSt2_Sfs3_9_Val01.Name = "PicSt2_Sfs3_9_Val01"
        Me.PicSt2_Sfs3_9_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_9_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_9_Val01.TabIndex = 193
        Me.PicSt2_Sfs3_9_Val01.TabStop = False
        Me.PicSt2_Sfs3_9_Val01.Visible = False
        '
        'PicSt2_Sfs3_9_Val02
        '
        Me.PicSt2_Sfs3_9_Val02.Location = New System.Drawing.Point(907, 94)
        Me.PicSt2_Sfs3_9_Val02.Name = "PicSt2_Sfs3_9_Val02"
        Me.PicSt2_Sfs3_9_Val02.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs3_9_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs3_9_Val02.TabIndex = 194
        Me.PicSt2_Sfs3_9_Val02.TabStop = False
        Me.PicSt2_Sfs3_9_Val02.Visible = False
        '
        'PicSt2_Sfs4_12
        '
        Me.PicSt2_Sfs4_12.Location = New System.Drawing.Point(930, 94)
        Me.PicSt2_Sfs4_12.Name = "PicSt2_Sfs4_12"
        Me.PicSt2_Sfs4_12.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs4_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_12.TabIndex = 195
        Me.PicSt2_Sfs4_12.TabStop = False
        Me.PicSt2_Sfs4_12.Visible = False
        '
        'PicSt2_Sfs4_13
        '
        Me.PicSt2_Sfs4_13.Location = New System.Drawing.Point(952, 94)
        Me.PicSt2_Sfs4_13.Name = "PicSt2_Sfs4_13"
        Me.PicSt2_Sfs4_13.Size = New System.Drawing.Size(15, 15)
        Me.PicSt2_Sfs4_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_13.TabIndex = 196
        Me.PicSt2_Sfs4_13.TabStop = False
        Me.PicSt2_Sfs4_13.Visible = False
        '
        'PicSt2_Sfs4_14
        '
        Me.PicSt2_Sfs4_14.Location = New System.Drawing.Point(973, 94)
        Me.PicSt2_Sfs4_14.Name = "PicSt2_Sfs4_14"
        Me.PicSt2_Sfs4_14.Size = New System.Drawing.Size(16, 15)
        Me.PicSt2_Sfs4_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_14.TabIndex = 197
        Me.PicSt2_Sfs4_14.TabStop = False
        Me.PicSt2_Sfs4_14.Visible = False
        '
        'PicSt2_Sfs4_15
        '
        Me.PicSt2_Sfs4_15.Location = New System.Drawing.Point(995, 94)
        Me.PicSt2_Sfs4_15.Name = "PicSt2_Sfs4_15"
        Me.PicSt2_Sfs4_15.Size = New System.Drawing.Size(18, 15)
        Me.PicSt2_Sfs4_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_15.TabIndex = 198
        Me.PicSt2_Sfs4_15.TabStop = False
        Me.PicSt2_Sfs4_15.Visible = False
        '
        'PicSt2_Sfs4_16
        '
        Me.PicSt2_Sfs4_16.Location = New System.Drawing.Point(1019, 94)
        Me.PicSt2_Sfs4_16.Name = "PicSt2_Sfs4_16"
        Me.PicSt2_Sfs4_16.Size = New System.Drawing.Size(17, 15)
        Me.PicSt2_Sfs4_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt2_Sfs4_16.TabIndex = 199
        Me.PicSt2_Sfs4_16.TabStop = False
        Me.PicSt2_Sfs4_16.Visible = False
        '
        'PicSt2_Sfs4_12_Bkf00
        '
        Me.PicSt2_Sfs4_12_Bkf00.Location = New System.Drawing.Point(1042, 94)
        Me.PicSt2_Sfs4_12_Bkf00.Name = "PicSt2_Sfs4_12_Bkf00"
        Me.PicSt2_Sfs4_12_Bkf00.Size = New System.Drawing.Size(18, 15)
    End Sub

End Class
