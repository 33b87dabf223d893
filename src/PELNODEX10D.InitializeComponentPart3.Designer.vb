Partial Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX10D))
        '
        'Tbx_PRCUNIT01
        '
        Me.Tbx_PRCUNIT01.Properties.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        CType(Me.Tbx_PRCUNIT01.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.Tbx_PRCUNIT01.Size = New System.Drawing.Size(80, 22)
        Me.Tbx_PRCUNIT01.TabIndex = 14
        '
        'Tbx_MATCODE04
        '
        Me.Tbx_MATCODE04.EditValue = ""
        Me.Tbx_MATCODE04.EnterMoveNextControl = True
        Me.Tbx_MATCODE04.Location = New System.Drawing.Point(160, 72)
        Me.Tbx_MATCODE04.Name = "Tbx_MATCODE04"
        Me.Tbx_MATCODE04.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE04.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE04.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE04.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE04.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE04.TabIndex = 38
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.GhostWhite
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(368, 296)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 112
        Me.Label14.Text = "TOTAL"
        '
        'TbxT_QTY
        '
        Me.TbxT_QTY.EditValue = ""
        Me.TbxT_QTY.EnterMoveNextControl = True
        Me.TbxT_QTY.Location = New System.Drawing.Point(440, 296)
        Me.TbxT_QTY.Name = "TbxT_QTY"
        Me.TbxT_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxT_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxT_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxT_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxT_QTY.Size = New System.Drawing.Size(64, 26)
        Me.TbxT_QTY.TabIndex = 109
        '
        'TbxT_WT
        '
        Me.TbxT_WT.EditValue = ""
        Me.TbxT_WT.EnterMoveNextControl = True
        Me.TbxT_WT.Location = New System.Drawing.Point(512, 296)
        Me.TbxT_WT.Name = "TbxT_WT"
        Me.TbxT_WT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxT_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxT_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxT_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxT_WT.Size = New System.Drawing.Size(96, 26)
        Me.TbxT_WT.TabIndex = 110
        '
        'Tbx_AMT12
        '
        Me.Tbx_AMT12.EditValue = ""
        Me.Tbx_AMT12.EnterMoveNextControl = True
        Me.Tbx_AMT12.Location = New System.Drawing.Point(808, 264)
        Me.Tbx_AMT12.Name = "Tbx_AMT12"
        Me.Tbx_AMT12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT12.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT12.TabIndex = 107
        '
        'Tbx_PRC12
        '
        Me.Tbx_PRC12.EditValue = ""
        Me.Tbx_PRC12.EnterMoveNextControl = True
        Me.Tbx_PRC12.Location = New System.Drawing.Point(704, 264)
        Me.Tbx_PRC12.Name = "Tbx_PRC12"
        Me.Tbx_PRC12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC12.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC12.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC12.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC12.TabIndex = 37
        '
        'Tbx_INV_WT12
        '
        Me.Tbx_INV_WT12.EditValue = ""
        Me.Tbx_INV_WT12.EnterMoveNextControl = True
        Me.Tbx_INV_WT12.Location = New System.Drawing.Point(512, 264)
        Me.Tbx_INV_WT12.Name = "Tbx_INV_WT12"
        Me.Tbx_INV_WT12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT12.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT12.TabIndex = 105
        '
        'Tbx_INV_QTY12
        '
        Me.Tbx_INV_QTY12.EditValue = ""
        Me.Tbx_INV_QTY12.EnterMoveNextControl = True
        Me.Tbx_INV_QTY12.Location = New System.Drawing.Point(440, 264)
        Me.Tbx_INV_QTY12.Name = "Tbx_INV_QTY12"
        Me.Tbx_INV_QTY12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY12.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY12.TabIndex = 104
        '
        'Tbx_MATCODE12
        '
        Me.Tbx_MATCODE12.EditValue = ""
        Me.Tbx_MATCODE12.EnterMoveNextControl = True
        Me.Tbx_MATCODE12.Location = New System.Drawing.Point(160, 264)
        Me.Tbx_MATCODE12.Name = "Tbx_MATCODE12"
        Me.Tbx_MATCODE12.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE12.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE12.TabIndex = 102
        '
        'Tbx_NO12
        '
        Me.Tbx_NO12.EditValue = ""
        Me.Tbx_NO12.EnterMoveNextControl = True
        Me.Tbx_NO12.Location = New System.Drawing.Point(296, 264)
        Me.Tbx_NO12.Name = "Tbx_NO12"
        Me.Tbx_NO12.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO12.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO12.TabIndex = 101
        '
        'Tbx_PACK12
        '
        Me.Tbx_PACK12.EditValue = ""
        Me.Tbx_PACK12.EnterMoveNextControl = True
        Me.Tbx_PACK12.Location = New System.Drawing.Point(8, 264)
        Me.Tbx_PACK12.Name = "Tbx_PACK12"
        Me.Tbx_PACK12.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK12.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK12.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK12.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK12.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK12.TabIndex = 100
        '
        'Tbx_AMT11
        '
        Me.Tbx_AMT11.EditValue = ""
        Me.Tbx_AMT11.EnterMoveNextControl = True
        Me.Tbx_AMT11.Location = New System.Drawing.Point(808, 240)
        Me.Tbx_AMT11.Name = "Tbx_AMT11"
        Me.Tbx_AMT11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT11.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT11.TabIndex = 99
        '
        'Tbx_PRC11
        '
        Me.Tbx_PRC11.EditValue = ""
        Me.Tbx_PRC11.EnterMoveNextControl = True
        Me.Tbx_PRC11.Location = New System.Drawing.Point(704, 240)
        Me.Tbx_PRC11.Name = "Tbx_PRC11"
        Me.Tbx_PRC11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC11.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC11.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC11.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC11.TabIndex = 35
        '
        'Tbx_INV_WT11
        '
        Me.Tbx_INV_WT11.EditValue = ""
        Me.Tbx_INV_WT11.EnterMoveNextControl = True
        Me.Tbx_INV_WT11.Location = New System.Drawing.Point(512, 240)
        Me.Tbx_INV_WT11.Name = "Tbx_INV_WT11"
        Me.Tbx_INV_WT11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT11.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT11.TabIndex = 97
        '
        'Tbx_INV_QTY11
        '
        Me.Tbx_INV_QTY11.EditValue = ""
        Me.Tbx_INV_QTY11.EnterMoveNextControl = True
        Me.Tbx_INV_QTY11.Location = New System.Drawing.Point(440, 240)
        Me.Tbx_INV_QTY11.Name = "Tbx_INV_QTY11"
        Me.Tbx_INV_QTY11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY11.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY11.TabIndex = 96
        '
        'Tbx_MATCODE11
        '
        Me.Tbx_MATCODE11.EditValue = ""
        Me.Tbx_MATCODE11.EnterMoveNextControl = True
        Me.Tbx_MATCODE11.Location = New System.Drawing.Point(160, 240)
        Me.Tbx_MATCODE11.Name = "Tbx_MATCODE11"
        Me.Tbx_MATCODE11.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE11.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE11.TabIndex = 94
        '
        'Tbx_NO11
        '
        Me.Tbx_NO11.EditValue = ""
        Me.Tbx_NO11.EnterMoveNextControl = True
        Me.Tbx_NO11.Location = New System.Drawing.Point(296, 240)
        Me.Tbx_NO11.Name = "Tbx_NO11"
        Me.Tbx_NO11.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO11.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO11.TabIndex = 93
        '
        'Tbx_PACK11
        '
        Me.Tbx_PACK11.EditValue = ""
        Me.Tbx_PACK11.EnterMoveNextControl = True
        Me.Tbx_PACK11.Location = New System.Drawing.Point(8, 240)
        Me.Tbx_PACK11.Name = "Tbx_PACK11"
        Me.Tbx_PACK11.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK11.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK11.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK11.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK11.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK11.TabIndex = 92
        '
        'Tbx_AMT10
        '
        Me.Tbx_AMT10.EditValue = ""
        Me.Tbx_AMT10.EnterMoveNextControl = True
        Me.Tbx_AMT10.Location = New System.Drawing.Point(808, 216)
        Me.Tbx_AMT10.Name = "Tbx_AMT10"
        Me.Tbx_AMT10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT10.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT10.TabIndex = 91
        '
        'Tbx_PRC10
        '
        Me.Tbx_PRC10.EditValue = ""
        Me.Tbx_PRC10.EnterMoveNextControl = True
        Me.Tbx_PRC10.Location = New System.Drawing.Point(704, 216)
        Me.Tbx_PRC10.Name = "Tbx_PRC10"
        Me.Tbx_PRC10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC10.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC10.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC10.TabIndex = 33
        '
        'Tbx_INV_WT10
        '
        Me.Tbx_INV_WT10.EditValue = ""
        Me.Tbx_INV_WT10.EnterMoveNextControl = True
        Me.Tbx_INV_WT10.Location = New System.Drawing.Point(512, 216)
        Me.Tbx_INV_WT10.Name = "Tbx_INV_WT10"
        Me.Tbx_INV_WT10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT10.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT10.TabIndex = 89
        '
        'Tbx_INV_QTY10
        '
        Me.Tbx_INV_QTY10.EditValue = ""
        Me.Tbx_INV_QTY10.EnterMoveNextControl = True
        Me.Tbx_INV_QTY10.Location = New System.Drawing.Point(440, 216)
        Me.Tbx_INV_QTY10.Name = "Tbx_INV_QTY10"
        Me.Tbx_INV_QTY10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY10.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY10.TabIndex = 88
        '
        'Tbx_MATCODE10
        '
        Me.Tbx_MATCODE10.EditValue = ""
        Me.Tbx_MATCODE10.EnterMoveNextControl = True
        Me.Tbx_MATCODE10.Location = New System.Drawing.Point(160, 216)
        Me.Tbx_MATCODE10.Name = "Tbx_MATCODE10"
        Me.Tbx_MATCODE10.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE10.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE10.TabIndex = 86
        '
        'Tbx_NO10
        '
        Me.Tbx_NO10.EditValue = ""
        Me.Tbx_NO10.EnterMoveNextControl = True
        Me.Tbx_NO10.Location = New System.Drawing.Point(296, 216)
        Me.Tbx_NO10.Name = "Tbx_NO10"
        Me.Tbx_NO10.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO10.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO10.TabIndex = 85
        '
        'Tbx_PACK10
        '
        Me.Tbx_PACK10.EditValue = ""
        Me.Tbx_PACK10.EnterMoveNextControl = True
        Me.Tbx_PACK10.Location = New System.Drawing.Point(8, 216)
        Me.Tbx_PACK10.Name = "Tbx_PACK10"
        Me.Tbx_PACK10.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK10.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK10.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK10.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK10.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK10.TabIndex = 84
        '
        'Tbx_AMT09
        '
        Me.Tbx_AMT09.EditValue = ""
        Me.Tbx_AMT09.EnterMoveNextControl = True
        Me.Tbx_AMT09.Location = New System.Drawing.Point(808, 192)
        Me.Tbx_AMT09.Name = "Tbx_AMT09"
        Me.Tbx_AMT09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT09.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT09.TabIndex = 83
        '
        'Tbx_PRC09
        '
        Me.Tbx_PRC09.EditValue = ""
        Me.Tbx_PRC09.EnterMoveNextControl = True
        Me.Tbx_PRC09.Location = New System.Drawing.Point(704, 192)
        Me.Tbx_PRC09.Name = "Tbx_PRC09"
        Me.Tbx_PRC09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC09.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC09.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC09.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC09.TabIndex = 31
        '
        'Tbx_INV_WT09
        '
        Me.Tbx_INV_WT09.EditValue = ""
        Me.Tbx_INV_WT09.EnterMoveNextControl = True
        Me.Tbx_INV_WT09.Location = New System.Drawing.Point(512, 192)
        Me.Tbx_INV_WT09.Name = "Tbx_INV_WT09"
        Me.Tbx_INV_WT09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT09.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT09.TabIndex = 81
        '
        'Tbx_INV_QTY09
        '
        Me.Tbx_INV_QTY09.EditValue = ""
        Me.Tbx_INV_QTY09.EnterMoveNextControl = True
        Me.Tbx_INV_QTY09.Location = New System.Drawing.Point(440, 192)
        Me.Tbx_INV_QTY09.Name = "Tbx_INV_QTY09"
        Me.Tbx_INV_QTY09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY09.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY09.TabIndex = 80
        '
        'Tbx_MATCODE09
        '
        Me.Tbx_MATCODE09.EditValue = ""
        Me.Tbx_MATCODE09.EnterMoveNextControl = True
        Me.Tbx_MATCODE09.Location = New System.Drawing.Point(160, 192)
        Me.Tbx_MATCODE09.Name = "Tbx_MATCODE09"
        Me.Tbx_MATCODE09.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE09.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE09.TabIndex = 78
        '
        'Tbx_NO09
        '
        Me.Tbx_NO09.EditValue = ""
        Me.Tbx_NO09.EnterMoveNextControl = True
        Me.Tbx_NO09.Location = New System.Drawing.Point(296, 192)
        Me.Tbx_NO09.Name = "Tbx_NO09"
        Me.Tbx_NO09.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO09.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO09.TabIndex = 77
        '
        'Tbx_PACK09
        '
        Me.Tbx_PACK09.EditValue = ""
        Me.Tbx_PACK09.EnterMoveNextControl = True
        Me.Tbx_PACK09.Location = New System.Drawing.Point(8, 192)
        Me.Tbx_PACK09.Name = "Tbx_PACK09"
        Me.Tbx_PACK09.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK09.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK09.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK09.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK09.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK09.TabIndex = 76
        '
        'Tbx_AMT08
        '
        Me.Tbx_AMT08.EditValue = ""
        Me.Tbx_AMT08.EnterMoveNextControl = True
        Me.Tbx_AMT08.Location = New System.Drawing.Point(808, 168)
        Me.Tbx_AMT08.Name = "Tbx_AMT08"
        Me.Tbx_AMT08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT08.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT08.TabIndex = 75
        '
        'Tbx_PRC08
        '
        Me.Tbx_PRC08.EditValue = ""
        Me.Tbx_PRC08.EnterMoveNextControl = True
        Me.Tbx_PRC08.Location = New System.Drawing.Point(704, 168)
        Me.Tbx_PRC08.Name = "Tbx_PRC08"
        Me.Tbx_PRC08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC08.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC08.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC08.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC08.TabIndex = 29
        '
        'Tbx_INV_WT08
        '
        Me.Tbx_INV_WT08.EditValue = ""
        Me.Tbx_INV_WT08.EnterMoveNextControl = True
        Me.Tbx_INV_WT08.Location = New System.Drawing.Point(512, 168)
        Me.Tbx_INV_WT08.Name = "Tbx_INV_WT08"
        Me.Tbx_INV_WT08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT08.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT08.TabIndex = 73
        '
        'Tbx_INV_QTY08
        '
        Me.Tbx_INV_QTY08.EditValue = ""
        Me.Tbx_INV_QTY08.EnterMoveNextControl = True
        Me.Tbx_INV_QTY08.Location = New System.Drawing.Point(440, 168)
        Me.Tbx_INV_QTY08.Name = "Tbx_INV_QTY08"
        Me.Tbx_INV_QTY08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY08.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY08.TabIndex = 72
        '
        'Tbx_MATCODE08
        '
        Me.Tbx_MATCODE08.EditValue = ""
        Me.Tbx_MATCODE08.EnterMoveNextControl = True
        Me.Tbx_MATCODE08.Location = New System.Drawing.Point(160, 168)
        Me.Tbx_MATCODE08.Name = "Tbx_MATCODE08"
        Me.Tbx_MATCODE08.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE08.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE08.TabIndex = 70
        '
        'Tbx_NO08
        '
        Me.Tbx_NO08.EditValue = ""
        Me.Tbx_NO08.EnterMoveNextControl = True
        Me.Tbx_NO08.Location = New System.Drawing.Point(296, 168)
        Me.Tbx_NO08.Name = "Tbx_NO08"
        Me.Tbx_NO08.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO08.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO08.TabIndex = 69
        '
        'Tbx_PACK08
        '
        Me.Tbx_PACK08.EditValue = ""
        Me.Tbx_PACK08.EnterMoveNextControl = True
        Me.Tbx_PACK08.Location = New System.Drawing.Point(8, 168)
        Me.Tbx_PACK08.Name = "Tbx_PACK08"
        Me.Tbx_PACK08.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK08.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK08.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK08.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK08.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK08.TabIndex = 68
        '
        'Tbx_AMT07
        '
        Me.Tbx_AMT07.EditValue = ""
        Me.Tbx_AMT07.EnterMoveNextControl = True
        Me.Tbx_AMT07.Location = New System.Drawing.Point(808, 144)
        Me.Tbx_AMT07.Name = "Tbx_AMT07"
        Me.Tbx_AMT07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT07.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT07.TabIndex = 67
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label27)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 664)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(740, 40)
        Me.PanelControl4.TabIndex = 2
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.Location = New System.Drawing.Point(360, 8)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(192, 22)
        Me.TbxUpdateTime.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(240, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 24)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Updated DateTime"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.Location = New System.Drawing.Point(128, 8)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(104, 22)
        Me.TbxUpdateUser.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(24, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "Updated User"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Image = CType(resources.GetObject("BtnClear.Image"), System.Drawing.Image)
        Me.BtnClear.Location = New System.Drawing.Point(900, 656)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(120, 56)
        Me.BtnClear.TabIndex = 0
        Me.BtnClear.Text = "CLEAR"
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=client.example;packet size=4096;user id=<user>;password=<password>;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.Appearance.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.ForeColor = System.Drawing.Color.RoyalBlue
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.AppearancePage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.HeaderActive.ForeColor = System.Drawing.Color.Navy
        Me.XtraTabControl1.AppearancePage.HeaderActive.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderActive.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.ForeColor = System.Drawing.Color.Silver
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.ForeColor = System.Drawing.Color.White
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseForeColor = True
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(16, 64)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1004, 584)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.GhostWhite
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(995, 550)
        Me.XtraTabPage1.Text = "  Page 1  "
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
    End Sub
End Class
