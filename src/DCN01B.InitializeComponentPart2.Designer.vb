Partial Class DCN01B
    Inherits System.Windows.Forms.Form

    'Windows Form Designer support

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label10
        '
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "TYPE-NOTE"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(56, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 23)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "VAT-NO "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(40, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "DC-NO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(983, 542)
        Me.XtraTabPage2.Text = "  Page 2  "
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.CboA10_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA09_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA08_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA07_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA06_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA05_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA04_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA03_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA02_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA01_Spec)
        Me.PanelControl3.Controls.Add(Me.CboA10_Size)
        Me.PanelControl3.Controls.Add(Me.CboA09_Size)
        Me.PanelControl3.Controls.Add(Me.CboA08_Size)
        Me.PanelControl3.Controls.Add(Me.CboA07_Size)
        Me.PanelControl3.Controls.Add(Me.CboA06_Size)
        Me.PanelControl3.Controls.Add(Me.CboA05_Size)
        Me.PanelControl3.Controls.Add(Me.CboA04_Size)
        Me.PanelControl3.Controls.Add(Me.CboA03_Size)
        Me.PanelControl3.Controls.Add(Me.CboA02_Size)
        Me.PanelControl3.Controls.Add(Me.CboA01_Size)
        Me.PanelControl3.Controls.Add(Me.TbxA10_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA09_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA08_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA07_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA06_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA05_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA04_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA03_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA02_Desc)
        Me.PanelControl3.Controls.Add(Me.TbxA01_Desc)
        Me.PanelControl3.Controls.Add(Me.Label3)
        Me.PanelControl3.Controls.Add(Me.Label4)
        Me.PanelControl3.Controls.Add(Me.Label5)
        Me.PanelControl3.Controls.Add(Me.Label1)
        Me.PanelControl3.Controls.Add(Me.TbxTWT)
        Me.PanelControl3.Controls.Add(Me.TbxTQTY)
        Me.PanelControl3.Controls.Add(Me.TbxTOTALAmt)
        Me.PanelControl3.Controls.Add(Me.TbxVATAmt)
        Me.PanelControl3.Controls.Add(Me.TbxSUMAmt)
        Me.PanelControl3.Controls.Add(Me.Label41)
        Me.PanelControl3.Controls.Add(Me.Label40)
        Me.PanelControl3.Controls.Add(Me.Label39)
        Me.PanelControl3.Controls.Add(Me.TbxA10_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA09_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA08_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA07_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA06_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA05_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA04_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA03_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA02_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA10_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA09_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA08_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA07_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA06_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA05_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA04_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA03_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA02_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA10_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA09_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA08_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA07_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA06_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA05_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA04_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA03_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA02_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA10_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA09_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA08_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA07_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA06_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA05_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA04_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA03_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA02_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA10_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA09_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA08_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA07_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA06_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA05_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA04_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA03_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA02_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA10_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA09_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA08_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA07_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA06_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA05_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA04_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA03_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA02_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA10_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA09_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA08_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA07_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA06_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA05_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA04_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA03_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA02_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA10_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA09_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA07_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA08_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA05_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA04_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA03_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA02_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA10_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA09_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA08_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA07_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA06_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA05_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA04_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA03_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA02_INVNO)
        Me.PanelControl3.Controls.Add(Me.TbxA01_CAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA01_NAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA01_OAMT)
        Me.PanelControl3.Controls.Add(Me.TbxA01_PRICE)
        Me.PanelControl3.Controls.Add(Me.TbxA01_PRC)
        Me.PanelControl3.Controls.Add(Me.TbxA01_WT)
        Me.PanelControl3.Controls.Add(Me.TbxA01_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxA01_DONO)
        Me.PanelControl3.Controls.Add(Me.TbxA01_INVNO)
        Me.PanelControl3.Controls.Add(Me.Label37)
        Me.PanelControl3.Controls.Add(Me.Label36)
        Me.PanelControl3.Controls.Add(Me.Label35)
        Me.PanelControl3.Controls.Add(Me.Label34)
        Me.PanelControl3.Controls.Add(Me.Label33)
        Me.PanelControl3.Controls.Add(Me.Label32)
        Me.PanelControl3.Controls.Add(Me.Label30)
        Me.PanelControl3.Controls.Add(Me.Label29)
        Me.PanelControl3.Controls.Add(Me.Label28)
        Me.PanelControl3.Controls.Add(Me.TbxA06_DONO)
        Me.PanelControl3.Location = New System.Drawing.Point(16, 16)
        Me.PanelControl3.LookAndFeel.SkinName = "Liquid Sky"
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(960, 488)
        Me.PanelControl3.TabIndex = 0
        Me.PanelControl3.Text = "PanelControl3"
        '
        'CboA10_Spec
        '
        Me.CboA10_Spec.EditValue = ""
        Me.CboA10_Spec.EnterMoveNextControl = True
        Me.CboA10_Spec.Location = New System.Drawing.Point(168, 336)
        Me.CboA10_Spec.Name = "CboA10_Spec"
        Me.CboA10_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA10_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA10_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA10_Spec.TabIndex = 122
        '
        'CboA09_Spec
        '
        Me.CboA09_Spec.EditValue = ""
        Me.CboA09_Spec.EnterMoveNextControl = True
        Me.CboA09_Spec.Location = New System.Drawing.Point(168, 304)
        Me.CboA09_Spec.Name = "CboA09_Spec"
        Me.CboA09_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA09_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA09_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA09_Spec.TabIndex = 110
        '
        'CboA08_Spec
        '
        Me.CboA08_Spec.EditValue = ""
        Me.CboA08_Spec.EnterMoveNextControl = True
        Me.CboA08_Spec.Location = New System.Drawing.Point(168, 272)
        Me.CboA08_Spec.Name = "CboA08_Spec"
        Me.CboA08_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA08_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA08_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA08_Spec.TabIndex = 98
        '
        'CboA07_Spec
        '
        Me.CboA07_Spec.EditValue = ""
        Me.CboA07_Spec.EnterMoveNextControl = True
        Me.CboA07_Spec.Location = New System.Drawing.Point(168, 240)
        Me.CboA07_Spec.Name = "CboA07_Spec"
        Me.CboA07_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA07_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA07_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA07_Spec.TabIndex = 86
        '
        'CboA06_Spec
        '
        Me.CboA06_Spec.EditValue = ""
        Me.CboA06_Spec.EnterMoveNextControl = True
        Me.CboA06_Spec.Location = New System.Drawing.Point(168, 208)
        Me.CboA06_Spec.Name = "CboA06_Spec"
        Me.CboA06_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA06_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA06_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA06_Spec.TabIndex = 74
        '
        'CboA05_Spec
        '
        Me.CboA05_Spec.EditValue = ""
        Me.CboA05_Spec.EnterMoveNextControl = True
        Me.CboA05_Spec.Location = New System.Drawing.Point(168, 176)
        Me.CboA05_Spec.Name = "CboA05_Spec"
        Me.CboA05_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA05_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA05_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA05_Spec.TabIndex = 62
        '
        'CboA04_Spec
        '
        Me.CboA04_Spec.EditValue = ""
        Me.CboA04_Spec.EnterMoveNextControl = True
        Me.CboA04_Spec.Location = New System.Drawing.Point(168, 144)
        Me.CboA04_Spec.Name = "CboA04_Spec"
        Me.CboA04_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA04_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA04_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA04_Spec.TabIndex = 50
        '
        'CboA03_Spec
        '
        Me.CboA03_Spec.EditValue = ""
        Me.CboA03_Spec.EnterMoveNextControl = True
        Me.CboA03_Spec.Location = New System.Drawing.Point(168, 112)
        Me.CboA03_Spec.Name = "CboA03_Spec"
        Me.CboA03_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA03_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA03_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA03_Spec.TabIndex = 38
        '
        'CboA02_Spec
        '
        Me.CboA02_Spec.EditValue = ""
        Me.CboA02_Spec.EnterMoveNextControl = True
        Me.CboA02_Spec.Location = New System.Drawing.Point(168, 80)
        Me.CboA02_Spec.Name = "CboA02_Spec"
        Me.CboA02_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA02_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA02_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA02_Spec.TabIndex = 26
        '
        'CboA01_Spec
        '
        Me.CboA01_Spec.EditValue = ""
        Me.CboA01_Spec.EnterMoveNextControl = True
        Me.CboA01_Spec.Location = New System.Drawing.Point(168, 48)
        Me.CboA01_Spec.Name = "CboA01_Spec"
        Me.CboA01_Spec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA01_Spec.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA01_Spec.Size = New System.Drawing.Size(112, 20)
        Me.CboA01_Spec.TabIndex = 14
        '
        'CboA10_Size
        '
        Me.CboA10_Size.EditValue = ""
        Me.CboA10_Size.EnterMoveNextControl = True
        Me.CboA10_Size.Location = New System.Drawing.Point(288, 336)
        Me.CboA10_Size.Name = "CboA10_Size"
        Me.CboA10_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA10_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA10_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA10_Size.TabIndex = 123
        '
        'CboA09_Size
        '
        Me.CboA09_Size.EditValue = ""
        Me.CboA09_Size.EnterMoveNextControl = True
        Me.CboA09_Size.Location = New System.Drawing.Point(288, 304)
        Me.CboA09_Size.Name = "CboA09_Size"
        Me.CboA09_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA09_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA09_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA09_Size.TabIndex = 111
        '
        'CboA08_Size
        '
        Me.CboA08_Size.EditValue = ""
        Me.CboA08_Size.EnterMoveNextControl = True
        Me.CboA08_Size.Location = New System.Drawing.Point(288, 272)
        Me.CboA08_Size.Name = "CboA08_Size"
        Me.CboA08_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA08_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA08_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA08_Size.TabIndex = 99
        '
        'CboA07_Size
        '
        Me.CboA07_Size.EditValue = ""
        Me.CboA07_Size.EnterMoveNextControl = True
        Me.CboA07_Size.Location = New System.Drawing.Point(288, 240)
        Me.CboA07_Size.Name = "CboA07_Size"
        Me.CboA07_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA07_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA07_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA07_Size.TabIndex = 87
        '
        'CboA06_Size
        '
        Me.CboA06_Size.EditValue = ""
        Me.CboA06_Size.EnterMoveNextControl = True
        Me.CboA06_Size.Location = New System.Drawing.Point(288, 208)
        Me.CboA06_Size.Name = "CboA06_Size"
        Me.CboA06_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA06_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA06_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA06_Size.TabIndex = 75
        '
        'CboA05_Size
        '
        Me.CboA05_Size.EditValue = ""
        Me.CboA05_Size.EnterMoveNextControl = True
        Me.CboA05_Size.Location = New System.Drawing.Point(288, 176)
        Me.CboA05_Size.Name = "CboA05_Size"
        Me.CboA05_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA05_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA05_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA05_Size.TabIndex = 63
        '
        'CboA04_Size
        '
        Me.CboA04_Size.EditValue = ""
        Me.CboA04_Size.EnterMoveNextControl = True
        Me.CboA04_Size.Location = New System.Drawing.Point(288, 144)
        Me.CboA04_Size.Name = "CboA04_Size"
        Me.CboA04_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA04_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA04_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA04_Size.TabIndex = 51
        '
        'CboA03_Size
        '
        Me.CboA03_Size.EditValue = ""
        Me.CboA03_Size.EnterMoveNextControl = True
        Me.CboA03_Size.Location = New System.Drawing.Point(288, 112)
        Me.CboA03_Size.Name = "CboA03_Size"
        Me.CboA03_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA03_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA03_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA03_Size.TabIndex = 39
        '
        'CboA02_Size
        '
        Me.CboA02_Size.EditValue = ""
        Me.CboA02_Size.EnterMoveNextControl = True
        Me.CboA02_Size.Location = New System.Drawing.Point(288, 80)
        Me.CboA02_Size.Name = "CboA02_Size"
        Me.CboA02_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA02_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA02_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA02_Size.TabIndex = 27
        '
        'CboA01_Size
        '
        Me.CboA01_Size.EditValue = ""
        Me.CboA01_Size.EnterMoveNextControl = True
        Me.CboA01_Size.Location = New System.Drawing.Point(288, 48)
        Me.CboA01_Size.Name = "CboA01_Size"
        Me.CboA01_Size.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboA01_Size.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CboA01_Size.Size = New System.Drawing.Size(128, 20)
        Me.CboA01_Size.TabIndex = 15
        '
        'TbxA10_Desc
        '
        Me.TbxA10_Desc.EditValue = ""
        Me.TbxA10_Desc.EnterMoveNextControl = True
        Me.TbxA10_Desc.Location = New System.Drawing.Point(168, 336)
        Me.TbxA10_Desc.Name = "TbxA10_Desc"
        Me.TbxA10_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA10_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA10_Desc.TabIndex = 124
        '
        'TbxA09_Desc
        '
        Me.TbxA09_Desc.EditValue = ""
        Me.TbxA09_Desc.EnterMoveNextControl = True
        Me.TbxA09_Desc.Location = New System.Drawing.Point(168, 304)
        Me.TbxA09_Desc.Name = "TbxA09_Desc"
        Me.TbxA09_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA09_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA09_Desc.TabIndex = 112
        '
        'TbxA08_Desc
        '
        Me.TbxA08_Desc.EditValue = ""
        Me.TbxA08_Desc.EnterMoveNextControl = True
        Me.TbxA08_Desc.Location = New System.Drawing.Point(168, 272)
        Me.TbxA08_Desc.Name = "TbxA08_Desc"
        Me.TbxA08_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA08_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA08_Desc.TabIndex = 100
        '
        'TbxA07_Desc
        '
        Me.TbxA07_Desc.EditValue = ""
        Me.TbxA07_Desc.EnterMoveNextControl = True
        Me.TbxA07_Desc.Location = New System.Drawing.Point(168, 240)
        Me.TbxA07_Desc.Name = "TbxA07_Desc"
        Me.TbxA07_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA07_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA07_Desc.TabIndex = 88
        '
        'TbxA06_Desc
        '
        Me.TbxA06_Desc.EditValue = ""
        Me.TbxA06_Desc.EnterMoveNextControl = True
        Me.TbxA06_Desc.Location = New System.Drawing.Point(168, 208)
        Me.TbxA06_Desc.Name = "TbxA06_Desc"
        Me.TbxA06_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA06_Desc.TabIndex = 76
        '
        'TbxA05_Desc
        '
        Me.TbxA05_Desc.EditValue = ""
        Me.TbxA05_Desc.EnterMoveNextControl = True
        Me.TbxA05_Desc.Location = New System.Drawing.Point(168, 176)
        Me.TbxA05_Desc.Name = "TbxA05_Desc"
        Me.TbxA05_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA05_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA05_Desc.TabIndex = 64
        '
        'TbxA04_Desc
        '
        Me.TbxA04_Desc.EditValue = ""
        Me.TbxA04_Desc.EnterMoveNextControl = True
        Me.TbxA04_Desc.Location = New System.Drawing.Point(168, 144)
        Me.TbxA04_Desc.Name = "TbxA04_Desc"
        Me.TbxA04_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA04_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA04_Desc.TabIndex = 52
        '
        'TbxA03_Desc
        '
        Me.TbxA03_Desc.EditValue = ""
        Me.TbxA03_Desc.EnterMoveNextControl = True
        Me.TbxA03_Desc.Location = New System.Drawing.Point(168, 112)
        Me.TbxA03_Desc.Name = "TbxA03_Desc"
        Me.TbxA03_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA03_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA03_Desc.TabIndex = 40
        '
        'TbxA02_Desc
        '
        Me.TbxA02_Desc.EditValue = ""
        Me.TbxA02_Desc.EnterMoveNextControl = True
        Me.TbxA02_Desc.Location = New System.Drawing.Point(168, 80)
        Me.TbxA02_Desc.Name = "TbxA02_Desc"
        Me.TbxA02_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA02_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA02_Desc.TabIndex = 28
        '
        'TbxA01_Desc
        '
        Me.TbxA01_Desc.EditValue = ""
        Me.TbxA01_Desc.EnterMoveNextControl = True
        Me.TbxA01_Desc.Location = New System.Drawing.Point(168, 48)
        Me.TbxA01_Desc.Name = "TbxA01_Desc"
        Me.TbxA01_Desc.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_Desc.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_Desc.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_Desc.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_Desc.Size = New System.Drawing.Size(248, 20)
        Me.TbxA01_Desc.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(168, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(248, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "DESCRIPTION"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(288, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "SIZE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label5.Location = New System.Drawing.Point(168, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "SPEC"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(320, 376)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "TOTAL ="
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TbxTWT
        '
        Me.TbxTWT.EditValue = ""
    End Sub

End Class
