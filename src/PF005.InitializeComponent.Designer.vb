Partial Class PF005
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PF005))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CbxIN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxIN_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxSKID_SIZE = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxPART_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_MC = New DevExpress.XtraEditors.TextEdit
        Me.TbxCOIL_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxDUE_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxCONTRACT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxORDER_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxGRADE = New DevExpress.XtraEditors.TextEdit
        Me.TbxPACK_NO = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label16 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CbxCONSIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_MC = New DevExpress.XtraEditors.TextEdit
        Me.CbxOUT_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxOUT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMAIN_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMAIN_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxST_AREA = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxID = New DevExpress.XtraEditors.TextEdit
        Me.TbxOD = New DevExpress.XtraEditors.TextEdit
        Me.TbxSIZE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_SPEC = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_CODE = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.TbxWH_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxNEW_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxNEW_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxNEW_SIZE = New DevExpress.XtraEditors.TextEdit
        Me.CbxCHGSPEC_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.CbxNEW_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxNEW_SPEC = New DevExpress.XtraEditors.TextEdit
        Me.TbxNEW_MAT = New DevExpress.XtraEditors.TextEdit
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.CbxIN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSKID_SIZE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPART_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_MC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCOIL_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPACK_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_MC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxOUT_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxST_AREA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSIZE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TbxWH_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_SIZE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCHGSPEC_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxNEW_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_SPEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_MAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(16, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(880, 56)
        Me.PanelControl5.TabIndex = 10
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(584, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PF005  Finish Goods"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.GhostWhite
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(368, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "IN-TYPE"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.GhostWhite
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(56, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 23)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "IN-NO"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.GhostWhite
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(616, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 23)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "IN-DATE"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.GhostWhite
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(352, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 23)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "SKID-SIZE"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.GhostWhite
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(40, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 23)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "CUST-CODE"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.GhostWhite
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(600, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "PART-CODE"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.GhostWhite
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(376, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "IN-MC"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.GhostWhite
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(56, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "COIL-NO"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.GhostWhite
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(616, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "DUE-DATE"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.GhostWhite
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(320, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "CONTRACT-NO"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.GhostWhite
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(40, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "ORDER-NO"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.GhostWhite
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(376, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 23)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "GRADE"
        '
        'CbxIN_FLAG
        '
        Me.CbxIN_FLAG.Location = New System.Drawing.Point(704, 144)
        Me.CbxIN_FLAG.Name = "CbxIN_FLAG"
        Me.CbxIN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxIN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxIN_FLAG.Properties.Caption = "IN-FLAG"
        Me.CbxIN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxIN_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxIN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxIN_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxIN_FLAG.Size = New System.Drawing.Size(80, 28)
        Me.CbxIN_FLAG.TabIndex = 14
        '
        'TbxIN_TYPE
        '
        Me.TbxIN_TYPE.EditValue = ""
        Me.TbxIN_TYPE.Location = New System.Drawing.Point(448, 144)
        Me.TbxIN_TYPE.Name = "TbxIN_TYPE"
        Me.TbxIN_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_TYPE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_TYPE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_TYPE.Size = New System.Drawing.Size(133, 26)
        Me.TbxIN_TYPE.TabIndex = 13
        '
        'TbxIN_NO
        '
        Me.TbxIN_NO.EditValue = ""
        Me.TbxIN_NO.Location = New System.Drawing.Point(128, 144)
        Me.TbxIN_NO.Name = "TbxIN_NO"
        Me.TbxIN_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxIN_NO.TabIndex = 12
        '
        'TbxIN_DATE
        '
        Me.TbxIN_DATE.EditValue = "01/01/2005"
        Me.TbxIN_DATE.Location = New System.Drawing.Point(704, 112)
        Me.TbxIN_DATE.Name = "TbxIN_DATE"
        Me.TbxIN_DATE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_DATE.Size = New System.Drawing.Size(133, 26)
        Me.TbxIN_DATE.TabIndex = 11
        '
        'TbxSKID_SIZE
        '
        Me.TbxSKID_SIZE.EditValue = ""
        Me.TbxSKID_SIZE.Location = New System.Drawing.Point(448, 112)
        Me.TbxSKID_SIZE.Name = "TbxSKID_SIZE"
        Me.TbxSKID_SIZE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxSKID_SIZE.Properties.Appearance.Options.UseFont = True
        Me.TbxSKID_SIZE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSKID_SIZE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxSKID_SIZE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSKID_SIZE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxSKID_SIZE.Size = New System.Drawing.Size(133, 26)
        Me.TbxSKID_SIZE.TabIndex = 10
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(128, 112)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(160, 26)
        Me.TbxCUST_CODE.TabIndex = 9
        '
        'TbxPART_CODE
        '
        Me.TbxPART_CODE.EditValue = ""
        Me.TbxPART_CODE.Location = New System.Drawing.Point(704, 80)
        Me.TbxPART_CODE.Name = "TbxPART_CODE"
        Me.TbxPART_CODE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxPART_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxPART_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxPART_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxPART_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxPART_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxPART_CODE.Size = New System.Drawing.Size(136, 26)
        Me.TbxPART_CODE.TabIndex = 8
        '
        'TbxIN_MC
        '
        Me.TbxIN_MC.EditValue = ""
        Me.TbxIN_MC.Location = New System.Drawing.Point(448, 80)
        Me.TbxIN_MC.Name = "TbxIN_MC"
        Me.TbxIN_MC.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_MC.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_MC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_MC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_MC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_MC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_MC.Size = New System.Drawing.Size(136, 26)
        Me.TbxIN_MC.TabIndex = 7
        '
        'TbxCOIL_NO
        '
        Me.TbxCOIL_NO.EditValue = ""
        Me.TbxCOIL_NO.Location = New System.Drawing.Point(128, 80)
        Me.TbxCOIL_NO.Name = "TbxCOIL_NO"
        Me.TbxCOIL_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxCOIL_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCOIL_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCOIL_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCOIL_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCOIL_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCOIL_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxCOIL_NO.TabIndex = 6
        '
        'TbxDUE_DATE
        '
        Me.TbxDUE_DATE.EditValue = "01/01/2005"
        Me.TbxDUE_DATE.Location = New System.Drawing.Point(704, 48)
        Me.TbxDUE_DATE.Name = "TbxDUE_DATE"
        Me.TbxDUE_DATE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxDUE_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDUE_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDUE_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxDUE_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDUE_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxDUE_DATE.Size = New System.Drawing.Size(136, 26)
        Me.TbxDUE_DATE.TabIndex = 5
        '
        'TbxCONTRACT_NO
        '
        Me.TbxCONTRACT_NO.EditValue = ""
        Me.TbxCONTRACT_NO.Location = New System.Drawing.Point(448, 48)
        Me.TbxCONTRACT_NO.Name = "TbxCONTRACT_NO"
        Me.TbxCONTRACT_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxCONTRACT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCONTRACT_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxCONTRACT_NO.TabIndex = 4
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.EditValue = ""
        Me.TbxORDER_NO.Location = New System.Drawing.Point(128, 48)
        Me.TbxORDER_NO.Name = "TbxORDER_NO"
        Me.TbxORDER_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxORDER_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxORDER_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxORDER_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxORDER_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxORDER_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxORDER_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxORDER_NO.TabIndex = 3
        '
        'TbxGRADE
        '
        Me.TbxGRADE.EditValue = ""
        Me.TbxGRADE.Location = New System.Drawing.Point(448, 16)
        Me.TbxGRADE.Name = "TbxGRADE"
        Me.TbxGRADE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxGRADE.Properties.Appearance.Options.UseFont = True
        Me.TbxGRADE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxGRADE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxGRADE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxGRADE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxGRADE.Size = New System.Drawing.Size(136, 26)
        Me.TbxGRADE.TabIndex = 2
        '
        'TbxPACK_NO
        '
        Me.TbxPACK_NO.EditValue = ""
        Me.TbxPACK_NO.Location = New System.Drawing.Point(128, 16)
        Me.TbxPACK_NO.Name = "TbxPACK_NO"
        Me.TbxPACK_NO.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxPACK_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxPACK_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxPACK_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxPACK_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxPACK_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxPACK_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxPACK_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxPACK_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxPACK_NO.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.Label14)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.CbxIN_FLAG)
        Me.PanelControl1.Controls.Add(Me.TbxIN_TYPE)
        Me.PanelControl1.Controls.Add(Me.TbxIN_NO)
        Me.PanelControl1.Controls.Add(Me.TbxIN_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxSKID_SIZE)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxPART_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxIN_MC)
        Me.PanelControl1.Controls.Add(Me.TbxCOIL_NO)
        Me.PanelControl1.Controls.Add(Me.TbxDUE_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxCONTRACT_NO)
        Me.PanelControl1.Controls.Add(Me.TbxORDER_NO)
        Me.PanelControl1.Controls.Add(Me.TbxGRADE)
        Me.PanelControl1.Controls.Add(Me.TbxPACK_NO)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 72)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(880, 216)
        Me.PanelControl1.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.GhostWhite
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(48, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "PACK-NO"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.Label32)
        Me.PanelControl2.Controls.Add(Me.Label31)
        Me.PanelControl2.Controls.Add(Me.Label30)
        Me.PanelControl2.Controls.Add(Me.Label29)
        Me.PanelControl2.Controls.Add(Me.Label28)
        Me.PanelControl2.Controls.Add(Me.Label27)
        Me.PanelControl2.Controls.Add(Me.Label26)
        Me.PanelControl2.Controls.Add(Me.Label25)
        Me.PanelControl2.Controls.Add(Me.Label24)
        Me.PanelControl2.Controls.Add(Me.Label23)
        Me.PanelControl2.Controls.Add(Me.Label22)
        Me.PanelControl2.Controls.Add(Me.Label21)
        Me.PanelControl2.Controls.Add(Me.Label20)
        Me.PanelControl2.Controls.Add(Me.Label19)
        Me.PanelControl2.Controls.Add(Me.Label18)
        Me.PanelControl2.Controls.Add(Me.Label17)
        Me.PanelControl2.Controls.Add(Me.Label15)
        Me.PanelControl2.Controls.Add(Me.CbxCONSIGN_FLAG)
        Me.PanelControl2.Controls.Add(Me.TbxREMARK)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_TYPE)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_MC)
        Me.PanelControl2.Controls.Add(Me.CbxOUT_FLAG)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_NO)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxREMAIN_WT)
        Me.PanelControl2.Controls.Add(Me.TbxREMAIN_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_WT)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxST_AREA)
        Me.PanelControl2.Controls.Add(Me.TbxIN_WT)
        Me.PanelControl2.Controls.Add(Me.TbxIN_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxID)
        Me.PanelControl2.Controls.Add(Me.TbxOD)
        Me.PanelControl2.Controls.Add(Me.TbxSIZE)
        Me.PanelControl2.Controls.Add(Me.TbxMAT_SPEC)
        Me.PanelControl2.Controls.Add(Me.TbxMAT_CODE)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 296)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(880, 248)
        Me.PanelControl2.TabIndex = 12
        Me.PanelControl2.Text = "PanelControl2"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label32.Location = New System.Drawing.Point(368, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 23)
        Me.Label32.TabIndex = 47
        Me.Label32.Text = "MAT-SPEC"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label31.Location = New System.Drawing.Point(376, 208)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 23)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "REMARK"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label30.Location = New System.Drawing.Point(24, 208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 23)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "OUT-TYPE"
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label29.Location = New System.Drawing.Point(632, 176)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(64, 23)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "OUT-MC"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label28.Location = New System.Drawing.Point(40, 176)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(64, 23)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = "OUT-NO"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label27.Location = New System.Drawing.Point(624, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 23)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "OUT-DATE"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label26.Location = New System.Drawing.Point(360, 144)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(88, 23)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "REMAIN-WT"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label25.Location = New System.Drawing.Point(16, 144)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 23)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "REMAIN-QTY"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label24.Location = New System.Drawing.Point(376, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 23)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "OUT-WT"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label23.Location = New System.Drawing.Point(40, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 23)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "OUT-QTY"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(632, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 23)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "ST-AREA"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(392, 80)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(48, 23)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "IN-WT"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(56, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 23)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "IN-QTY"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(416, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 23)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "ID"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(72, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(32, 23)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "OD"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(656, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 23)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "SIZE"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(40, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "MAT-CODE"
        '
        'CbxCONSIGN_FLAG
        '
        Me.CbxCONSIGN_FLAG.Location = New System.Drawing.Point(704, 208)
        Me.CbxCONSIGN_FLAG.Name = "CbxCONSIGN_FLAG"
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCONSIGN_FLAG.Properties.Caption = "CONSIGN-FLAG"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxCONSIGN_FLAG.Size = New System.Drawing.Size(128, 28)
        Me.CbxCONSIGN_FLAG.TabIndex = 31
        '
        'TbxREMARK
        '
        Me.TbxREMARK.EditValue = ""
        Me.TbxREMARK.Location = New System.Drawing.Point(448, 208)
        Me.TbxREMARK.Name = "TbxREMARK"
        Me.TbxREMARK.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxREMARK.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARK.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARK.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMARK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARK.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMARK.Size = New System.Drawing.Size(133, 26)
        Me.TbxREMARK.TabIndex = 30
        '
        'TbxOUT_TYPE
        '
        Me.TbxOUT_TYPE.EditValue = ""
        Me.TbxOUT_TYPE.Location = New System.Drawing.Point(128, 208)
        Me.TbxOUT_TYPE.Name = "TbxOUT_TYPE"
        Me.TbxOUT_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_TYPE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_TYPE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_TYPE.Size = New System.Drawing.Size(160, 26)
        Me.TbxOUT_TYPE.TabIndex = 29
        '
        'TbxOUT_MC
        '
        Me.TbxOUT_MC.EditValue = ""
        Me.TbxOUT_MC.Location = New System.Drawing.Point(704, 176)
        Me.TbxOUT_MC.Name = "TbxOUT_MC"
        Me.TbxOUT_MC.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_MC.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_MC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_MC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_MC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_MC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_MC.Size = New System.Drawing.Size(133, 26)
        Me.TbxOUT_MC.TabIndex = 28
        '
        'CbxOUT_FLAG
        '
        Me.CbxOUT_FLAG.Location = New System.Drawing.Point(448, 176)
        Me.CbxOUT_FLAG.Name = "CbxOUT_FLAG"
        Me.CbxOUT_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxOUT_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxOUT_FLAG.Properties.Caption = "OUT-FLAG"
        Me.CbxOUT_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxOUT_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxOUT_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxOUT_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxOUT_FLAG.Size = New System.Drawing.Size(96, 28)
        Me.CbxOUT_FLAG.TabIndex = 27
        '
        'TbxOUT_NO
        '
        Me.TbxOUT_NO.EditValue = ""
        Me.TbxOUT_NO.Location = New System.Drawing.Point(128, 176)
        Me.TbxOUT_NO.Name = "TbxOUT_NO"
        Me.TbxOUT_NO.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxOUT_NO.TabIndex = 26
        '
        'TbxOUT_DATE
        '
        Me.TbxOUT_DATE.EditValue = "01/01/2005"
        Me.TbxOUT_DATE.Location = New System.Drawing.Point(704, 144)
        Me.TbxOUT_DATE.Name = "TbxOUT_DATE"
        Me.TbxOUT_DATE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_DATE.Size = New System.Drawing.Size(133, 26)
        Me.TbxOUT_DATE.TabIndex = 25
        '
        'TbxREMAIN_WT
        '
        Me.TbxREMAIN_WT.EditValue = ""
        Me.TbxREMAIN_WT.Location = New System.Drawing.Point(448, 144)
        Me.TbxREMAIN_WT.Name = "TbxREMAIN_WT"
        Me.TbxREMAIN_WT.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxREMAIN_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxREMAIN_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMAIN_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMAIN_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMAIN_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMAIN_WT.Size = New System.Drawing.Size(133, 26)
        Me.TbxREMAIN_WT.TabIndex = 24
        '
        'TbxREMAIN_QTY
        '
        Me.TbxREMAIN_QTY.EditValue = ""
        Me.TbxREMAIN_QTY.Location = New System.Drawing.Point(128, 144)
        Me.TbxREMAIN_QTY.Name = "TbxREMAIN_QTY"
        Me.TbxREMAIN_QTY.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxREMAIN_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMAIN_QTY.Size = New System.Drawing.Size(160, 26)
        Me.TbxREMAIN_QTY.TabIndex = 23
        '
        'TbxOUT_WT
        '
        Me.TbxOUT_WT.EditValue = ""
        Me.TbxOUT_WT.Location = New System.Drawing.Point(448, 112)
        Me.TbxOUT_WT.Name = "TbxOUT_WT"
        Me.TbxOUT_WT.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_WT.Size = New System.Drawing.Size(133, 26)
        Me.TbxOUT_WT.TabIndex = 22
        '
        'TbxOUT_QTY
        '
        Me.TbxOUT_QTY.EditValue = ""
        Me.TbxOUT_QTY.Location = New System.Drawing.Point(128, 112)
        Me.TbxOUT_QTY.Name = "TbxOUT_QTY"
        Me.TbxOUT_QTY.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOUT_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_QTY.Size = New System.Drawing.Size(160, 26)
        Me.TbxOUT_QTY.TabIndex = 21
        '
        'TbxST_AREA
        '
        Me.TbxST_AREA.EditValue = ""
        Me.TbxST_AREA.Location = New System.Drawing.Point(704, 80)
        Me.TbxST_AREA.Name = "TbxST_AREA"
        Me.TbxST_AREA.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxST_AREA.Properties.Appearance.Options.UseFont = True
        Me.TbxST_AREA.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxST_AREA.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxST_AREA.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxST_AREA.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxST_AREA.Size = New System.Drawing.Size(133, 26)
        Me.TbxST_AREA.TabIndex = 20
        '
        'TbxIN_WT
        '
        Me.TbxIN_WT.EditValue = ""
        Me.TbxIN_WT.Location = New System.Drawing.Point(448, 80)
        Me.TbxIN_WT.Name = "TbxIN_WT"
        Me.TbxIN_WT.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_WT.Size = New System.Drawing.Size(133, 26)
        Me.TbxIN_WT.TabIndex = 19
        '
        'TbxIN_QTY
        '
        Me.TbxIN_QTY.EditValue = ""
        Me.TbxIN_QTY.Location = New System.Drawing.Point(128, 80)
        Me.TbxIN_QTY.Name = "TbxIN_QTY"
        Me.TbxIN_QTY.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxIN_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_QTY.Size = New System.Drawing.Size(160, 26)
        Me.TbxIN_QTY.TabIndex = 18
        '
        'TbxID
        '
        Me.TbxID.EditValue = ""
        Me.TbxID.Location = New System.Drawing.Point(448, 48)
        Me.TbxID.Name = "TbxID"
        Me.TbxID.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxID.Properties.Appearance.Options.UseFont = True
        Me.TbxID.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxID.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxID.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxID.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxID.Size = New System.Drawing.Size(133, 26)
        Me.TbxID.TabIndex = 17
        '
        'TbxOD
        '
        Me.TbxOD.EditValue = ""
        Me.TbxOD.Location = New System.Drawing.Point(128, 48)
        Me.TbxOD.Name = "TbxOD"
        Me.TbxOD.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxOD.Properties.Appearance.Options.UseFont = True
        Me.TbxOD.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOD.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOD.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOD.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOD.Size = New System.Drawing.Size(160, 26)
        Me.TbxOD.TabIndex = 16
        '
        'TbxSIZE
        '
        Me.TbxSIZE.EditValue = ""
        Me.TbxSIZE.Location = New System.Drawing.Point(704, 16)
        Me.TbxSIZE.Name = "TbxSIZE"
        Me.TbxSIZE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxSIZE.Properties.Appearance.Options.UseFont = True
        Me.TbxSIZE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSIZE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxSIZE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSIZE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxSIZE.Size = New System.Drawing.Size(133, 26)
        Me.TbxSIZE.TabIndex = 15
        '
        'TbxMAT_SPEC
        '
        Me.TbxMAT_SPEC.EditValue = ""
        Me.TbxMAT_SPEC.Location = New System.Drawing.Point(448, 16)
        Me.TbxMAT_SPEC.Name = "TbxMAT_SPEC"
        Me.TbxMAT_SPEC.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxMAT_SPEC.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_SPEC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_SPEC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_SPEC.Size = New System.Drawing.Size(133, 26)
        Me.TbxMAT_SPEC.TabIndex = 14
        '
        'TbxMAT_CODE
        '
        Me.TbxMAT_CODE.EditValue = ""
        Me.TbxMAT_CODE.Location = New System.Drawing.Point(128, 16)
        Me.TbxMAT_CODE.Name = "TbxMAT_CODE"
        Me.TbxMAT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxMAT_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_CODE.Size = New System.Drawing.Size(160, 26)
        Me.TbxMAT_CODE.TabIndex = 13
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.Label38)
        Me.PanelControl3.Controls.Add(Me.Label37)
        Me.PanelControl3.Controls.Add(Me.Label36)
        Me.PanelControl3.Controls.Add(Me.Label35)
        Me.PanelControl3.Controls.Add(Me.Label34)
        Me.PanelControl3.Controls.Add(Me.Label33)
        Me.PanelControl3.Controls.Add(Me.TbxWH_CODE)
        Me.PanelControl3.Controls.Add(Me.TbxNEW_WT)
        Me.PanelControl3.Controls.Add(Me.TbxNEW_QTY)
        Me.PanelControl3.Controls.Add(Me.TbxNEW_SIZE)
        Me.PanelControl3.Controls.Add(Me.CbxCHGSPEC_FLAG)
        Me.PanelControl3.Controls.Add(Me.CbxNEW_FLAG)
        Me.PanelControl3.Controls.Add(Me.TbxNEW_SPEC)
        Me.PanelControl3.Controls.Add(Me.TbxNEW_MAT)
        Me.PanelControl3.Location = New System.Drawing.Point(16, 552)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(880, 104)
        Me.PanelControl3.TabIndex = 13
        Me.PanelControl3.Text = "PanelControl3"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label38.Location = New System.Drawing.Point(624, 72)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 23)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "WH-CODE"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label37.Location = New System.Drawing.Point(368, 72)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 23)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "NEW-WT"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label36.Location = New System.Drawing.Point(48, 72)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(72, 23)
        Me.Label36.TabIndex = 11
        Me.Label36.Text = "NEW-QTY"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label35.Location = New System.Drawing.Point(48, 40)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 23)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "NEW-SIZE"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label34.Location = New System.Drawing.Point(360, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 23)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "NEW-SPEC"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label33.Location = New System.Drawing.Point(48, 8)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 23)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "NEW-MAT"
        '
        'TbxWH_CODE
        '
        Me.TbxWH_CODE.EditValue = ""
        Me.TbxWH_CODE.Location = New System.Drawing.Point(704, 72)
        Me.TbxWH_CODE.Name = "TbxWH_CODE"
        Me.TbxWH_CODE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxWH_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxWH_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxWH_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxWH_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxWH_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxWH_CODE.Size = New System.Drawing.Size(136, 26)
        Me.TbxWH_CODE.TabIndex = 40
        '
        'TbxNEW_WT
        '
        Me.TbxNEW_WT.EditValue = ""
        Me.TbxNEW_WT.Location = New System.Drawing.Point(440, 72)
        Me.TbxNEW_WT.Name = "TbxNEW_WT"
        Me.TbxNEW_WT.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxNEW_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxNEW_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxNEW_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxNEW_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxNEW_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxNEW_WT.Size = New System.Drawing.Size(136, 26)
        Me.TbxNEW_WT.TabIndex = 39
        '
        'TbxNEW_QTY
        '
        Me.TbxNEW_QTY.EditValue = ""
        Me.TbxNEW_QTY.Location = New System.Drawing.Point(128, 72)
        Me.TbxNEW_QTY.Name = "TbxNEW_QTY"
        Me.TbxNEW_QTY.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxNEW_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxNEW_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxNEW_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxNEW_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxNEW_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxNEW_QTY.Size = New System.Drawing.Size(160, 26)
        Me.TbxNEW_QTY.TabIndex = 38
        '
        'TbxNEW_SIZE
        '
        Me.TbxNEW_SIZE.EditValue = ""
        Me.TbxNEW_SIZE.Location = New System.Drawing.Point(128, 40)
        Me.TbxNEW_SIZE.Name = "TbxNEW_SIZE"
        Me.TbxNEW_SIZE.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxNEW_SIZE.Properties.Appearance.Options.UseFont = True
        Me.TbxNEW_SIZE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxNEW_SIZE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxNEW_SIZE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxNEW_SIZE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxNEW_SIZE.Size = New System.Drawing.Size(160, 26)
        Me.TbxNEW_SIZE.TabIndex = 35
        '
        'CbxCHGSPEC_FLAG
        '
        Me.CbxCHGSPEC_FLAG.Location = New System.Drawing.Point(704, 40)
        Me.CbxCHGSPEC_FLAG.Name = "CbxCHGSPEC_FLAG"
        Me.CbxCHGSPEC_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCHGSPEC_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCHGSPEC_FLAG.Properties.Caption = "CHGSPEC-FLAG"
        Me.CbxCHGSPEC_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCHGSPEC_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxCHGSPEC_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCHGSPEC_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxCHGSPEC_FLAG.Size = New System.Drawing.Size(136, 28)
        Me.CbxCHGSPEC_FLAG.TabIndex = 37
        '
        'CbxNEW_FLAG
        '
        Me.CbxNEW_FLAG.Location = New System.Drawing.Point(440, 40)
        Me.CbxNEW_FLAG.Name = "CbxNEW_FLAG"
        Me.CbxNEW_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxNEW_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxNEW_FLAG.Properties.Caption = "NEW-FLAG"
        Me.CbxNEW_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxNEW_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxNEW_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxNEW_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxNEW_FLAG.Size = New System.Drawing.Size(96, 28)
        Me.CbxNEW_FLAG.TabIndex = 36
        '
        'TbxNEW_SPEC
        '
        Me.TbxNEW_SPEC.EditValue = ""
        Me.TbxNEW_SPEC.Location = New System.Drawing.Point(440, 8)
        Me.TbxNEW_SPEC.Name = "TbxNEW_SPEC"
        Me.TbxNEW_SPEC.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxNEW_SPEC.Properties.Appearance.Options.UseFont = True
        Me.TbxNEW_SPEC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxNEW_SPEC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxNEW_SPEC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxNEW_SPEC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxNEW_SPEC.Size = New System.Drawing.Size(128, 26)
        Me.TbxNEW_SPEC.TabIndex = 33
        '
        'TbxNEW_MAT
        '
        Me.TbxNEW_MAT.EditValue = ""
        Me.TbxNEW_MAT.Location = New System.Drawing.Point(128, 8)
        Me.TbxNEW_MAT.Name = "TbxNEW_MAT"
        Me.TbxNEW_MAT.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TbxNEW_MAT.Properties.Appearance.Options.UseFont = True
        Me.TbxNEW_MAT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxNEW_MAT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxNEW_MAT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxNEW_MAT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxNEW_MAT.Size = New System.Drawing.Size(160, 26)
        Me.TbxNEW_MAT.TabIndex = 32
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source" & _
            "=dbserver.example;persist security info=False;initial catalog=StockDb"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label39)
        Me.PanelControl4.Controls.Add(Me.Label40)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 664)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl4.TabIndex = 37
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = "TbxUpdateTime"
        Me.TbxUpdateTime.Location = New System.Drawing.Point(336, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(136, 22)
        Me.TbxUpdateTime.TabIndex = 39
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = "TbxUpdateUser"
        Me.TbxUpdateUser.Location = New System.Drawing.Point(120, 16)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(128, 22)
        Me.TbxUpdateUser.TabIndex = 38
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label39.Location = New System.Drawing.Point(272, 16)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 23)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "วันที่ เวลา"
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label40.Location = New System.Drawing.Point(24, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "แก้ไขล่าสุดโดย"
        '
        'PF005
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(912, 726)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PF005"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PF005 - FINISH GOODS"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.CbxIN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSKID_SIZE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPART_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_MC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCOIL_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPACK_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_MC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxOUT_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxST_AREA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSIZE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.TbxWH_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_SIZE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCHGSPEC_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxNEW_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_SPEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_MAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
