Partial Class DCN01B
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Me.TbxA02_WT.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA02_WT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_WT.Properties.EditFormat.FormatString = "n3"
        Me.TbxA02_WT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_WT.Properties.Mask.EditMask = "f3"
        Me.TbxA02_WT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_WT.Size = New System.Drawing.Size(56, 20)
        Me.TbxA02_WT.TabIndex = 30
        '
        'TbxA10_QTY
        '
        Me.TbxA10_QTY.EditValue = ""
        Me.TbxA10_QTY.EnterMoveNextControl = True
        Me.TbxA10_QTY.Location = New System.Drawing.Point(424, 336)
        Me.TbxA10_QTY.Name = "TbxA10_QTY"
        Me.TbxA10_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA10_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA10_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA10_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA10_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA10_QTY.TabIndex = 125
        '
        'TbxA09_QTY
        '
        Me.TbxA09_QTY.EditValue = ""
        Me.TbxA09_QTY.EnterMoveNextControl = True
        Me.TbxA09_QTY.Location = New System.Drawing.Point(424, 304)
        Me.TbxA09_QTY.Name = "TbxA09_QTY"
        Me.TbxA09_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA09_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA09_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA09_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA09_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA09_QTY.TabIndex = 113
        '
        'TbxA08_QTY
        '
        Me.TbxA08_QTY.EditValue = ""
        Me.TbxA08_QTY.EnterMoveNextControl = True
        Me.TbxA08_QTY.Location = New System.Drawing.Point(424, 272)
        Me.TbxA08_QTY.Name = "TbxA08_QTY"
        Me.TbxA08_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA08_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA08_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA08_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA08_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA08_QTY.TabIndex = 101
        '
        'TbxA07_QTY
        '
        Me.TbxA07_QTY.EditValue = ""
        Me.TbxA07_QTY.EnterMoveNextControl = True
        Me.TbxA07_QTY.Location = New System.Drawing.Point(424, 240)
        Me.TbxA07_QTY.Name = "TbxA07_QTY"
        Me.TbxA07_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA07_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA07_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA07_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA07_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA07_QTY.TabIndex = 89
        '
        'TbxA06_QTY
        '
        Me.TbxA06_QTY.EditValue = ""
        Me.TbxA06_QTY.EnterMoveNextControl = True
        Me.TbxA06_QTY.Location = New System.Drawing.Point(424, 208)
        Me.TbxA06_QTY.Name = "TbxA06_QTY"
        Me.TbxA06_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA06_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA06_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA06_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA06_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA06_QTY.TabIndex = 77
        '
        'TbxA05_QTY
        '
        Me.TbxA05_QTY.EditValue = ""
        Me.TbxA05_QTY.EnterMoveNextControl = True
        Me.TbxA05_QTY.Location = New System.Drawing.Point(424, 176)
        Me.TbxA05_QTY.Name = "TbxA05_QTY"
        Me.TbxA05_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA05_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA05_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA05_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA05_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA05_QTY.TabIndex = 65
        '
        'TbxA04_QTY
        '
        Me.TbxA04_QTY.EditValue = ""
        Me.TbxA04_QTY.EnterMoveNextControl = True
        Me.TbxA04_QTY.Location = New System.Drawing.Point(424, 144)
        Me.TbxA04_QTY.Name = "TbxA04_QTY"
        Me.TbxA04_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA04_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA04_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA04_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA04_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA04_QTY.TabIndex = 53
        '
        'TbxA03_QTY
        '
        Me.TbxA03_QTY.EditValue = ""
        Me.TbxA03_QTY.EnterMoveNextControl = True
        Me.TbxA03_QTY.Location = New System.Drawing.Point(424, 112)
        Me.TbxA03_QTY.Name = "TbxA03_QTY"
        Me.TbxA03_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA03_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA03_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA03_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA03_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA03_QTY.TabIndex = 41
        '
        'TbxA02_QTY
        '
        Me.TbxA02_QTY.EditValue = ""
        Me.TbxA02_QTY.EnterMoveNextControl = True
        Me.TbxA02_QTY.Location = New System.Drawing.Point(424, 80)
        Me.TbxA02_QTY.Name = "TbxA02_QTY"
        Me.TbxA02_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA02_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA02_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA02_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA02_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA02_QTY.TabIndex = 29
        '
        'TbxA10_DONO
        '
        Me.TbxA10_DONO.EditValue = ""
        Me.TbxA10_DONO.EnterMoveNextControl = True
        Me.TbxA10_DONO.Location = New System.Drawing.Point(88, 336)
        Me.TbxA10_DONO.Name = "TbxA10_DONO"
        Me.TbxA10_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_DONO.Properties.ReadOnly = True
        Me.TbxA10_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA10_DONO.TabIndex = 121
        '
        'TbxA09_DONO
        '
        Me.TbxA09_DONO.EditValue = ""
        Me.TbxA09_DONO.EnterMoveNextControl = True
        Me.TbxA09_DONO.Location = New System.Drawing.Point(88, 304)
        Me.TbxA09_DONO.Name = "TbxA09_DONO"
        Me.TbxA09_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_DONO.Properties.ReadOnly = True
        Me.TbxA09_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA09_DONO.TabIndex = 109
        '
        'TbxA07_DONO
        '
        Me.TbxA07_DONO.EditValue = ""
        Me.TbxA07_DONO.EnterMoveNextControl = True
        Me.TbxA07_DONO.Location = New System.Drawing.Point(88, 240)
        Me.TbxA07_DONO.Name = "TbxA07_DONO"
        Me.TbxA07_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_DONO.Properties.ReadOnly = True
        Me.TbxA07_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA07_DONO.TabIndex = 85
        '
        'TbxA08_DONO
        '
        Me.TbxA08_DONO.EditValue = ""
        Me.TbxA08_DONO.EnterMoveNextControl = True
        Me.TbxA08_DONO.Location = New System.Drawing.Point(88, 272)
        Me.TbxA08_DONO.Name = "TbxA08_DONO"
        Me.TbxA08_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_DONO.Properties.ReadOnly = True
        Me.TbxA08_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA08_DONO.TabIndex = 97
        '
        'TbxA05_DONO
        '
        Me.TbxA05_DONO.EditValue = ""
        Me.TbxA05_DONO.EnterMoveNextControl = True
        Me.TbxA05_DONO.Location = New System.Drawing.Point(88, 176)
        Me.TbxA05_DONO.Name = "TbxA05_DONO"
        Me.TbxA05_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_DONO.Properties.ReadOnly = True
        Me.TbxA05_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA05_DONO.TabIndex = 61
        '
        'TbxA04_DONO
        '
        Me.TbxA04_DONO.EditValue = ""
        Me.TbxA04_DONO.EnterMoveNextControl = True
        Me.TbxA04_DONO.Location = New System.Drawing.Point(88, 144)
        Me.TbxA04_DONO.Name = "TbxA04_DONO"
        Me.TbxA04_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_DONO.Properties.ReadOnly = True
        Me.TbxA04_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA04_DONO.TabIndex = 49
        '
        'TbxA03_DONO
        '
        Me.TbxA03_DONO.EditValue = ""
        Me.TbxA03_DONO.EnterMoveNextControl = True
        Me.TbxA03_DONO.Location = New System.Drawing.Point(88, 112)
        Me.TbxA03_DONO.Name = "TbxA03_DONO"
        Me.TbxA03_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_DONO.Properties.ReadOnly = True
        Me.TbxA03_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA03_DONO.TabIndex = 37
        '
        'TbxA02_DONO
        '
        Me.TbxA02_DONO.EditValue = ""
        Me.TbxA02_DONO.EnterMoveNextControl = True
        Me.TbxA02_DONO.Location = New System.Drawing.Point(88, 80)
        Me.TbxA02_DONO.Name = "TbxA02_DONO"
        Me.TbxA02_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_DONO.Properties.ReadOnly = True
        Me.TbxA02_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA02_DONO.TabIndex = 25
        '
        'TbxA10_INVNO
        '
        Me.TbxA10_INVNO.EditValue = ""
        Me.TbxA10_INVNO.EnterMoveNextControl = True
        Me.TbxA10_INVNO.Location = New System.Drawing.Point(8, 336)
        Me.TbxA10_INVNO.Name = "TbxA10_INVNO"
        Me.TbxA10_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA10_INVNO.TabIndex = 120
        '
        'TbxA09_INVNO
        '
        Me.TbxA09_INVNO.EditValue = ""
        Me.TbxA09_INVNO.EnterMoveNextControl = True
        Me.TbxA09_INVNO.Location = New System.Drawing.Point(8, 304)
        Me.TbxA09_INVNO.Name = "TbxA09_INVNO"
        Me.TbxA09_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA09_INVNO.TabIndex = 108
        '
        'TbxA08_INVNO
        '
        Me.TbxA08_INVNO.EditValue = ""
        Me.TbxA08_INVNO.EnterMoveNextControl = True
        Me.TbxA08_INVNO.Location = New System.Drawing.Point(8, 272)
        Me.TbxA08_INVNO.Name = "TbxA08_INVNO"
        Me.TbxA08_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA08_INVNO.TabIndex = 96
        '
        'TbxA07_INVNO
        '
        Me.TbxA07_INVNO.EditValue = ""
        Me.TbxA07_INVNO.EnterMoveNextControl = True
        Me.TbxA07_INVNO.Location = New System.Drawing.Point(8, 240)
        Me.TbxA07_INVNO.Name = "TbxA07_INVNO"
        Me.TbxA07_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA07_INVNO.TabIndex = 84
        '
        'TbxA06_INVNO
        '
        Me.TbxA06_INVNO.EditValue = ""
        Me.TbxA06_INVNO.EnterMoveNextControl = True
        Me.TbxA06_INVNO.Location = New System.Drawing.Point(8, 208)
        Me.TbxA06_INVNO.Name = "TbxA06_INVNO"
        Me.TbxA06_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA06_INVNO.TabIndex = 72
        '
        'TbxA05_INVNO
        '
        Me.TbxA05_INVNO.EditValue = ""
        Me.TbxA05_INVNO.EnterMoveNextControl = True
        Me.TbxA05_INVNO.Location = New System.Drawing.Point(8, 176)
        Me.TbxA05_INVNO.Name = "TbxA05_INVNO"
        Me.TbxA05_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA05_INVNO.TabIndex = 60
        '
        'TbxA04_INVNO
        '
        Me.TbxA04_INVNO.EditValue = ""
        Me.TbxA04_INVNO.EnterMoveNextControl = True
        Me.TbxA04_INVNO.Location = New System.Drawing.Point(8, 144)
        Me.TbxA04_INVNO.Name = "TbxA04_INVNO"
        Me.TbxA04_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA04_INVNO.TabIndex = 48
        '
        'TbxA03_INVNO
        '
        Me.TbxA03_INVNO.EditValue = ""
        Me.TbxA03_INVNO.EnterMoveNextControl = True
        Me.TbxA03_INVNO.Location = New System.Drawing.Point(8, 112)
        Me.TbxA03_INVNO.Name = "TbxA03_INVNO"
        Me.TbxA03_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA03_INVNO.TabIndex = 36
        '
        'TbxA02_INVNO
        '
        Me.TbxA02_INVNO.EditValue = ""
        Me.TbxA02_INVNO.EnterMoveNextControl = True
        Me.TbxA02_INVNO.Location = New System.Drawing.Point(8, 80)
        Me.TbxA02_INVNO.Name = "TbxA02_INVNO"
        Me.TbxA02_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA02_INVNO.TabIndex = 24
        '
        'TbxA01_CAMT
        '
        Me.TbxA01_CAMT.EditValue = ""
        Me.TbxA01_CAMT.EnterMoveNextControl = True
        Me.TbxA01_CAMT.Location = New System.Drawing.Point(864, 48)
        Me.TbxA01_CAMT.Name = "TbxA01_CAMT"
        Me.TbxA01_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA01_CAMT.TabIndex = 23
        '
        'TbxA01_NAMT
        '
        Me.TbxA01_NAMT.EditValue = ""
        Me.TbxA01_NAMT.EnterMoveNextControl = True
        Me.TbxA01_NAMT.Location = New System.Drawing.Point(768, 48)
        Me.TbxA01_NAMT.Name = "TbxA01_NAMT"
        Me.TbxA01_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA01_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA01_NAMT.TabIndex = 22
        '
        'TbxA01_OAMT
        '
        Me.TbxA01_OAMT.EditValue = ""
        Me.TbxA01_OAMT.EnterMoveNextControl = True
        Me.TbxA01_OAMT.Location = New System.Drawing.Point(672, 48)
        Me.TbxA01_OAMT.Name = "TbxA01_OAMT"
        Me.TbxA01_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA01_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_OAMT.Properties.ReadOnly = True
        Me.TbxA01_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA01_OAMT.TabIndex = 21
        '
        'TbxA01_PRICE
        '
        Me.TbxA01_PRICE.EditValue = ""
        Me.TbxA01_PRICE.EnterMoveNextControl = True
        Me.TbxA01_PRICE.Location = New System.Drawing.Point(592, 48)
        Me.TbxA01_PRICE.Name = "TbxA01_PRICE"
        Me.TbxA01_PRICE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_PRICE.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_PRICE.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_PRICE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_PRICE.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_PRICE.Properties.DisplayFormat.FormatString = "f2"
        Me.TbxA01_PRICE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_PRICE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_PRICE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_PRICE.Properties.Mask.EditMask = "f3"
        Me.TbxA01_PRICE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_PRICE.Properties.Mask.SaveLiteral = False
        Me.TbxA01_PRICE.Size = New System.Drawing.Size(72, 20)
        Me.TbxA01_PRICE.TabIndex = 20
        '
        'TbxA01_PRC
        '
        Me.TbxA01_PRC.EditValue = ""
        Me.TbxA01_PRC.EnterMoveNextControl = True
        Me.TbxA01_PRC.Location = New System.Drawing.Point(544, 48)
        Me.TbxA01_PRC.Name = "TbxA01_PRC"
        Me.TbxA01_PRC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_PRC.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_PRC.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_PRC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TbxA01_PRC.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_PRC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_PRC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_PRC.Properties.Mask.EditMask = "1|2"
        Me.TbxA01_PRC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxA01_PRC.Size = New System.Drawing.Size(40, 20)
        Me.TbxA01_PRC.TabIndex = 19
        '
        'TbxA01_WT
        '
        Me.TbxA01_WT.EditValue = ""
        Me.TbxA01_WT.EnterMoveNextControl = True
        Me.TbxA01_WT.Location = New System.Drawing.Point(480, 48)
        Me.TbxA01_WT.Name = "TbxA01_WT"
        Me.TbxA01_WT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_WT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_WT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_WT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_WT.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA01_WT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_WT.Properties.EditFormat.FormatString = "n3"
        Me.TbxA01_WT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_WT.Properties.Mask.EditMask = "f3"
        Me.TbxA01_WT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_WT.Size = New System.Drawing.Size(56, 20)
        Me.TbxA01_WT.TabIndex = 18
        '
        'TbxA01_QTY
        '
        Me.TbxA01_QTY.EditValue = ""
        Me.TbxA01_QTY.EnterMoveNextControl = True
        Me.TbxA01_QTY.Location = New System.Drawing.Point(424, 48)
        Me.TbxA01_QTY.Name = "TbxA01_QTY"
        Me.TbxA01_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_QTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA01_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA01_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_QTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxA01_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_QTY.Properties.Mask.EditMask = "f3"
    End Sub

End Class
