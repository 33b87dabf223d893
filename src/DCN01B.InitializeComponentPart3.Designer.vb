Partial Class DCN01B
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'TbxTWT
        '
        Me.TbxTWT.EnterMoveNextControl = True
        Me.TbxTWT.Location = New System.Drawing.Point(480, 376)
        Me.TbxTWT.Name = "TbxTWT"
        Me.TbxTWT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxTWT.Properties.Appearance.Options.UseFont = True
        Me.TbxTWT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTWT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTWT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxTWT.Properties.DisplayFormat.FormatString = "n3"
        Me.TbxTWT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTWT.Properties.EditFormat.FormatString = "n3"
        Me.TbxTWT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTWT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTWT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTWT.Properties.Mask.EditMask = "(\d+|\d+[.][0-9]{1,3})"
        Me.TbxTWT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxTWT.Size = New System.Drawing.Size(56, 20)
        Me.TbxTWT.TabIndex = 134
        '
        'TbxTQTY
        '
        Me.TbxTQTY.EditValue = ""
        Me.TbxTQTY.EnterMoveNextControl = True
        Me.TbxTQTY.Location = New System.Drawing.Point(424, 376)
        Me.TbxTQTY.Name = "TbxTQTY"
        Me.TbxTQTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxTQTY.Properties.Appearance.Options.UseFont = True
        Me.TbxTQTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTQTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTQTY.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxTQTY.Properties.DisplayFormat.FormatString = "n3"
        Me.TbxTQTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTQTY.Properties.EditFormat.FormatString = "n3"
        Me.TbxTQTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTQTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTQTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTQTY.Properties.Mask.EditMask = "(\d+|\d+[.][0-9]{1,3})"
        Me.TbxTQTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxTQTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxTQTY.TabIndex = 133
        '
        'TbxTOTALAmt
        '
        Me.TbxTOTALAmt.EditValue = ""
        Me.TbxTOTALAmt.Location = New System.Drawing.Point(864, 440)
        Me.TbxTOTALAmt.Name = "TbxTOTALAmt"
        Me.TbxTOTALAmt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxTOTALAmt.Properties.Appearance.Options.UseFont = True
        Me.TbxTOTALAmt.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTOTALAmt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTOTALAmt.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxTOTALAmt.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTOTALAmt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTOTALAmt.Size = New System.Drawing.Size(88, 20)
        Me.TbxTOTALAmt.TabIndex = 140
        '
        'TbxVATAmt
        '
        Me.TbxVATAmt.EditValue = ""
        Me.TbxVATAmt.Location = New System.Drawing.Point(864, 408)
        Me.TbxVATAmt.Name = "TbxVATAmt"
        Me.TbxVATAmt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxVATAmt.Properties.Appearance.Options.UseFont = True
        Me.TbxVATAmt.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxVATAmt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxVATAmt.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxVATAmt.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVATAmt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVATAmt.Size = New System.Drawing.Size(88, 20)
        Me.TbxVATAmt.TabIndex = 138
        '
        'TbxSUMAmt
        '
        Me.TbxSUMAmt.EditValue = ""
        Me.TbxSUMAmt.Location = New System.Drawing.Point(864, 376)
        Me.TbxSUMAmt.Name = "TbxSUMAmt"
        Me.TbxSUMAmt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxSUMAmt.Properties.Appearance.Options.UseFont = True
        Me.TbxSUMAmt.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxSUMAmt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxSUMAmt.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxSUMAmt.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSUMAmt.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSUMAmt.Size = New System.Drawing.Size(88, 20)
        Me.TbxSUMAmt.TabIndex = 136
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label41.Location = New System.Drawing.Point(776, 408)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 23)
        Me.Label41.TabIndex = 137
        Me.Label41.Text = "VAT-AMT ="
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label40.Location = New System.Drawing.Point(760, 440)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(96, 23)
        Me.Label40.TabIndex = 139
        Me.Label40.Text = "TOTAL-AMT ="
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label39.Location = New System.Drawing.Point(768, 376)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(88, 23)
        Me.Label39.TabIndex = 135
        Me.Label39.Text = "SUM-AMT ="
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TbxA10_CAMT
        '
        Me.TbxA10_CAMT.EditValue = ""
        Me.TbxA10_CAMT.EnterMoveNextControl = True
        Me.TbxA10_CAMT.Location = New System.Drawing.Point(864, 336)
        Me.TbxA10_CAMT.Name = "TbxA10_CAMT"
        Me.TbxA10_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA10_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA10_CAMT.TabIndex = 131
        '
        'TbxA09_CAMT
        '
        Me.TbxA09_CAMT.EditValue = ""
        Me.TbxA09_CAMT.EnterMoveNextControl = True
        Me.TbxA09_CAMT.Location = New System.Drawing.Point(864, 304)
        Me.TbxA09_CAMT.Name = "TbxA09_CAMT"
        Me.TbxA09_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA09_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA09_CAMT.TabIndex = 119
        '
        'TbxA08_CAMT
        '
        Me.TbxA08_CAMT.EditValue = ""
        Me.TbxA08_CAMT.EnterMoveNextControl = True
        Me.TbxA08_CAMT.Location = New System.Drawing.Point(864, 272)
        Me.TbxA08_CAMT.Name = "TbxA08_CAMT"
        Me.TbxA08_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA08_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA08_CAMT.TabIndex = 107
        '
        'TbxA07_CAMT
        '
        Me.TbxA07_CAMT.EditValue = ""
        Me.TbxA07_CAMT.EnterMoveNextControl = True
        Me.TbxA07_CAMT.Location = New System.Drawing.Point(864, 240)
        Me.TbxA07_CAMT.Name = "TbxA07_CAMT"
        Me.TbxA07_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA07_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA07_CAMT.TabIndex = 95
        '
        'TbxA06_CAMT
        '
        Me.TbxA06_CAMT.EditValue = ""
        Me.TbxA06_CAMT.EnterMoveNextControl = True
        Me.TbxA06_CAMT.Location = New System.Drawing.Point(864, 207)
        Me.TbxA06_CAMT.Name = "TbxA06_CAMT"
        Me.TbxA06_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA06_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA06_CAMT.TabIndex = 83
        '
        'TbxA05_CAMT
        '
        Me.TbxA05_CAMT.EditValue = ""
        Me.TbxA05_CAMT.EnterMoveNextControl = True
        Me.TbxA05_CAMT.Location = New System.Drawing.Point(864, 176)
        Me.TbxA05_CAMT.Name = "TbxA05_CAMT"
        Me.TbxA05_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA05_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA05_CAMT.TabIndex = 71
        '
        'TbxA04_CAMT
        '
        Me.TbxA04_CAMT.EditValue = ""
        Me.TbxA04_CAMT.EnterMoveNextControl = True
        Me.TbxA04_CAMT.Location = New System.Drawing.Point(864, 144)
        Me.TbxA04_CAMT.Name = "TbxA04_CAMT"
        Me.TbxA04_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA04_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA04_CAMT.TabIndex = 59
        '
        'TbxA03_CAMT
        '
        Me.TbxA03_CAMT.EditValue = ""
        Me.TbxA03_CAMT.EnterMoveNextControl = True
        Me.TbxA03_CAMT.Location = New System.Drawing.Point(864, 112)
        Me.TbxA03_CAMT.Name = "TbxA03_CAMT"
        Me.TbxA03_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA03_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA03_CAMT.TabIndex = 47
        '
        'TbxA02_CAMT
        '
        Me.TbxA02_CAMT.EditValue = ""
        Me.TbxA02_CAMT.EnterMoveNextControl = True
        Me.TbxA02_CAMT.Location = New System.Drawing.Point(864, 80)
        Me.TbxA02_CAMT.Name = "TbxA02_CAMT"
        Me.TbxA02_CAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_CAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_CAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_CAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_CAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA02_CAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_CAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_CAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA02_CAMT.TabIndex = 35
        '
        'TbxA10_NAMT
        '
        Me.TbxA10_NAMT.EditValue = ""
        Me.TbxA10_NAMT.EnterMoveNextControl = True
        Me.TbxA10_NAMT.Location = New System.Drawing.Point(768, 336)
        Me.TbxA10_NAMT.Name = "TbxA10_NAMT"
        Me.TbxA10_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA10_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA10_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA10_NAMT.TabIndex = 130
        '
        'TbxA09_NAMT
        '
        Me.TbxA09_NAMT.EditValue = ""
        Me.TbxA09_NAMT.EnterMoveNextControl = True
        Me.TbxA09_NAMT.Location = New System.Drawing.Point(768, 304)
        Me.TbxA09_NAMT.Name = "TbxA09_NAMT"
        Me.TbxA09_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA09_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA09_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA09_NAMT.TabIndex = 118
        '
        'TbxA08_NAMT
        '
        Me.TbxA08_NAMT.EditValue = ""
        Me.TbxA08_NAMT.EnterMoveNextControl = True
        Me.TbxA08_NAMT.Location = New System.Drawing.Point(768, 272)
        Me.TbxA08_NAMT.Name = "TbxA08_NAMT"
        Me.TbxA08_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA08_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA08_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA08_NAMT.TabIndex = 106
        '
        'TbxA07_NAMT
        '
        Me.TbxA07_NAMT.EditValue = ""
        Me.TbxA07_NAMT.EnterMoveNextControl = True
        Me.TbxA07_NAMT.Location = New System.Drawing.Point(768, 240)
        Me.TbxA07_NAMT.Name = "TbxA07_NAMT"
        Me.TbxA07_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA07_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA07_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA07_NAMT.TabIndex = 94
        '
        'TbxA06_NAMT
        '
        Me.TbxA06_NAMT.EditValue = ""
        Me.TbxA06_NAMT.EnterMoveNextControl = True
        Me.TbxA06_NAMT.Location = New System.Drawing.Point(768, 208)
        Me.TbxA06_NAMT.Name = "TbxA06_NAMT"
        Me.TbxA06_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA06_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA06_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA06_NAMT.TabIndex = 82
        '
        'TbxA05_NAMT
        '
        Me.TbxA05_NAMT.EditValue = ""
        Me.TbxA05_NAMT.EnterMoveNextControl = True
        Me.TbxA05_NAMT.Location = New System.Drawing.Point(768, 176)
        Me.TbxA05_NAMT.Name = "TbxA05_NAMT"
        Me.TbxA05_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA05_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA05_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA05_NAMT.TabIndex = 70
        '
        'TbxA04_NAMT
        '
        Me.TbxA04_NAMT.EditValue = ""
        Me.TbxA04_NAMT.EnterMoveNextControl = True
        Me.TbxA04_NAMT.Location = New System.Drawing.Point(768, 144)
        Me.TbxA04_NAMT.Name = "TbxA04_NAMT"
        Me.TbxA04_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA04_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA04_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA04_NAMT.TabIndex = 58
        '
        'TbxA03_NAMT
        '
        Me.TbxA03_NAMT.EditValue = ""
        Me.TbxA03_NAMT.EnterMoveNextControl = True
        Me.TbxA03_NAMT.Location = New System.Drawing.Point(768, 112)
        Me.TbxA03_NAMT.Name = "TbxA03_NAMT"
        Me.TbxA03_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA03_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA03_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA03_NAMT.TabIndex = 46
        '
        'TbxA02_NAMT
        '
        Me.TbxA02_NAMT.EditValue = ""
        Me.TbxA02_NAMT.EnterMoveNextControl = True
        Me.TbxA02_NAMT.Location = New System.Drawing.Point(768, 80)
        Me.TbxA02_NAMT.Name = "TbxA02_NAMT"
        Me.TbxA02_NAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_NAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_NAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_NAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_NAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA02_NAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_NAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_NAMT.Properties.Mask.EditMask = "f"
        Me.TbxA02_NAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_NAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA02_NAMT.TabIndex = 34
        '
        'TbxA10_OAMT
        '
        Me.TbxA10_OAMT.EditValue = ""
        Me.TbxA10_OAMT.EnterMoveNextControl = True
        Me.TbxA10_OAMT.Location = New System.Drawing.Point(672, 336)
        Me.TbxA10_OAMT.Name = "TbxA10_OAMT"
        Me.TbxA10_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA10_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA10_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_OAMT.Properties.ReadOnly = True
        Me.TbxA10_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA10_OAMT.TabIndex = 129
        '
        'TbxA09_OAMT
        '
        Me.TbxA09_OAMT.EditValue = ""
        Me.TbxA09_OAMT.EnterMoveNextControl = True
        Me.TbxA09_OAMT.Location = New System.Drawing.Point(672, 304)
        Me.TbxA09_OAMT.Name = "TbxA09_OAMT"
        Me.TbxA09_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA09_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA09_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_OAMT.Properties.ReadOnly = True
        Me.TbxA09_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA09_OAMT.TabIndex = 117
        '
        'TbxA08_OAMT
        '
        Me.TbxA08_OAMT.EditValue = ""
        Me.TbxA08_OAMT.EnterMoveNextControl = True
        Me.TbxA08_OAMT.Location = New System.Drawing.Point(672, 272)
        Me.TbxA08_OAMT.Name = "TbxA08_OAMT"
        Me.TbxA08_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA08_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA08_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_OAMT.Properties.ReadOnly = True
        Me.TbxA08_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA08_OAMT.TabIndex = 105
        '
        'TbxA07_OAMT
        '
        Me.TbxA07_OAMT.EditValue = ""
        Me.TbxA07_OAMT.EnterMoveNextControl = True
        Me.TbxA07_OAMT.Location = New System.Drawing.Point(672, 240)
        Me.TbxA07_OAMT.Name = "TbxA07_OAMT"
        Me.TbxA07_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA07_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA07_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_OAMT.Properties.ReadOnly = True
        Me.TbxA07_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA07_OAMT.TabIndex = 93
        '
        'TbxA06_OAMT
        '
        Me.TbxA06_OAMT.EditValue = ""
        Me.TbxA06_OAMT.EnterMoveNextControl = True
        Me.TbxA06_OAMT.Location = New System.Drawing.Point(672, 208)
        Me.TbxA06_OAMT.Name = "TbxA06_OAMT"
        Me.TbxA06_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA06_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA06_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_OAMT.Properties.ReadOnly = True
        Me.TbxA06_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA06_OAMT.TabIndex = 81
        '
        'TbxA05_OAMT
        '
        Me.TbxA05_OAMT.EditValue = ""
        Me.TbxA05_OAMT.EnterMoveNextControl = True
        Me.TbxA05_OAMT.Location = New System.Drawing.Point(672, 176)
        Me.TbxA05_OAMT.Name = "TbxA05_OAMT"
        Me.TbxA05_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA05_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA05_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_OAMT.Properties.ReadOnly = True
        Me.TbxA05_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA05_OAMT.TabIndex = 69
        '
        'TbxA04_OAMT
        '
        Me.TbxA04_OAMT.EditValue = ""
        Me.TbxA04_OAMT.EnterMoveNextControl = True
        Me.TbxA04_OAMT.Location = New System.Drawing.Point(672, 144)
        Me.TbxA04_OAMT.Name = "TbxA04_OAMT"
        Me.TbxA04_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA04_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA04_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_OAMT.Properties.ReadOnly = True
        Me.TbxA04_OAMT.Size = New System.Drawing.Size(88, 20)
        Me.TbxA04_OAMT.TabIndex = 57
        '
        'TbxA03_OAMT
        '
        Me.TbxA03_OAMT.EditValue = ""
        Me.TbxA03_OAMT.EnterMoveNextControl = True
        Me.TbxA03_OAMT.Location = New System.Drawing.Point(672, 112)
        Me.TbxA03_OAMT.Name = "TbxA03_OAMT"
        Me.TbxA03_OAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_OAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_OAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_OAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_OAMT.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TbxA03_OAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_OAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_OAMT.Properties.Mask.EditMask = "f"
        Me.TbxA03_OAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_OAMT.Properties.ReadOnly = True
    End Sub

End Class
