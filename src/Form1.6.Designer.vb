Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'PicJ1_Shot3_1
        '
        PicJ1_Shot3_1.Location = New Point(23, 202)
        PicJ1_Shot3_1.Name = "PicJ1_Shot3_1"
        PicJ1_Shot3_1.Size = New Size(18, 16)
        PicJ1_Shot3_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ1_Shot3_1.TabIndex = 410
        PicJ1_Shot3_1.TabStop = False
        PicJ1_Shot3_1.Visible = False
        '
        'PicJ1_Shot3_0_Stf00
        '
        PicJ1_Shot3_0_Stf00.Location = New Point(47, 202)
        PicJ1_Shot3_0_Stf00.Name = "PicJ1_Shot3_0_Stf00"
        PicJ1_Shot3_0_Stf00.Size = New Size(18, 16)
        PicJ1_Shot3_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ1_Shot3_0_Stf00.TabIndex = 411
        PicJ1_Shot3_0_Stf00.TabStop = False
        PicJ1_Shot3_0_Stf00.Visible = False
        '
        'PicJ2_Shot3_1
        '
        PicJ2_Shot3_1.Location = New Point(71, 202)
        PicJ2_Shot3_1.Name = "PicJ2_Shot3_1"
        PicJ2_Shot3_1.Size = New Size(18, 16)
        PicJ2_Shot3_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Shot3_1.TabIndex = 412
        PicJ2_Shot3_1.TabStop = False
        PicJ2_Shot3_1.Visible = False
        '
        'PicJ2_Shot3_0_Stf00
        '
        PicJ2_Shot3_0_Stf00.Location = New Point(95, 202)
        PicJ2_Shot3_0_Stf00.Name = "PicJ2_Shot3_0_Stf00"
        PicJ2_Shot3_0_Stf00.Size = New Size(17, 16)
        PicJ2_Shot3_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Shot3_0_Stf00.TabIndex = 413
        PicJ2_Shot3_0_Stf00.TabStop = False
        PicJ2_Shot3_0_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot3_0_Stf00
        '
        PicJ2_Op0_Shot3_0_Stf00.Location = New Point(118, 202)
        PicJ2_Op0_Shot3_0_Stf00.Name = "PicJ2_Op0_Shot3_0_Stf00"
        PicJ2_Op0_Shot3_0_Stf00.Size = New Size(18, 16)
        PicJ2_Op0_Shot3_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Op0_Shot3_0_Stf00.TabIndex = 414
        PicJ2_Op0_Shot3_0_Stf00.TabStop = False
        PicJ2_Op0_Shot3_0_Stf00.Visible = False
        '
        'PicJ3_Shot3_0
        '
        PicJ3_Shot3_0.Location = New Point(142, 202)
        PicJ3_Shot3_0.Name = "PicJ3_Shot3_0"
        PicJ3_Shot3_0.Size = New Size(17, 16)
        PicJ3_Shot3_0.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot3_0.TabIndex = 415
        PicJ3_Shot3_0.TabStop = False
        PicJ3_Shot3_0.Visible = False
        '
        'PicJ3_Shot3_1
        '
        PicJ3_Shot3_1.Location = New Point(165, 202)
        PicJ3_Shot3_1.Name = "PicJ3_Shot3_1"
        PicJ3_Shot3_1.Size = New Size(17, 16)
        PicJ3_Shot3_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot3_1.TabIndex = 416
        PicJ3_Shot3_1.TabStop = False
        PicJ3_Shot3_1.Visible = False
        '
        'PicJ3_Shot3_0_Stf00
        '
        PicJ3_Shot3_0_Stf00.Location = New Point(188, 202)
        PicJ3_Shot3_0_Stf00.Name = "PicJ3_Shot3_0_Stf00"
        PicJ3_Shot3_0_Stf00.Size = New Size(16, 16)
        PicJ3_Shot3_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot3_0_Stf00.TabIndex = 417
        PicJ3_Shot3_0_Stf00.TabStop = False
        PicJ3_Shot3_0_Stf00.Visible = False
        '
        'PicJ3_Op0_Shot3_0_Stf00
        '
        PicJ3_Op0_Shot3_0_Stf00.Location = New Point(210, 202)
        PicJ3_Op0_Shot3_0_Stf00.Name = "PicJ3_Op0_Shot3_0_Stf00"
        PicJ3_Op0_Shot3_0_Stf00.Size = New Size(16, 16)
        PicJ3_Op0_Shot3_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Op0_Shot3_0_Stf00.TabIndex = 418
        PicJ3_Op0_Shot3_0_Stf00.TabStop = False
        PicJ3_Op0_Shot3_0_Stf00.Visible = False
        '
        'PicJ1_Shot4_0
        '
        PicJ1_Shot4_0.Location = New Point(232, 202)
        PicJ1_Shot4_0.Name = "PicJ1_Shot4_0"
        PicJ1_Shot4_0.Size = New Size(16, 16)
        PicJ1_Shot4_0.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ1_Shot4_0.TabIndex = 419
        PicJ1_Shot4_0.TabStop = False
        PicJ1_Shot4_0.Visible = False
        '
        'PicJ1_Shot4_1
        '
        PicJ1_Shot4_1.Location = New Point(254, 202)
        PicJ1_Shot4_1.Name = "PicJ1_Shot4_1"
        PicJ1_Shot4_1.Size = New Size(15, 16)
        PicJ1_Shot4_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ1_Shot4_1.TabIndex = 420
        PicJ1_Shot4_1.TabStop = False
        PicJ1_Shot4_1.Visible = False
        '
        'PicJ1_Shot4_0_Stf00
        '
        PicJ1_Shot4_0_Stf00.Location = New Point(275, 202)
        PicJ1_Shot4_0_Stf00.Name = "PicJ1_Shot4_0_Stf00"
        PicJ1_Shot4_0_Stf00.Size = New Size(16, 16)
        PicJ1_Shot4_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ1_Shot4_0_Stf00.TabIndex = 421
        PicJ1_Shot4_0_Stf00.TabStop = False
        PicJ1_Shot4_0_Stf00.Visible = False
        '
        'PicJ2_Shot4_1
        '
        PicJ2_Shot4_1.Location = New Point(297, 202)
        PicJ2_Shot4_1.Name = "PicJ2_Shot4_1"
        PicJ2_Shot4_1.Size = New Size(16, 16)
        PicJ2_Shot4_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Shot4_1.TabIndex = 422
        PicJ2_Shot4_1.TabStop = False
        PicJ2_Shot4_1.Visible = False
        '
        'PicJ2_Shot4_0_Stf00
        '
        PicJ2_Shot4_0_Stf00.Location = New Point(319, 202)
        PicJ2_Shot4_0_Stf00.Name = "PicJ2_Shot4_0_Stf00"
        PicJ2_Shot4_0_Stf00.Size = New Size(14, 16)
        PicJ2_Shot4_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Shot4_0_Stf00.TabIndex = 423
        PicJ2_Shot4_0_Stf00.TabStop = False
        PicJ2_Shot4_0_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot4_0_Stf00
        '
        PicJ2_Op0_Shot4_0_Stf00.Location = New Point(339, 202)
        PicJ2_Op0_Shot4_0_Stf00.Name = "PicJ2_Op0_Shot4_0_Stf00"
        PicJ2_Op0_Shot4_0_Stf00.Size = New Size(18, 16)
        PicJ2_Op0_Shot4_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ2_Op0_Shot4_0_Stf00.TabIndex = 424
        PicJ2_Op0_Shot4_0_Stf00.TabStop = False
        PicJ2_Op0_Shot4_0_Stf00.Visible = False
        '
        'PicJ3_Shot4_0
        '
        PicJ3_Shot4_0.Location = New Point(363, 202)
        PicJ3_Shot4_0.Name = "PicJ3_Shot4_0"
        PicJ3_Shot4_0.Size = New Size(17, 16)
        PicJ3_Shot4_0.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot4_0.TabIndex = 425
        PicJ3_Shot4_0.TabStop = False
        PicJ3_Shot4_0.Visible = False
        '
        'PicJ3_Shot4_1
        '
        PicJ3_Shot4_1.Location = New Point(388, 202)
        PicJ3_Shot4_1.Name = "PicJ3_Shot4_1"
        PicJ3_Shot4_1.Size = New Size(16, 16)
        PicJ3_Shot4_1.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot4_1.TabIndex = 426
        PicJ3_Shot4_1.TabStop = False
        PicJ3_Shot4_1.Visible = False
        '
        'PicJ3_Shot4_0_Stf00
        '
        PicJ3_Shot4_0_Stf00.Location = New Point(410, 202)
        PicJ3_Shot4_0_Stf00.Name = "PicJ3_Shot4_0_Stf00"
        PicJ3_Shot4_0_Stf00.Size = New Size(16, 16)
        PicJ3_Shot4_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Shot4_0_Stf00.TabIndex = 427
        PicJ3_Shot4_0_Stf00.TabStop = False
        PicJ3_Shot4_0_Stf00.Visible = False
        '
        'PicJ3_Op0_Shot4_0_Stf00
        '
        PicJ3_Op0_Shot4_0_Stf00.Location = New Point(432, 202)
        PicJ3_Op0_Shot4_0_Stf00.Name = "PicJ3_Op0_Shot4_0_Stf00"
        PicJ3_Op0_Shot4_0_Stf00.Size = New Size(18, 16)
        PicJ3_Op0_Shot4_0_Stf00.SizeMode = PictureBoxSizeMode.StretchImage
        PicJ3_Op0_Shot4_0_Stf00.TabIndex = 428
        PicJ3_Op0_Shot4_0_Stf00.TabStop = False
        PicJ3_Op0_Shot4_0_Stf00.Visible = False
        '
        'Form1
        '
        AutoScaleDimensions = New SizeF(8F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1582, 853)
        Controls.Add(PicJ3_Op0_Shot4_0_Stf00)
        Controls.Add(PicJ3_Shot4_0_Stf00)
        Controls.Add(PicJ3_Shot4_1)
        Controls.Add(PicJ3_Shot4_0)
        Controls.Add(PicJ2_Op0_Shot4_0_Stf00)
        Controls.Add(PicJ2_Shot4_0_Stf00)
        Controls.Add(PicJ2_Shot4_1)
        Controls.Add(PicJ1_Shot4_0_Stf00)
        Controls.Add(PicJ1_Shot4_1)
        Controls.Add(PicJ1_Shot4_0)
        Controls.Add(PicJ3_Op0_Shot3_0_Stf00)
        Controls.Add(PicJ3_Shot3_0_Stf00)
        Controls.Add(PicJ3_Shot3_1)
        Controls.Add(PicJ3_Shot3_0)
        Controls.Add(PicJ2_Op0_Shot3_0_Stf00)
        Controls.Add(PicJ2_Shot3_0_Stf00)
        Controls.Add(PicJ2_Shot3_1)
        Controls.Add(PicJ1_Shot3_0_Stf00)
        Controls.Add(PicJ1_Shot3_1)
        Controls.Add(PicJ1_Shot3_0)
        Controls.Add(PicJ3_Op0_Shot2_0_Stf00)
        Controls.Add(PicJ3_Shot2_0_Stf00)
        Controls.Add(PicJ3_Shot2_1)
        Controls.Add(PicJ3_Shot2_0)
        Controls.Add(PicJ2_Op0_Shot2_0_Stf00)
        Controls.Add(PicJ2_Shot2_0_Stf00)
        Controls.Add(PicJ2_Shot2_1)
        Controls.Add(PicJ1_Shot2_0_Stf00)
        Controls.Add(PicJ1_Shot2_1)
        Controls.Add(PicJ1_Shot2_0)
        Controls.Add(PicJ3_Op0_Shot1_0_Stf00)
        Controls.Add(PicJ3_Shot1_0_Stf00)
        Controls.Add(PicJ3_Shot1_1)
        Controls.Add(PicJ3_Shot1_0)
        Controls.Add(PicJ2_Op0_Shot1_0_Stf00)
        Controls.Add(PicJ2_Shot1_0_Stf00)
        Controls.Add(PicJ2_Shot1_1)
        Controls.Add(PicJ1_Shot1_0_Stf00)
        Controls.Add(PicJ1_Shot1_1)
        Controls.Add(PicJ1_Shot1_0)
        Controls.Add(PicText_CGCA_1_1)
        Controls.Add(PicText_CGOA_1_1)
        Controls.Add(PicText_StageEnd_1_1)
        Controls.Add(PicText_SRSG_1_1)
        Controls.Add(PicText_EndEnemyRoll_1_1)
        Controls.Add(PicText_FinalEnemy_1_1)
        Controls.Add(PicText_EnemyRoll_1_1)
        Controls.Add(PicText_LaserVulcan_1_1)
        Controls.Add(PicText_ThankYou_1_1)
        Controls.Add(PicText_GoodShooter_1_1)
        Controls.Add(PicText_AllClear_1_1)
        Controls.Add(PicLayerCg14_03)
        Controls.Add(PicLayerCg14_02)
        Controls.Add(PicLayerCg14)
        Controls.Add(PicText_NextStage_1_1)
        Controls.Add(PicSt4_Fbs0_12_Val00)
        Controls.Add(PicSt4_Fbs0_6_Val03)
        Controls.Add(PicSt4_Fbs0_5_Val00)
        Controls.Add(PicSt4_Fbs0_19_Val00)
        Controls.Add(PicSt4_Fbs0_17_Val00)
        Controls.Add(PicSt4_Fbs0_6_Val02)
        Controls.Add(PicSt4_Fbs0_6_Val01)
        Controls.Add(PicSt4_Fbs0_13_Val00)
        Controls.Add(PicSt4_Fbs0_15_Val00)
        Controls.Add(PicSt4_Fbs0_9_Val00)
        Controls.Add(PicSt4_Fbs0_6_Val00)
        Controls.Add(PicSt4_Fbs0_2_Val00)
        Controls.Add(PicSt4_Fbs0_4_Val00)
        Controls.Add(PicSt4_Fbs0_0_Val00)
        Controls.Add(PicSt4_Fbs0_4_Bkf00)
        Controls.Add(PicSt4_Fbs0_19)
        Controls.Add(PicSt4_Fbs0_18)
        Controls.Add(PicSt4_Fbs0_17)
        Controls.Add(PicSt4_Fbs0_16)
        Controls.Add(PicSt4_Fbs0_15)
        Controls.Add(PicSt4_Fbs0_14)
        Controls.Add(PicSt4_Fbs0_13)
        Controls.Add(PicSt4_Fbs0_12)
        Controls.Add(PicSt4_Fbs0_11)
        Controls.Add(PicSt4_Fbs0_10)
        Controls.Add(PicSt4_Fbs0_9)
        Controls.Add(PicSt4_Fbs0_8)
        Controls.Add(PicSt4_Fbs0_7)
        Controls.Add(PicSt4_Fbs0_6)
        Controls.Add(PicSt4_Fbs0_5)
        Controls.Add(PicSt4_Fbs0_4)
        Controls.Add(PicSt4_Fbs0_3)
        Controls.Add(PicGameOver_J03)
        Controls.Add(PicGameOver_J02)
        Controls.Add(PicGameOver_J01)
        Controls.Add(PicSt3_Fbs0_14_Val01)
        Controls.Add(PicSt3_Fbs0_16_Val00)
        Controls.Add(PicSt3_Fbs0_15_Val01)
        Controls.Add(PicSt3_Fbs0_15_Val00)
        Controls.Add(PicSt3_Fbs0_14_Val00)
        Controls.Add(PicSt3_Fbs0_8_Val00)
        Controls.Add(PicSt3_Fbs0_3_Val00)
        Controls.Add(PicSt3_Fbs0_11_Val00)
        Controls.Add(PicSt3_Fbs0_12_Val01)
        Controls.Add(PicSt3_Fbs0_12_Val00)
        Controls.Add(PicSt3_Fbs0_1_Hou00_Val00)
        Controls.Add(PicSt3_Fbs0_1_Hou01_Val00)
        Controls.Add(PicSt3_Fbs0_15_Bkf01)
        Controls.Add(PicSt3_Fbs0_15_Bkf00)
        Controls.Add(PicSt3_Fbs0_4_Bkf00)
        Controls.Add(PicSt3_Fbs0_1_Hou01)
        Controls.Add(PicSt3_Fbs0_1_Hou00)
        Controls.Add(PicSt3_Fbs0_17)
        Controls.Add(PicSt3_Fbs0_15)
        Controls.Add(PicSt3_Fbs0_16)
        Controls.Add(PicSt3_Fbs0_14)
        Controls.Add(PicSt3_Fbs0_13)
        Controls.Add(PicSt3_Fbs0_12)
        Controls.Add(PicSt3_Fbs0_11)
        Controls.Add(PicSt3_Fbs0_10)
        Controls.Add(PicSt3_Sfs3_6_Val01)
        Controls.Add(PicSt3_Sfs3_9_Val00)
        Controls.Add(PicSt3_Sfs3_6_Val00)
        Controls.Add(PicSt3_Sfs3_8_Val00)
        Controls.Add(PicSt3_Sfs3_5_Val00)
        Controls.Add(PicSt3_Sfs3_1_Hou00_Val00)
        Controls.Add(PicSt3_Sfs3_1_Hou01_Val00)
        Controls.Add(PicSt3_Sfs3_1_Hou01)
        Controls.Add(PicSt3_Sfs3_1_Hou00)
        Controls.Add(PicSt3_Sfs3_4_BKf00)
        Controls.Add(PicSt3_Sfs3_9_BKf00)
        Controls.Add(PicSt3_Sfs3_9)
        Controls.Add(PicSt3_Sfs3_8)
        Controls.Add(PicSt3_Sfs2_1_Val00)
        Controls.Add(PicSt3_Sfs2_3_Val00)
        Controls.Add(PicSt3_Sfs2_4_Val00)
        Controls.Add(PicSt3_Sfs2_6_Val00)
        Controls.Add(PicSt3_Sfs2_5_Val00)
        Controls.Add(PicSt3_Sfs2_1_Hou00_Val00)
        Controls.Add(PicSt3_Sfs2_1_Hou01_Val00)
        Controls.Add(PicSt3_Sfs2_4_Bkf00)
        Controls.Add(PicSt3_Sfs2_7)
        Controls.Add(PicSt3_Sfs2_6)
        Controls.Add(PicSt3_Sfs2_5)
        Controls.Add(PicSt3_Sfs2_4)
        Controls.Add(PicSt3_Sfs2_3)
        Controls.Add(PicSt3_Sfs2_1_Hou01)
        Controls.Add(PicSt3_Sfs2_1_Hou00)
        Controls.Add(PicSt3_Sfs0_1_Val02)
        Controls.Add(PicSt3_Sfs0_1_Val01)
        Controls.Add(PicSt3_Sfs0_1_Val00)
        Controls.Add(PicSt3_Sfs0_2_Val00)
        Controls.Add(PicSt3_Sfs0_0_Val00)
        Controls.Add(PicSt3_Sfs0_1_Bkf01)
        Controls.Add(PicSt3_Sfs0_1_Bkf00)
        Controls.Add(PicSt3_Sfs0_0_Bkf00)
        Controls.Add(PicSt3_Sfs0_2)
        Controls.Add(PicSzak3_0_Val03)
        Controls.Add(PicSzak3_0_Val02)
        Controls.Add(PicSzak3_0_Val01)
        Controls.Add(PicSzak3_0_Val00)
        Controls.Add(PicSzak3_0_Bkf00)
        Controls.Add(PicSzak3_0)
        Controls.Add(PicSt2_Hou0_2_Val01)
        Controls.Add(PicSt2_Hou0_7_Val00)
        Controls.Add(PicBack0_0_0_Obj0_0_1)
        Controls.Add(PicSt2_Hou0_7)
        Controls.Add(PicSt2_Fbs2_12_Val00)
        Controls.Add(PicSt2_Fbs2_6_Val02)
        Controls.Add(PicSt2_Fbs2_1_Val02)
        Controls.Add(PicSt2_Fbs2_5_Val02)
        Controls.Add(PicSt2_Fbs2_6_Val01)
        Controls.Add(PicSt2_Fbs2_10_Val00)
        Controls.Add(PicSt2_Fbs2_5_Val01)
        Controls.Add(PicSt2_Fbs2_1_Val01)
        Controls.Add(PicSt2_Fbs2_8_Val01)
        Controls.Add(PicSt2_Fbs2_8_Val00)
        Controls.Add(PicSt2_Fbs2_6_Val00)
        Controls.Add(PicSt2_Fbs2_5_Val00)
        Controls.Add(PicSt2_Fbs2_4_Val00)
        Controls.Add(PicSt2_Fbs2_1_Val00)
        Controls.Add(PicSt2_Fbs2_2_Val00)
        Controls.Add(PicSt2_Fbs2_0_Val00)
        Controls.Add(PicSt2_Fbs2_1_Bkf02)
        Controls.Add(PicSt2_Fbs2_1_Bkf01)
        Controls.Add(PicSt2_Fbs2_1_Bkf00)
        Controls.Add(PicSt2_Fbs2_4_Bkf00)
        Controls.Add(PicSt2_Fbs2_5_Bkf00)
        Controls.Add(PicSt2_Fbs2_14)
        Controls.Add(PicSt2_Fbs2_12)
        Controls.Add(PicSt2_Fbs2_13)
        Controls.Add(PicSt2_Fbs2_11)
        Controls.Add(PicSt2_Fbs2_10)
        Controls.Add(PicSt2_Fbs2_9)
        Controls.Add(PicSt2_Fbs2_8)
        Controls.Add(PicSt2_Fbs2_7)
        Controls.Add(PicSt2_Fbs2_6)
        Controls.Add(PicSt2_Fbs2_5)
        Controls.Add(PicSt2_Fbs2_4)
        Controls.Add(PicSt2_Fbs2_3)
        Controls.Add(PicSt2_Fbs2_2)
        Controls.Add(PicSt2_Mbs0_2_Val01)
        Controls.Add(PicSt2_Mbs0_4_Val00)
        Controls.Add(PicSt2_Mbs0_1_Val00)
        Controls.Add(PicSt2_Mbs0_2_Val00)
        Controls.Add(PicSt2_Mbs0_0_Val01o)
        Controls.Add(PicSt2_Mbs0_6_Val00)
        Controls.Add(PicSt2_Mbs0_0_Val00)
        Controls.Add(PicSt2_Mbs0_0_Val00o)
        Controls.Add(PicSt2_Mbs0_0_Bkf01)
        Controls.Add(PicSt2_Mbs0_6)
        Controls.Add(PicSt2_Mbs0_5)
        Controls.Add(PicSt2_Mbs0_4)
        Controls.Add(PicSt2_Mbs0_3)
        Controls.Add(PicSt2_Mbs0_2)
        Controls.Add(PicSt2_Mbs0_1)
        Controls.Add(PicSt2_Mbs0_0)
        Controls.Add(PicSt2_Mbs0_0_Bkf02o)
        Controls.Add(PicSt2_Mbs0_0_Bkf01o)
        Controls.Add(PicSt2_Mbs0_0_Bkf00o)
        Controls.Add(PicSt2_Sfs4_9_Val01)
        Controls.Add(PicSt2_Sfs4_13_Val00)
        Controls.Add(PicSt2_Sfs4_11_Val01)
        Controls.Add(PicSt2_Sfs4_4_Val00)
        Controls.Add(PicSt2_Sfs4_9_Val00)
        Controls.Add(PicSt2_Sfs4_11_Val00)
        Controls.Add(PicSt2_Sfs4_3_Val02)
        Controls.Add(PicSt2_Sfs4_3_Val01)
        Controls.Add(PicSt2_Sfs4_3_Val00)
        Controls.Add(PicSt2_Sfs4_1_Val00)
        Controls.Add(PicSt2_Sfs4_0_Val00)
        Controls.Add(PicSt2_Sfs4_11_Bkf01)
        Controls.Add(PicSt2_Sfs4_11_Bkf00)
        Controls.Add(PicSt2_Sfs4_12_Bkf00)
        Controls.Add(PicSt2_Sfs4_16)
        Controls.Add(PicSt2_Sfs4_15)
        Controls.Add(PicSt2_Sfs4_14)
        Controls.Add(PicSt2_Sfs4_13)
        Controls.Add(PicSt2_Sfs4_12)
        Controls.Add(PicSt2_Sfs3_9_Val02)
        Controls.Add(PicSt2_Sfs3_9_Val01)
        Controls.Add(PicSt2_Sfs3_11_Val00)
        Controls.Add(PicSt2_Sfs3_4_Val00)
        Controls.Add(PicSt2_Sfs3_9_Val00)
        Controls.Add(PicSt2_Sfs3_5_Val01)
        Controls.Add(PicSt2_Sfs3_5_Val00)
        Controls.Add(PicSt2_Sfs3_3_Val00)
        Controls.Add(PicSt2_Sfs3_2_Val00)
        Controls.Add(PicSt2_Sfs3_0_Val00)
        Controls.Add(PicSt2_Sfs3_11_Bkf00)
        Controls.Add(PicSt2_Sfs3_0_Bkf00)
        Controls.Add(PicSt2_Sfs3_11)
        Controls.Add(PicSt2_Sfs3_10)
        Controls.Add(PicSt2_Sfs3_9)
        Controls.Add(PicSt2_Sfs2_7_Val01)
        Controls.Add(PicSt2_Sfs2_4_Val00)
        Controls.Add(PicSt2_Sfs2_5_Val02)
        Controls.Add(PicSt2_Sfs2_5_Val01)
        Controls.Add(PicSt2_Sfs2_7_Val00)
        Controls.Add(PicSt2_Sfs2_5_Val00)
        Controls.Add(PicSt2_Sfs2_3_Val00)
        Controls.Add(PicSt2_Sfs2_2_Val00)
        Controls.Add(PicSt2_Sfs2_0_Val00)
        Controls.Add(PicSt2_Sfs2_1_Bkf00)
        Controls.Add(PicSt2_Sfs2_0_Bkf00)
        Controls.Add(PicSt2_Sfs2_8)
        Controls.Add(PicSt2_Sfs2_7)
        Controls.Add(PicSt2_Sfs1_5_Val02)
        Controls.Add(PicSt2_Sfs1_4_Val00)
        Controls.Add(PicSt2_Sfs1_5_Val01)
        Controls.Add(PicSt2_Sfs1_5_Val00)
        Controls.Add(PicSt2_Sfs1_3_Val00)
        Controls.Add(PicSt2_Sfs1_2_Val00)
        Controls.Add(PicSt2_Sfs1_0_Val00)
        Controls.Add(PicSt2_Sfs1_1_Bkf00)
        Controls.Add(PicSt2_Sfs1_0_Bkf00)
        Controls.Add(PicSt2_Sfs1_6)
        Controls.Add(PicSt2_Sfs1_5)
        Controls.Add(PicSt2_Hou0_6_Val03)
        Controls.Add(PicSt2_Hou0_6_Val02)
        Controls.Add(PicSt2_Hou0_6_Val01)
        Controls.Add(PicSt2_Hou0_6_Val00)
        Controls.Add(PicSt2_Hou0_3_Val00)
        Controls.Add(PicSt2_Hou0_6_Bkf00)
        Controls.Add(PicSt2_Hou0_2_Val00)
        Controls.Add(PicSt2_Hou0_6)
        Controls.Add(PicSt2_Hou0_5)
        Controls.Add(PicSt2_Hou0_4)
        Controls.Add(PicSt2_Hou0_3)
        Controls.Add(PicSt2_Hou0_2)
        Controls.Add(PicSzak2_0_Val03)
        Controls.Add(PicSzak2_0_Val02)
        Controls.Add(PicSzak2_0_Val01)
        Controls.Add(PicSzak2_0_Val00)
        Controls.Add(PicSzak2_0_BKf00)
        Controls.Add(PicSzak2_0)
        Controls.Add(PicSt2_Sfs0_1_Val01)
        Controls.Add(PicSt2_Sfs0_4_Val00)
        Controls.Add(PicSt2_Sfs0_0_Val00)
        Controls.Add(PicSt2_Sfs0_1_Val00)
        Controls.Add(PicSt2_Sfs0_3_Val00)
        Controls.Add(PicSt2_Sfs0_2_Val00)
        Controls.Add(PicSt2_Sfs0_1_Bkf01)
        Controls.Add(PicSt2_Sfs0_1_Bkf00)
        Controls.Add(PicSt2_Sfs0_0_Bkf00)
        Controls.Add(PicSt2_Sfs0_4)
        Controls.Add(PicSt2_Sfs0_3)
        Controls.Add(PicSt2_Sfs0_2)
        Controls.Add(PicSt2_Sfs0_1)
        Controls.Add(PicJikiSuu123)
        Controls.Add(PicBack3_0_0_Bou00)
        Controls.Add(PicBack1_0_0_Bou02)
        Controls.Add(PicBack1_0_0_Bou01)
        Controls.Add(PicBack1_0_0)
        Controls.Add(PicText_StageNo_1_1)
        Controls.Add(PicText_GameClear_1_1)
        Controls.Add(PicText_Warning_1_1)
        Controls.Add(PicText_GoodLuck_1_1)
        Controls.Add(PicText_GameStart_1_1)
        Controls.Add(PicSt1_Fbs0_7_Val00)
        Controls.Add(PicSt1_Fbs0_9_Hou01_Val00)
        Controls.Add(PicSt1_Fbs0_9_Hou00_Val00)
        Controls.Add(PicSt1_Fbs0_9_Bkf00)
        Controls.Add(PicSt1_Fbs0_10_Bkf00)
        Controls.Add(PicSt1_Fbs0_9_Hou01)
        Controls.Add(PicSt1_Fbs0_9_Hou00)
        Controls.Add(PicSt1_Fbs0_10)
        Controls.Add(PicSt1_Fbs0_9)
        Controls.Add(PicSt1_Fbs0_8)
        Controls.Add(PicSt1_Fbs0_7)
        Controls.Add(PicSt1_Fbs0_5_Val00)
        Controls.Add(PicSt1_Fbs0_2_Val00)
        Controls.Add(PicSt1_Fbs0_3_Val01)
        Controls.Add(PicSt1_Fbs0_3_Val00)
        Controls.Add(PicSt1_Fbs0_1_Val00)
        Controls.Add(PicSt1_Fbs0_0_Hou00_Val00)
        Controls.Add(PicSt1_Fbs0_0_Bkf00)
        Controls.Add(PicSt1_Fbs0_0_Hou00)
        Controls.Add(PicSt1_Fbs0_6)
        Controls.Add(PicSt1_Fbs0_5)
        Controls.Add(PicSt1_Fbs0_4)
        Controls.Add(PicSt1_Fbs0_3)
        Controls.Add(PicSt1_Fbs0_2)
        Controls.Add(PicSt1_Fbs0_1)
        Controls.Add(PicSt1_Fbs0_0)
        Controls.Add(PicJikiSelect03)
        Controls.Add(PicJikiSelect02)
        Controls.Add(PicJikiSelect01)
        Controls.Add(PicSt1_Tfs5_1_Val02)
        Controls.Add(PicSt1_Tfs5_3_Val00)
        Controls.Add(PicSt1_Tfs5_5_Val00)
        Controls.Add(PicSt1_Tfs5_0_Val02)
        Controls.Add(PicSt1_Tfs5_0_Val01)
        Controls.Add(PicSt1_Tfs5_1_Val01)
        Controls.Add(PicSt1_Tfs5_1_Val00)
        Controls.Add(PicSt1_Tfs5_2_Val00)
        Controls.Add(PicSt1_Tfs5_8_Val00)
        Controls.Add(PicSt1_Tfs5_0_Val00)
        Controls.Add(PicSt1_Tfs5_8_Bkf00)
        Controls.Add(PicSt1_Tfs5_0)
        Controls.Add(PicSt1_Tfs5_6)
        Controls.Add(PicSt1_Tfs5_5)
        Controls.Add(PicSt1_Tfs5_4)
        Controls.Add(PicSt1_Tfs5_3)
        Controls.Add(PicSt1_Tfs5_2)
        Controls.Add(PicSt1_Tfs5_1)
        Controls.Add(PicSt1_Tfs5_7)
        Controls.Add(PicSt1_Tfs4_2_Val01)
        Controls.Add(PicSt1_Tfs4_2_Val00)
        Controls.Add(PicSt1_Tfs4_1_Bkf01)
        Controls.Add(PicSt1_Tfs4_1_Bkf00)
        Controls.Add(PicSt1_Tfs4_1_Bkf02)
        Controls.Add(PicSt1_Tfs4_0)
        Controls.Add(PicSt1_Tfs0_2_Val02)
        Controls.Add(PicSt1_Tfs0_2_Val01)
        Controls.Add(PicSt1_Tfs0_2_Val00)
        Controls.Add(PicBack0_0_0_Obj0_0_0)
        Controls.Add(PicSt1_Tfs1_6_Val01)
        Controls.Add(PicSt1_Tfs1_0_Val00)
        Controls.Add(PicSt1_Tfs1_6_Val00)
        Controls.Add(PicSt1_Tfs1_5_Val00)
        Controls.Add(PicSt1_Tfs1_7_Val00)
        Controls.Add(PicSt1_Tfs1_1_Val00)
        Controls.Add(PicSt1_Tfs1_1_Bkf02)
        Controls.Add(PicSt1_Tfs1_1_Bkf01)
        Controls.Add(PicSt1_Tfs1_1_Bkf00)
        Controls.Add(PicSt1_Tfs1_7)
        Controls.Add(PicSt1_Tfs1_6)
        Controls.Add(PicSt1_Tfs1_5)
        Controls.Add(PicSt1_Tfs1_4)
        Controls.Add(PicSt1_Tfs1_3)
        Controls.Add(PicSzak1_0_Val02)
        Controls.Add(PicSt1_Tfs0_1_Val00)
        Controls.Add(PicSzak1_0_Val01)
        Controls.Add(PicSt1_Tfs0_2_Bkf00)
        Controls.Add(PicSt1_Tfs0_0_Bkf00)
        Controls.Add(PicSt1_Tfs0_2)
        Controls.Add(PicSt1_Tfs0_1)
        Controls.Add(PicHahenen_0_7)
        Controls.Add(PicMyshot1ygy)
        Controls.Add(PicZbak5bb)
        Controls.Add(PicZbak5b_y)
        Controls.Add(PicZbak5b)
        Controls.Add(PicSzak1_0_Val00)
        Controls.Add(PicSzak1_0_Bkf00)
        Controls.Add(PicSzak1_0)
        Controls.Add(PicTitle00_Kabegami00)
        Controls.Add(PicJ3_Op0_Shot00_Stf00)
        Controls.Add(PicJ3_Shot00_Stf00)
        Controls.Add(PicJ3_Shot01)
        Controls.Add(PicJ3_Shot00)
        Controls.Add(PicJ2_Op0_Shot00_Stf01)
        Controls.Add(PicJ2_Op0_Shot00_Stf00)
        Controls.Add(PicJ2_Shot00_Stf00)
        Controls.Add(PicJ2_Shot01)
        Controls.Add(PicJ1_Shot00_Stf00)
        Controls.Add(PicJ1_Shot01)
        Controls.Add(PicJ1_Shot00)
        Controls.Add(PicJiki3_Op0_Bkf00)
        Controls.Add(PicJiki3_Bkf00)
        Controls.Add(PicJiki2_Op0_Bkf00)
        Controls.Add(PicJiki2_Bkf00)
        Controls.Add(PicJiki1_Bkf00)
        Controls.Add(PicJiki3_Op0)
        Controls.Add(PicJiki2_Op0)
        Controls.Add(PicBack0_0_0_Wu0_0_0)
        Controls.Add(PicBack0_0_0_Wd0_0_0)
        Controls.Add(PicJiki3)
        Controls.Add(PicJiki2)
        Controls.Add(PicJiki1)
        Controls.Add(PicBack0_0_0)
        Controls.Add(PicTitle01)
        Controls.Add(PicTitle00)
        DoubleBuffered = True
        KeyPreview = True
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "LASER VULCAN SF RETRO SHOOTING GAME VB2022 FENNEFEN GAME WORLD"
        CType(PicTitle00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicTitle01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicBack0_0_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki2, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki3, ComponentModel.ISupportInitialize).EndInit()
        CType(PicBack0_0_0_Wd0_0_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicBack0_0_0_Wu0_0_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki2_Op0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki3_Op0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki1_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki2_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki2_Op0_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki3_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJiki3_Op0_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ1_Shot00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ1_Shot01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ1_Shot00_Stf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ2_Shot01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ2_Shot00_Stf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ2_Op0_Shot00_Stf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ2_Op0_Shot00_Stf01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ3_Shot00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ3_Shot01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ3_Shot00_Stf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJ3_Op0_Shot00_Stf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicTitle00_Kabegami00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSzak1_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSzak1_0_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSzak1_0_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicZbak5b, ComponentModel.ISupportInitialize).EndInit()
        CType(PicZbak5b_y, ComponentModel.ISupportInitialize).EndInit()
        CType(PicZbak5bb, ComponentModel.ISupportInitialize).EndInit()
        CType(PicMyshot1ygy, ComponentModel.ISupportInitialize).EndInit()
        CType(PicHahenen_0_7, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_2, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_0_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_2_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSzak1_0_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_1_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSzak1_0_Val02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_3, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_4, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_5, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_6, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_7, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_1_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_1_Bkf01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_1_Bkf02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_1_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_7_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_5_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_6_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_0_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs1_6_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicBack0_0_0_Obj0_0_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_2_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_2_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs0_2_Val02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_1_Bkf02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_1_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_1_Bkf01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_2_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs4_2_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_7, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_2, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_3, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_4, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_5, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_6, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_8_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_0_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_8_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_2_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_1_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_1_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_0_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_0_Val02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_5_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_3_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Tfs5_1_Val02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJikiSelect01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJikiSelect02, ComponentModel.ISupportInitialize).EndInit()
        CType(PicJikiSelect03, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_0, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_2, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_3, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_4, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_5, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_6, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_0_Hou00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_0_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_0_Hou00_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_1_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_3_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_3_Val01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_2_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_5_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_7, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_8, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_10, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9_Hou00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9_Hou01, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_10_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9_Bkf00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9_Hou00_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_9_Hou01_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicSt1_Fbs0_7_Val00, ComponentModel.ISupportInitialize).EndInit()
        CType(PicText_GameStart_1_1, ComponentModel.ISupportInitialize).EndInit()
        CType(PicText_GoodLuck_1_1, ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
