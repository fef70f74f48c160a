Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        CType(Me.PicSt2_Mbs0_0_Bkf02o, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_0_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_0_Val00o, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_0_Val01o, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Mbs0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_5_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Bkf02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_8_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_5_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_10_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_5_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_6_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Fbs2_12_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBack0_0_0_Obj0_0_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_7_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt2_Hou0_2_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSzak3_0_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs0_1_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_1_Hou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_1_Hou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_1_Hou01_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_1_Hou00_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs2_1_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_9_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_4_BKf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_1_Hou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_1_Hou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_1_Hou01_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_1_Hou00_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Sfs3_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1_Hou00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1_Hou01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15_Bkf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1_Hou01_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_1_Hou00_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_12_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_12_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_11_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_3_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_8_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_14_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_15_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_16_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt3_Fbs0_14_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGameOver_J03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_4_Bkf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_0_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_4_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_2_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_6_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_9_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_15_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_13_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_6_Val01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_6_Val02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_17_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_19_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_5_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_6_Val03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSt4_Fbs0_12_Val00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PicText_NextStage_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicLayerCg14_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_AllClear_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_GoodShooter_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_ThankYou_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_LaserVulcan_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_FinalEnemy_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_EndEnemyRoll_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_SRSG_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_StageEnd_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGOA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicText_CGCA_1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Op0_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Op0_Shot1_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Op0_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Op0_Shot2_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot3_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot3_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Op0_Shot3_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot3_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot3_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Op0_Shot3_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot4_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ1_Shot4_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Shot4_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ2_Op0_Shot4_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot4_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot4_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Shot4_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicJ3_Op0_Shot4_0_Stf00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 40
        '
        'PicTitle00
        '
        Me.PicTitle00.Location = New System.Drawing.Point(0, 31)
        Me.PicTitle00.Name = "PicTitle00"
        Me.PicTitle00.Size = New System.Drawing.Size(17, 15)
        Me.PicTitle00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00.TabIndex = 0
        Me.PicTitle00.TabStop = False
        Me.PicTitle00.Visible = False
        '
        'PicTitle01
        '
        Me.PicTitle01.Location = New System.Drawing.Point(23, 31)
        Me.PicTitle01.Name = "PicTitle01"
        Me.PicTitle01.Size = New System.Drawing.Size(18, 15)
        Me.PicTitle01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle01.TabIndex = 1
        Me.PicTitle01.TabStop = False
        Me.PicTitle01.Visible = False
        '
        'PicBack0_0_0
        '
        Me.PicBack0_0_0.Location = New System.Drawing.Point(47, 31)
        Me.PicBack0_0_0.Name = "PicBack0_0_0"
        Me.PicBack0_0_0.Size = New System.Drawing.Size(18, 15)
        Me.PicBack0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0.TabIndex = 2
        Me.PicBack0_0_0.TabStop = False
        Me.PicBack0_0_0.Visible = False
        '
        'PicJiki1
        '
        Me.PicJiki1.Location = New System.Drawing.Point(71, 31)
        Me.PicJiki1.Name = "PicJiki1"
        Me.PicJiki1.Size = New System.Drawing.Size(18, 15)
        Me.PicJiki1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1.TabIndex = 3
        Me.PicJiki1.TabStop = False
        Me.PicJiki1.Visible = False
        '
        'PicJiki2
        '
        Me.PicJiki2.Location = New System.Drawing.Point(95, 31)
        Me.PicJiki2.Name = "PicJiki2"
        Me.PicJiki2.Size = New System.Drawing.Size(17, 15)
        Me.PicJiki2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2.TabIndex = 4
        Me.PicJiki2.TabStop = False
        Me.PicJiki2.Visible = False
        '
        'PicJiki3
        '
        Me.PicJiki3.Location = New System.Drawing.Point(118, 31)
        Me.PicJiki3.Name = "PicJiki3"
        Me.PicJiki3.Size = New System.Drawing.Size(18, 15)
        Me.PicJiki3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3.TabIndex = 5
        Me.PicJiki3.TabStop = False
        Me.PicJiki3.Visible = False
        '
        'PicBack0_0_0_Wd0_0_0
        '
        Me.PicBack0_0_0_Wd0_0_0.Location = New System.Drawing.Point(142, 31)
        Me.PicBack0_0_0_Wd0_0_0.Name = "PicBack0_0_0_Wd0_0_0"
        Me.PicBack0_0_0_Wd0_0_0.Size = New System.Drawing.Size(17, 15)
        Me.PicBack0_0_0_Wd0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Wd0_0_0.TabIndex = 6
        Me.PicBack0_0_0_Wd0_0_0.TabStop = False
        Me.PicBack0_0_0_Wd0_0_0.Visible = False
        '
        'PicBack0_0_0_Wu0_0_0
        '
        Me.PicBack0_0_0_Wu0_0_0.Location = New System.Drawing.Point(165, 31)
        Me.PicBack0_0_0_Wu0_0_0.Name = "PicBack0_0_0_Wu0_0_0"
        Me.PicBack0_0_0_Wu0_0_0.Size = New System.Drawing.Size(17, 15)
        Me.PicBack0_0_0_Wu0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Wu0_0_0.TabIndex = 7
        Me.PicBack0_0_0_Wu0_0_0.TabStop = False
        Me.PicBack0_0_0_Wu0_0_0.Visible = False
        '
        'PicJiki2_Op0
        '
        Me.PicJiki2_Op0.Location = New System.Drawing.Point(188, 31)
        Me.PicJiki2_Op0.Name = "PicJiki2_Op0"
        Me.PicJiki2_Op0.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki2_Op0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Op0.TabIndex = 8
        Me.PicJiki2_Op0.TabStop = False
        Me.PicJiki2_Op0.Visible = False
        '
        'PicJiki3_Op0
        '
        Me.PicJiki3_Op0.Location = New System.Drawing.Point(210, 31)
        Me.PicJiki3_Op0.Name = "PicJiki3_Op0"
        Me.PicJiki3_Op0.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki3_Op0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Op0.TabIndex = 9
        Me.PicJiki3_Op0.TabStop = False
        Me.PicJiki3_Op0.Visible = False
        '
        'PicJiki1_Bkf00
        '
        Me.PicJiki1_Bkf00.Location = New System.Drawing.Point(232, 31)
        Me.PicJiki1_Bkf00.Name = "PicJiki1_Bkf00"
        Me.PicJiki1_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki1_Bkf00.TabIndex = 10
        Me.PicJiki1_Bkf00.TabStop = False
        Me.PicJiki1_Bkf00.Visible = False
        '
        'PicJiki2_Bkf00
        '
        Me.PicJiki2_Bkf00.Location = New System.Drawing.Point(254, 31)
        Me.PicJiki2_Bkf00.Name = "PicJiki2_Bkf00"
        Me.PicJiki2_Bkf00.Size = New System.Drawing.Size(15, 15)
        Me.PicJiki2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Bkf00.TabIndex = 11
        Me.PicJiki2_Bkf00.TabStop = False
        Me.PicJiki2_Bkf00.Visible = False
        '
        'PicJiki2_Op0_Bkf00
        '
        Me.PicJiki2_Op0_Bkf00.Location = New System.Drawing.Point(275, 31)
        Me.PicJiki2_Op0_Bkf00.Name = "PicJiki2_Op0_Bkf00"
        Me.PicJiki2_Op0_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki2_Op0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki2_Op0_Bkf00.TabIndex = 12
        Me.PicJiki2_Op0_Bkf00.TabStop = False
        Me.PicJiki2_Op0_Bkf00.Visible = False
        '
        'PicJiki3_Bkf00
        '
        Me.PicJiki3_Bkf00.Location = New System.Drawing.Point(297, 31)
        Me.PicJiki3_Bkf00.Name = "PicJiki3_Bkf00"
        Me.PicJiki3_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicJiki3_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Bkf00.TabIndex = 13
        Me.PicJiki3_Bkf00.TabStop = False
        Me.PicJiki3_Bkf00.Visible = False
        '
        'PicJiki3_Op0_Bkf00
        '
        Me.PicJiki3_Op0_Bkf00.Location = New System.Drawing.Point(319, 31)
        Me.PicJiki3_Op0_Bkf00.Name = "PicJiki3_Op0_Bkf00"
        Me.PicJiki3_Op0_Bkf00.Size = New System.Drawing.Size(14, 15)
        Me.PicJiki3_Op0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJiki3_Op0_Bkf00.TabIndex = 14
        Me.PicJiki3_Op0_Bkf00.TabStop = False
        Me.PicJiki3_Op0_Bkf00.Visible = False
        '
        'PicJ1_Shot00
        '
        Me.PicJ1_Shot00.Location = New System.Drawing.Point(339, 31)
        Me.PicJ1_Shot00.Name = "PicJ1_Shot00"
        Me.PicJ1_Shot00.Size = New System.Drawing.Size(18, 15)
        Me.PicJ1_Shot00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot00.TabIndex = 15
        Me.PicJ1_Shot00.TabStop = False
        Me.PicJ1_Shot00.Visible = False
        '
        'PicJ1_Shot01
        '
        Me.PicJ1_Shot01.Location = New System.Drawing.Point(363, 31)
        Me.PicJ1_Shot01.Name = "PicJ1_Shot01"
        Me.PicJ1_Shot01.Size = New System.Drawing.Size(17, 15)
        Me.PicJ1_Shot01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot01.TabIndex = 16
        Me.PicJ1_Shot01.TabStop = False
        Me.PicJ1_Shot01.Visible = False
        '
        'PicJ1_Shot00_Stf00
        '
        Me.PicJ1_Shot00_Stf00.Location = New System.Drawing.Point(386, 31)
        Me.PicJ1_Shot00_Stf00.Name = "PicJ1_Shot00_Stf00"
        Me.PicJ1_Shot00_Stf00.Size = New System.Drawing.Size(18, 15)
        Me.PicJ1_Shot00_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ1_Shot00_Stf00.TabIndex = 17
        Me.PicJ1_Shot00_Stf00.TabStop = False
        Me.PicJ1_Shot00_Stf00.Visible = False
        '
        'PicJ2_Shot01
        '
        Me.PicJ2_Shot01.Location = New System.Drawing.Point(410, 31)
        Me.PicJ2_Shot01.Name = "PicJ2_Shot01"
        Me.PicJ2_Shot01.Size = New System.Drawing.Size(16, 15)
        Me.PicJ2_Shot01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot01.TabIndex = 18
        Me.PicJ2_Shot01.TabStop = False
        Me.PicJ2_Shot01.Visible = False
        '
        'PicJ2_Shot00_Stf00
        '
        Me.PicJ2_Shot00_Stf00.Location = New System.Drawing.Point(432, 31)
        Me.PicJ2_Shot00_Stf00.Name = "PicJ2_Shot00_Stf00"
        Me.PicJ2_Shot00_Stf00.Size = New System.Drawing.Size(18, 15)
        Me.PicJ2_Shot00_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Shot00_Stf00.TabIndex = 19
        Me.PicJ2_Shot00_Stf00.TabStop = False
        Me.PicJ2_Shot00_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot00_Stf00
        '
        Me.PicJ2_Op0_Shot00_Stf00.Location = New System.Drawing.Point(456, 31)
        Me.PicJ2_Op0_Shot00_Stf00.Name = "PicJ2_Op0_Shot00_Stf00"
        Me.PicJ2_Op0_Shot00_Stf00.Size = New System.Drawing.Size(16, 15)
        Me.PicJ2_Op0_Shot00_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Op0_Shot00_Stf00.TabIndex = 20
        Me.PicJ2_Op0_Shot00_Stf00.TabStop = False
        Me.PicJ2_Op0_Shot00_Stf00.Visible = False
        '
        'PicJ2_Op0_Shot00_Stf01
        '
        Me.PicJ2_Op0_Shot00_Stf01.Location = New System.Drawing.Point(478, 31)
        Me.PicJ2_Op0_Shot00_Stf01.Name = "PicJ2_Op0_Shot00_Stf01"
        Me.PicJ2_Op0_Shot00_Stf01.Size = New System.Drawing.Size(16, 15)
        Me.PicJ2_Op0_Shot00_Stf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ2_Op0_Shot00_Stf01.TabIndex = 21
        Me.PicJ2_Op0_Shot00_Stf01.TabStop = False
        Me.PicJ2_Op0_Shot00_Stf01.Visible = False
        '
        'PicJ3_Shot00
        '
        Me.PicJ3_Shot00.Location = New System.Drawing.Point(500, 31)
        Me.PicJ3_Shot00.Name = "PicJ3_Shot00"
        Me.PicJ3_Shot00.Size = New System.Drawing.Size(15, 15)
        Me.PicJ3_Shot00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot00.TabIndex = 22
        Me.PicJ3_Shot00.TabStop = False
        Me.PicJ3_Shot00.Visible = False
        '
        'PicJ3_Shot01
        '
        Me.PicJ3_Shot01.Location = New System.Drawing.Point(521, 31)
        Me.PicJ3_Shot01.Name = "PicJ3_Shot01"
        Me.PicJ3_Shot01.Size = New System.Drawing.Size(17, 15)
        Me.PicJ3_Shot01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot01.TabIndex = 23
        Me.PicJ3_Shot01.TabStop = False
        Me.PicJ3_Shot01.Visible = False
        '
        'PicJ3_Shot00_Stf00
        '
        Me.PicJ3_Shot00_Stf00.Location = New System.Drawing.Point(544, 31)
        Me.PicJ3_Shot00_Stf00.Name = "PicJ3_Shot00_Stf00"
        Me.PicJ3_Shot00_Stf00.Size = New System.Drawing.Size(16, 15)
        Me.PicJ3_Shot00_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Shot00_Stf00.TabIndex = 24
        Me.PicJ3_Shot00_Stf00.TabStop = False
        Me.PicJ3_Shot00_Stf00.Visible = False
        '
        'PicJ3_Op0_Shot00_Stf00
        '
        Me.PicJ3_Op0_Shot00_Stf00.Location = New System.Drawing.Point(566, 31)
        Me.PicJ3_Op0_Shot00_Stf00.Name = "PicJ3_Op0_Shot00_Stf00"
        Me.PicJ3_Op0_Shot00_Stf00.Size = New System.Drawing.Size(18, 15)
        Me.PicJ3_Op0_Shot00_Stf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicJ3_Op0_Shot00_Stf00.TabIndex = 25
        Me.PicJ3_Op0_Shot00_Stf00.TabStop = False
        Me.PicJ3_Op0_Shot00_Stf00.Visible = False
        '
        'PicTitle00_Kabegami00
        '
        Me.PicTitle00_Kabegami00.Location = New System.Drawing.Point(590, 31)
        Me.PicTitle00_Kabegami00.Name = "PicTitle00_Kabegami00"
        Me.PicTitle00_Kabegami00.Size = New System.Drawing.Size(16, 15)
        Me.PicTitle00_Kabegami00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTitle00_Kabegami00.TabIndex = 26
        Me.PicTitle00_Kabegami00.TabStop = False
        Me.PicTitle00_Kabegami00.Visible = False
        '
        'PicSzak1_0
        '
        Me.PicSzak1_0.Location = New System.Drawing.Point(612, 31)
        Me.PicSzak1_0.Name = "PicSzak1_0"
        Me.PicSzak1_0.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0.TabIndex = 27
        Me.PicSzak1_0.TabStop = False
        Me.PicSzak1_0.Visible = False
        '
        'PicSzak1_0_Bkf00
        '
        Me.PicSzak1_0_Bkf00.Location = New System.Drawing.Point(635, 31)
        Me.PicSzak1_0_Bkf00.Name = "PicSzak1_0_Bkf00"
        Me.PicSzak1_0_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak1_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Bkf00.TabIndex = 28
        Me.PicSzak1_0_Bkf00.TabStop = False
        Me.PicSzak1_0_Bkf00.Visible = False
        '
        'PicSzak1_0_Val00
        '
        Me.PicSzak1_0_Val00.Location = New System.Drawing.Point(658, 31)
        Me.PicSzak1_0_Val00.Name = "PicSzak1_0_Val00"
        Me.PicSzak1_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Val00.TabIndex = 29
        Me.PicSzak1_0_Val00.TabStop = False
        Me.PicSzak1_0_Val00.Visible = False
        '
        'PicZbak5b
        '
        Me.PicZbak5b.Location = New System.Drawing.Point(680, 31)
        Me.PicZbak5b.Name = "PicZbak5b"
        Me.PicZbak5b.Size = New System.Drawing.Size(16, 15)
        Me.PicZbak5b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b.TabIndex = 30
        Me.PicZbak5b.TabStop = False
        Me.PicZbak5b.Visible = False
        '
        'PicZbak5b_y
        '
        Me.PicZbak5b_y.Location = New System.Drawing.Point(702, 31)
        Me.PicZbak5b_y.Name = "PicZbak5b_y"
        Me.PicZbak5b_y.Size = New System.Drawing.Size(15, 15)
        Me.PicZbak5b_y.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5b_y.TabIndex = 31
        Me.PicZbak5b_y.TabStop = False
        Me.PicZbak5b_y.Visible = False
        '
        'PicZbak5bb
        '
        Me.PicZbak5bb.Location = New System.Drawing.Point(723, 31)
        Me.PicZbak5bb.Name = "PicZbak5bb"
        Me.PicZbak5bb.Size = New System.Drawing.Size(18, 15)
        Me.PicZbak5bb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicZbak5bb.TabIndex = 32
        Me.PicZbak5bb.TabStop = False
        Me.PicZbak5bb.Visible = False
        '
        'PicMyshot1ygy
        '
        Me.PicMyshot1ygy.Location = New System.Drawing.Point(747, 31)
        Me.PicMyshot1ygy.Name = "PicMyshot1ygy"
        Me.PicMyshot1ygy.Size = New System.Drawing.Size(17, 15)
        Me.PicMyshot1ygy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicMyshot1ygy.TabIndex = 33
        Me.PicMyshot1ygy.TabStop = False
        Me.PicMyshot1ygy.Visible = False
        '
        'PicHahenen_0_7
        '
        Me.PicHahenen_0_7.Location = New System.Drawing.Point(770, 31)
        Me.PicHahenen_0_7.Name = "PicHahenen_0_7"
        Me.PicHahenen_0_7.Size = New System.Drawing.Size(17, 15)
        Me.PicHahenen_0_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHahenen_0_7.TabIndex = 34
        Me.PicHahenen_0_7.TabStop = False
        Me.PicHahenen_0_7.Visible = False
        '
        'PicSt1_Tfs0_1
        '
        Me.PicSt1_Tfs0_1.Location = New System.Drawing.Point(793, 31)
        Me.PicSt1_Tfs0_1.Name = "PicSt1_Tfs0_1"
        Me.PicSt1_Tfs0_1.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_1.TabIndex = 35
        Me.PicSt1_Tfs0_1.TabStop = False
        Me.PicSt1_Tfs0_1.Visible = False
        '
        'PicSt1_Tfs0_2
        '
        Me.PicSt1_Tfs0_2.Location = New System.Drawing.Point(816, 31)
        Me.PicSt1_Tfs0_2.Name = "PicSt1_Tfs0_2"
        Me.PicSt1_Tfs0_2.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_2.TabIndex = 36
        Me.PicSt1_Tfs0_2.TabStop = False
        Me.PicSt1_Tfs0_2.Visible = False
        '
        'PicSt1_Tfs0_0_Bkf00
        '
        Me.PicSt1_Tfs0_0_Bkf00.Location = New System.Drawing.Point(839, 31)
        Me.PicSt1_Tfs0_0_Bkf00.Name = "PicSt1_Tfs0_0_Bkf00"
        Me.PicSt1_Tfs0_0_Bkf00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs0_0_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_0_Bkf00.TabIndex = 37
        Me.PicSt1_Tfs0_0_Bkf00.TabStop = False
        Me.PicSt1_Tfs0_0_Bkf00.Visible = False
        '
        'PicSt1_Tfs0_2_Bkf00
        '
        Me.PicSt1_Tfs0_2_Bkf00.Location = New System.Drawing.Point(861, 31)
        Me.PicSt1_Tfs0_2_Bkf00.Name = "PicSt1_Tfs0_2_Bkf00"
        Me.PicSt1_Tfs0_2_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_2_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_2_Bkf00.TabIndex = 38
        Me.PicSt1_Tfs0_2_Bkf00.TabStop = False
        Me.PicSt1_Tfs0_2_Bkf00.Visible = False
        '
        'PicSzak1_0_Val01
        '
        Me.PicSzak1_0_Val01.Location = New System.Drawing.Point(884, 31)
        Me.PicSzak1_0_Val01.Name = "PicSzak1_0_Val01"
        Me.PicSzak1_0_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSzak1_0_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Val01.TabIndex = 39
        Me.PicSzak1_0_Val01.TabStop = False
        Me.PicSzak1_0_Val01.Visible = False
        '
        'PicSt1_Tfs0_1_Val00
        '
        Me.PicSt1_Tfs0_1_Val00.Location = New System.Drawing.Point(907, 31)
        Me.PicSt1_Tfs0_1_Val00.Name = "PicSt1_Tfs0_1_Val00"
        Me.PicSt1_Tfs0_1_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_1_Val00.TabIndex = 40
        Me.PicSt1_Tfs0_1_Val00.TabStop = False
        Me.PicSt1_Tfs0_1_Val00.Visible = False
        '
        'PicSzak1_0_Val02
        '
        Me.PicSzak1_0_Val02.Location = New System.Drawing.Point(930, 31)
        Me.PicSzak1_0_Val02.Name = "PicSzak1_0_Val02"
        Me.PicSzak1_0_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSzak1_0_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSzak1_0_Val02.TabIndex = 41
        Me.PicSzak1_0_Val02.TabStop = False
        Me.PicSzak1_0_Val02.Visible = False
        '
        'PicSt1_Tfs1_3
        '
        Me.PicSt1_Tfs1_3.Location = New System.Drawing.Point(952, 31)
        Me.PicSt1_Tfs1_3.Name = "PicSt1_Tfs1_3"
        Me.PicSt1_Tfs1_3.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Tfs1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_3.TabIndex = 42
        Me.PicSt1_Tfs1_3.TabStop = False
        Me.PicSt1_Tfs1_3.Visible = False
        '
        'PicSt1_Tfs1_4
        '
        Me.PicSt1_Tfs1_4.Location = New System.Drawing.Point(973, 31)
        Me.PicSt1_Tfs1_4.Name = "PicSt1_Tfs1_4"
        Me.PicSt1_Tfs1_4.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_4.TabIndex = 43
        Me.PicSt1_Tfs1_4.TabStop = False
        Me.PicSt1_Tfs1_4.Visible = False
        '
        'PicSt1_Tfs1_5
        '
        Me.PicSt1_Tfs1_5.Location = New System.Drawing.Point(995, 31)
        Me.PicSt1_Tfs1_5.Name = "PicSt1_Tfs1_5"
        Me.PicSt1_Tfs1_5.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_5.TabIndex = 44
        Me.PicSt1_Tfs1_5.TabStop = False
        Me.PicSt1_Tfs1_5.Visible = False
        '
        'PicSt1_Tfs1_6
        '
        Me.PicSt1_Tfs1_6.Location = New System.Drawing.Point(1019, 31)
        Me.PicSt1_Tfs1_6.Name = "PicSt1_Tfs1_6"
        Me.PicSt1_Tfs1_6.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs1_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_6.TabIndex = 45
        Me.PicSt1_Tfs1_6.TabStop = False
        Me.PicSt1_Tfs1_6.Visible = False
        '
        'PicSt1_Tfs1_7
        '
        Me.PicSt1_Tfs1_7.Location = New System.Drawing.Point(1042, 31)
        Me.PicSt1_Tfs1_7.Name = "PicSt1_Tfs1_7"
        Me.PicSt1_Tfs1_7.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs1_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_7.TabIndex = 46
        Me.PicSt1_Tfs1_7.TabStop = False
        Me.PicSt1_Tfs1_7.Visible = False
        '
        'PicSt1_Tfs1_1_Bkf00
        '
        Me.PicSt1_Tfs1_1_Bkf00.Location = New System.Drawing.Point(1066, 31)
        Me.PicSt1_Tfs1_1_Bkf00.Name = "PicSt1_Tfs1_1_Bkf00"
        Me.PicSt1_Tfs1_1_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs1_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_1_Bkf00.TabIndex = 47
        Me.PicSt1_Tfs1_1_Bkf00.TabStop = False
        Me.PicSt1_Tfs1_1_Bkf00.Visible = False
        '
        'PicSt1_Tfs1_1_Bkf01
        '
        Me.PicSt1_Tfs1_1_Bkf01.Location = New System.Drawing.Point(1089, 31)
        Me.PicSt1_Tfs1_1_Bkf01.Name = "PicSt1_Tfs1_1_Bkf01"
        Me.PicSt1_Tfs1_1_Bkf01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs1_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_1_Bkf01.TabIndex = 48
        Me.PicSt1_Tfs1_1_Bkf01.TabStop = False
        Me.PicSt1_Tfs1_1_Bkf01.Visible = False
        '
        'PicSt1_Tfs1_1_Bkf02
        '
        Me.PicSt1_Tfs1_1_Bkf02.Location = New System.Drawing.Point(1112, 31)
        Me.PicSt1_Tfs1_1_Bkf02.Name = "PicSt1_Tfs1_1_Bkf02"
        Me.PicSt1_Tfs1_1_Bkf02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs1_1_Bkf02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_1_Bkf02.TabIndex = 49
        Me.PicSt1_Tfs1_1_Bkf02.TabStop = False
        Me.PicSt1_Tfs1_1_Bkf02.Visible = False
        '
        'PicSt1_Tfs1_1_Val00
        '
        Me.PicSt1_Tfs1_1_Val00.Location = New System.Drawing.Point(1134, 31)
        Me.PicSt1_Tfs1_1_Val00.Name = "PicSt1_Tfs1_1_Val00"
        Me.PicSt1_Tfs1_1_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs1_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_1_Val00.TabIndex = 50
        Me.PicSt1_Tfs1_1_Val00.TabStop = False
        Me.PicSt1_Tfs1_1_Val00.Visible = False
        '
        'PicSt1_Tfs1_7_Val00
        '
        Me.PicSt1_Tfs1_7_Val00.Location = New System.Drawing.Point(0, 52)
        Me.PicSt1_Tfs1_7_Val00.Name = "PicSt1_Tfs1_7_Val00"
        Me.PicSt1_Tfs1_7_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs1_7_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_7_Val00.TabIndex = 51
        Me.PicSt1_Tfs1_7_Val00.TabStop = False
        Me.PicSt1_Tfs1_7_Val00.Visible = False
        '
        'PicSt1_Tfs1_5_Val00
        '
        Me.PicSt1_Tfs1_5_Val00.Location = New System.Drawing.Point(23, 52)
        Me.PicSt1_Tfs1_5_Val00.Name = "PicSt1_Tfs1_5_Val00"
        Me.PicSt1_Tfs1_5_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs1_5_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_5_Val00.TabIndex = 52
        Me.PicSt1_Tfs1_5_Val00.TabStop = False
        Me.PicSt1_Tfs1_5_Val00.Visible = False
        '
        'PicSt1_Tfs1_6_Val00
        '
        Me.PicSt1_Tfs1_6_Val00.Location = New System.Drawing.Point(47, 52)
        Me.PicSt1_Tfs1_6_Val00.Name = "PicSt1_Tfs1_6_Val00"
        Me.PicSt1_Tfs1_6_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs1_6_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_6_Val00.TabIndex = 53
        Me.PicSt1_Tfs1_6_Val00.TabStop = False
        Me.PicSt1_Tfs1_6_Val00.Visible = False
        '
        'PicSt1_Tfs1_0_Val00
        '
        Me.PicSt1_Tfs1_0_Val00.Location = New System.Drawing.Point(71, 52)
        Me.PicSt1_Tfs1_0_Val00.Name = "PicSt1_Tfs1_0_Val00"
        Me.PicSt1_Tfs1_0_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs1_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_0_Val00.TabIndex = 54
        Me.PicSt1_Tfs1_0_Val00.TabStop = False
        Me.PicSt1_Tfs1_0_Val00.Visible = False
        '
        'PicSt1_Tfs1_6_Val01
        '
        Me.PicSt1_Tfs1_6_Val01.Location = New System.Drawing.Point(95, 52)
        Me.PicSt1_Tfs1_6_Val01.Name = "PicSt1_Tfs1_6_Val01"
        Me.PicSt1_Tfs1_6_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs1_6_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs1_6_Val01.TabIndex = 55
        Me.PicSt1_Tfs1_6_Val01.TabStop = False
        Me.PicSt1_Tfs1_6_Val01.Visible = False
        '
        'PicBack0_0_0_Obj0_0_0
        '
        Me.PicBack0_0_0_Obj0_0_0.Location = New System.Drawing.Point(118, 52)
        Me.PicBack0_0_0_Obj0_0_0.Name = "PicBack0_0_0_Obj0_0_0"
        Me.PicBack0_0_0_Obj0_0_0.Size = New System.Drawing.Size(18, 15)
        Me.PicBack0_0_0_Obj0_0_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBack0_0_0_Obj0_0_0.TabIndex = 56
        Me.PicBack0_0_0_Obj0_0_0.TabStop = False
        Me.PicBack0_0_0_Obj0_0_0.Visible = False
        '
        'PicSt1_Tfs0_2_Val00
        '
        Me.PicSt1_Tfs0_2_Val00.Location = New System.Drawing.Point(142, 52)
        Me.PicSt1_Tfs0_2_Val00.Name = "PicSt1_Tfs0_2_Val00"
        Me.PicSt1_Tfs0_2_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_2_Val00.TabIndex = 57
        Me.PicSt1_Tfs0_2_Val00.TabStop = False
        Me.PicSt1_Tfs0_2_Val00.Visible = False
        '
        'PicSt1_Tfs0_2_Val01
        '
        Me.PicSt1_Tfs0_2_Val01.Location = New System.Drawing.Point(165, 52)
        Me.PicSt1_Tfs0_2_Val01.Name = "PicSt1_Tfs0_2_Val01"
        Me.PicSt1_Tfs0_2_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs0_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_2_Val01.TabIndex = 58
        Me.PicSt1_Tfs0_2_Val01.TabStop = False
        Me.PicSt1_Tfs0_2_Val01.Visible = False
        '
        'PicSt1_Tfs0_2_Val02
        '
        Me.PicSt1_Tfs0_2_Val02.Location = New System.Drawing.Point(188, 52)
        Me.PicSt1_Tfs0_2_Val02.Name = "PicSt1_Tfs0_2_Val02"
        Me.PicSt1_Tfs0_2_Val02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs0_2_Val02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs0_2_Val02.TabIndex = 59
        Me.PicSt1_Tfs0_2_Val02.TabStop = False
        Me.PicSt1_Tfs0_2_Val02.Visible = False
        '
        'PicSt1_Tfs4_0
        '
        Me.PicSt1_Tfs4_0.Location = New System.Drawing.Point(210, 52)
        Me.PicSt1_Tfs4_0.Name = "PicSt1_Tfs4_0"
        Me.PicSt1_Tfs4_0.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs4_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_0.TabIndex = 60
        Me.PicSt1_Tfs4_0.TabStop = False
        Me.PicSt1_Tfs4_0.Visible = False
        '
        'PicSt1_Tfs4_1_Bkf02
        '
        Me.PicSt1_Tfs4_1_Bkf02.Location = New System.Drawing.Point(232, 52)
        Me.PicSt1_Tfs4_1_Bkf02.Name = "PicSt1_Tfs4_1_Bkf02"
        Me.PicSt1_Tfs4_1_Bkf02.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs4_1_Bkf02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_1_Bkf02.TabIndex = 61
        Me.PicSt1_Tfs4_1_Bkf02.TabStop = False
        Me.PicSt1_Tfs4_1_Bkf02.Visible = False
        '
        'PicSt1_Tfs4_1_Bkf00
        '
        Me.PicSt1_Tfs4_1_Bkf00.Location = New System.Drawing.Point(254, 52)
        Me.PicSt1_Tfs4_1_Bkf00.Name = "PicSt1_Tfs4_1_Bkf00"
        Me.PicSt1_Tfs4_1_Bkf00.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Tfs4_1_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_1_Bkf00.TabIndex = 62
        Me.PicSt1_Tfs4_1_Bkf00.TabStop = False
        Me.PicSt1_Tfs4_1_Bkf00.Visible = False
        '
        'PicSt1_Tfs4_1_Bkf01
        '
        Me.PicSt1_Tfs4_1_Bkf01.Location = New System.Drawing.Point(275, 52)
        Me.PicSt1_Tfs4_1_Bkf01.Name = "PicSt1_Tfs4_1_Bkf01"
        Me.PicSt1_Tfs4_1_Bkf01.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs4_1_Bkf01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_1_Bkf01.TabIndex = 63
        Me.PicSt1_Tfs4_1_Bkf01.TabStop = False
        Me.PicSt1_Tfs4_1_Bkf01.Visible = False
        '
        'PicSt1_Tfs4_2_Val00
        '
        Me.PicSt1_Tfs4_2_Val00.Location = New System.Drawing.Point(297, 52)
        Me.PicSt1_Tfs4_2_Val00.Name = "PicSt1_Tfs4_2_Val00"
        Me.PicSt1_Tfs4_2_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs4_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_2_Val00.TabIndex = 64
        Me.PicSt1_Tfs4_2_Val00.TabStop = False
        Me.PicSt1_Tfs4_2_Val00.Visible = False
        '
        'PicSt1_Tfs4_2_Val01
        '
        Me.PicSt1_Tfs4_2_Val01.Location = New System.Drawing.Point(319, 52)
        Me.PicSt1_Tfs4_2_Val01.Name = "PicSt1_Tfs4_2_Val01"
        Me.PicSt1_Tfs4_2_Val01.Size = New System.Drawing.Size(14, 15)
        Me.PicSt1_Tfs4_2_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs4_2_Val01.TabIndex = 65
        Me.PicSt1_Tfs4_2_Val01.TabStop = False
        Me.PicSt1_Tfs4_2_Val01.Visible = False
        '
        'PicSt1_Tfs5_7
        '
        Me.PicSt1_Tfs5_7.Location = New System.Drawing.Point(339, 52)
        Me.PicSt1_Tfs5_7.Name = "PicSt1_Tfs5_7"
        Me.PicSt1_Tfs5_7.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs5_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_7.TabIndex = 66
        Me.PicSt1_Tfs5_7.TabStop = False
        Me.PicSt1_Tfs5_7.Visible = False
        '
        'PicSt1_Tfs5_1
        '
        Me.PicSt1_Tfs5_1.Location = New System.Drawing.Point(363, 52)
        Me.PicSt1_Tfs5_1.Name = "PicSt1_Tfs5_1"
        Me.PicSt1_Tfs5_1.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs5_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_1.TabIndex = 67
        Me.PicSt1_Tfs5_1.TabStop = False
        Me.PicSt1_Tfs5_1.Visible = False
        '
        'PicSt1_Tfs5_2
        '
        Me.PicSt1_Tfs5_2.Location = New System.Drawing.Point(386, 52)
        Me.PicSt1_Tfs5_2.Name = "PicSt1_Tfs5_2"
        Me.PicSt1_Tfs5_2.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs5_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_2.TabIndex = 68
        Me.PicSt1_Tfs5_2.TabStop = False
        Me.PicSt1_Tfs5_2.Visible = False
        '
        'PicSt1_Tfs5_3
        '
        Me.PicSt1_Tfs5_3.Location = New System.Drawing.Point(410, 52)
        Me.PicSt1_Tfs5_3.Name = "PicSt1_Tfs5_3"
        Me.PicSt1_Tfs5_3.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_3.TabIndex = 69
        Me.PicSt1_Tfs5_3.TabStop = False
        Me.PicSt1_Tfs5_3.Visible = False
        '
        'PicSt1_Tfs5_4
        '
        Me.PicSt1_Tfs5_4.Location = New System.Drawing.Point(432, 52)
        Me.PicSt1_Tfs5_4.Name = "PicSt1_Tfs5_4"
        Me.PicSt1_Tfs5_4.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs5_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_4.TabIndex = 70
        Me.PicSt1_Tfs5_4.TabStop = False
        Me.PicSt1_Tfs5_4.Visible = False
        '
        'PicSt1_Tfs5_5
        '
        Me.PicSt1_Tfs5_5.Location = New System.Drawing.Point(456, 52)
        Me.PicSt1_Tfs5_5.Name = "PicSt1_Tfs5_5"
        Me.PicSt1_Tfs5_5.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_5.TabIndex = 71
        Me.PicSt1_Tfs5_5.TabStop = False
        Me.PicSt1_Tfs5_5.Visible = False
        '
        'PicSt1_Tfs5_6
        '
        Me.PicSt1_Tfs5_6.Location = New System.Drawing.Point(478, 52)
        Me.PicSt1_Tfs5_6.Name = "PicSt1_Tfs5_6"
        Me.PicSt1_Tfs5_6.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_6.TabIndex = 72
        Me.PicSt1_Tfs5_6.TabStop = False
        Me.PicSt1_Tfs5_6.Visible = False
        '
        'PicSt1_Tfs5_0
        '
        Me.PicSt1_Tfs5_0.Location = New System.Drawing.Point(500, 52)
        Me.PicSt1_Tfs5_0.Name = "PicSt1_Tfs5_0"
        Me.PicSt1_Tfs5_0.Size = New System.Drawing.Size(15, 15)
        Me.PicSt1_Tfs5_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_0.TabIndex = 73
        Me.PicSt1_Tfs5_0.TabStop = False
        Me.PicSt1_Tfs5_0.Visible = False
        '
        'PicSt1_Tfs5_8_Bkf00
        '
        Me.PicSt1_Tfs5_8_Bkf00.Location = New System.Drawing.Point(521, 52)
        Me.PicSt1_Tfs5_8_Bkf00.Name = "PicSt1_Tfs5_8_Bkf00"
        Me.PicSt1_Tfs5_8_Bkf00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs5_8_Bkf00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_8_Bkf00.TabIndex = 74
        Me.PicSt1_Tfs5_8_Bkf00.TabStop = False
        Me.PicSt1_Tfs5_8_Bkf00.Visible = False
        '
        'PicSt1_Tfs5_0_Val00
        '
        Me.PicSt1_Tfs5_0_Val00.Location = New System.Drawing.Point(544, 52)
        Me.PicSt1_Tfs5_0_Val00.Name = "PicSt1_Tfs5_0_Val00"
        Me.PicSt1_Tfs5_0_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_0_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_0_Val00.TabIndex = 75
        Me.PicSt1_Tfs5_0_Val00.TabStop = False
        Me.PicSt1_Tfs5_0_Val00.Visible = False
        '
        'PicSt1_Tfs5_8_Val00
        '
        Me.PicSt1_Tfs5_8_Val00.Location = New System.Drawing.Point(566, 52)
        Me.PicSt1_Tfs5_8_Val00.Name = "PicSt1_Tfs5_8_Val00"
        Me.PicSt1_Tfs5_8_Val00.Size = New System.Drawing.Size(18, 15)
        Me.PicSt1_Tfs5_8_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_8_Val00.TabIndex = 76
        Me.PicSt1_Tfs5_8_Val00.TabStop = False
        Me.PicSt1_Tfs5_8_Val00.Visible = False
        '
        'PicSt1_Tfs5_2_Val00
        '
        Me.PicSt1_Tfs5_2_Val00.Location = New System.Drawing.Point(590, 52)
        Me.PicSt1_Tfs5_2_Val00.Name = "PicSt1_Tfs5_2_Val00"
        Me.PicSt1_Tfs5_2_Val00.Size = New System.Drawing.Size(16, 15)
        Me.PicSt1_Tfs5_2_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_2_Val00.TabIndex = 77
        Me.PicSt1_Tfs5_2_Val00.TabStop = False
        Me.PicSt1_Tfs5_2_Val00.Visible = False
        '
        'PicSt1_Tfs5_1_Val00
        '
        Me.PicSt1_Tfs5_1_Val00.Location = New System.Drawing.Point(612, 52)
        Me.PicSt1_Tfs5_1_Val00.Name = "PicSt1_Tfs5_1_Val00"
        Me.PicSt1_Tfs5_1_Val00.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs5_1_Val00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_1_Val00.TabIndex = 78
        Me.PicSt1_Tfs5_1_Val00.TabStop = False
        Me.PicSt1_Tfs5_1_Val00.Visible = False
        '
        'PicSt1_Tfs5_1_Val01
        '
        Me.PicSt1_Tfs5_1_Val01.Location = New System.Drawing.Point(635, 52)
        Me.PicSt1_Tfs5_1_Val01.Name = "PicSt1_Tfs5_1_Val01"
        Me.PicSt1_Tfs5_1_Val01.Size = New System.Drawing.Size(17, 15)
        Me.PicSt1_Tfs5_1_Val01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSt1_Tfs5_1_Val01.TabIndex = 79
        Me.PicSt1_Tfs5_1_Val01.TabStop = False
    End Sub

End Class
