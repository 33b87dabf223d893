<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PF006
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxADDRESS1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDUE_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCREDIT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxORDER_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCONTRACT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDO_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDO_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxSERVICE_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxCONSIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxINV_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxDO_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxDO_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSEND_REM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMARKS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSALEMAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents CbxTRAN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxVAT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PF006))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.CbxTRAN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TbxSEND_REM = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMARKS = New DevExpress.XtraEditors.TextEdit
        Me.TbxSALEMAN = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxDUE_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxCREDIT = New DevExpress.XtraEditors.TextEdit
        Me.TbxORDER_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxCONTRACT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDO_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDO_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.CbxSERVICE_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.CbxCONSIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.CbxINV_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.CbxDO_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxDO_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxVAT_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label30 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CbxTRAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSEND_REM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSALEMAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCREDIT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDO_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDO_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxSERVICE_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxINV_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxDO_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDO_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl5.Size = New System.Drawing.Size(944, 56)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "RECNUM"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PF006  D/O Header"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.CbxTRAN_FLAG)
        Me.PanelControl2.Controls.Add(Me.Label18)
        Me.PanelControl2.Controls.Add(Me.Label17)
        Me.PanelControl2.Controls.Add(Me.Label16)
        Me.PanelControl2.Controls.Add(Me.Label15)
        Me.PanelControl2.Controls.Add(Me.Label14)
        Me.PanelControl2.Controls.Add(Me.Label13)
        Me.PanelControl2.Controls.Add(Me.Label12)
        Me.PanelControl2.Controls.Add(Me.Label10)
        Me.PanelControl2.Controls.Add(Me.Label9)
        Me.PanelControl2.Controls.Add(Me.Label8)
        Me.PanelControl2.Controls.Add(Me.Label7)
        Me.PanelControl2.Controls.Add(Me.Label6)
        Me.PanelControl2.Controls.Add(Me.Label5)
        Me.PanelControl2.Controls.Add(Me.Label4)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Controls.Add(Me.TbxSEND_REM)
        Me.PanelControl2.Controls.Add(Me.TbxREMARKS)
        Me.PanelControl2.Controls.Add(Me.TbxSALEMAN)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS2)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS1)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl2.Controls.Add(Me.TbxDUE_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxCREDIT)
        Me.PanelControl2.Controls.Add(Me.TbxORDER_NO)
        Me.PanelControl2.Controls.Add(Me.TbxCONTRACT_NO)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxDO_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxDO_TYPE)
        Me.PanelControl2.Controls.Add(Me.CbxSERVICE_FLAG)
        Me.PanelControl2.Controls.Add(Me.CbxCONSIGN_FLAG)
        Me.PanelControl2.Controls.Add(Me.CbxINV_FLAG)
        Me.PanelControl2.Controls.Add(Me.CbxDO_FLAG)
        Me.PanelControl2.Controls.Add(Me.TbxDO_NO)
        Me.PanelControl2.Controls.Add(Me.TbxVAT_NO)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 72)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(944, 568)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'CbxTRAN_FLAG
        '
        Me.CbxTRAN_FLAG.Location = New System.Drawing.Point(376, 216)
        Me.CbxTRAN_FLAG.Name = "CbxTRAN_FLAG"
        Me.CbxTRAN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxTRAN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxTRAN_FLAG.Properties.Caption = "TRAN-FLAG"
        Me.CbxTRAN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxTRAN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxTRAN_FLAG.Properties.ReadOnly = True
        Me.CbxTRAN_FLAG.Size = New System.Drawing.Size(120, 28)
        Me.CbxTRAN_FLAG.TabIndex = 14
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(64, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 23)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "DO-NO"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(32, 456)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 23)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "SEND-REM"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(40, 416)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "REMARKS"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(40, 376)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "SALEMAN"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(32, 336)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 23)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "ADDRESS2"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(32, 296)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 23)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "ADDRESS1"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(24, 256)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "CUST-NAME"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(40, 216)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 23)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "DUE-DATE"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(576, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "CREDIT"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(296, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 23)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "ORDER-NO"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(16, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 23)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "CONTRACT-NO"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(552, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "CUST-CODE"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(296, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 23)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "OUT-DATE"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(48, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 23)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "DO-DATE"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(568, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "DO-TYPE"
        '
        'TbxSEND_REM
        '
        Me.TbxSEND_REM.EditValue = ""
        Me.TbxSEND_REM.Location = New System.Drawing.Point(120, 456)
        Me.TbxSEND_REM.Name = "TbxSEND_REM"
        Me.TbxSEND_REM.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxSEND_REM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxSEND_REM.Properties.Appearance.Options.UseBackColor = True
        Me.TbxSEND_REM.Properties.Appearance.Options.UseFont = True
        Me.TbxSEND_REM.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSEND_REM.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSEND_REM.Size = New System.Drawing.Size(408, 26)
        Me.TbxSEND_REM.TabIndex = 20
        '
        'TbxREMARKS
        '
        Me.TbxREMARKS.EditValue = ""
        Me.TbxREMARKS.Location = New System.Drawing.Point(120, 416)
        Me.TbxREMARKS.Name = "TbxREMARKS"
        Me.TbxREMARKS.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxREMARKS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMARKS.Properties.Appearance.Options.UseBackColor = True
        Me.TbxREMARKS.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARKS.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARKS.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARKS.Size = New System.Drawing.Size(408, 26)
        Me.TbxREMARKS.TabIndex = 19
        '
        'TbxSALEMAN
        '
        Me.TbxSALEMAN.EditValue = ""
        Me.TbxSALEMAN.Location = New System.Drawing.Point(120, 376)
        Me.TbxSALEMAN.Name = "TbxSALEMAN"
        Me.TbxSALEMAN.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxSALEMAN.Properties.Appearance.Options.UseFont = True
        Me.TbxSALEMAN.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSALEMAN.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSALEMAN.Properties.ReadOnly = True
        Me.TbxSALEMAN.Size = New System.Drawing.Size(408, 26)
        Me.TbxSALEMAN.TabIndex = 18
        '
        'TbxADDRESS2
        '
        Me.TbxADDRESS2.EditValue = ""
        Me.TbxADDRESS2.Location = New System.Drawing.Point(120, 336)
        Me.TbxADDRESS2.Name = "TbxADDRESS2"
        Me.TbxADDRESS2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS2.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS2.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS2.Properties.ReadOnly = True
        Me.TbxADDRESS2.Size = New System.Drawing.Size(408, 26)
        Me.TbxADDRESS2.TabIndex = 17
        '
        'TbxADDRESS1
        '
        Me.TbxADDRESS1.EditValue = ""
        Me.TbxADDRESS1.Location = New System.Drawing.Point(120, 296)
        Me.TbxADDRESS1.Name = "TbxADDRESS1"
        Me.TbxADDRESS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS1.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS1.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS1.Properties.ReadOnly = True
        Me.TbxADDRESS1.Size = New System.Drawing.Size(408, 26)
        Me.TbxADDRESS1.TabIndex = 16
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(120, 256)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Properties.ReadOnly = True
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(408, 26)
        Me.TbxCUST_NAME.TabIndex = 15
        '
        'TbxDUE_DATE
        '
        Me.TbxDUE_DATE.EditValue = "01/01/2005"
        Me.TbxDUE_DATE.Location = New System.Drawing.Point(120, 216)
        Me.TbxDUE_DATE.Name = "TbxDUE_DATE"
        Me.TbxDUE_DATE.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxDUE_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDUE_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxDUE_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDUE_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDUE_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDUE_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxDUE_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxDUE_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDUE_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDUE_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxDUE_DATE.TabIndex = 13
        '
        'TbxCREDIT
        '
        Me.TbxCREDIT.EditValue = ""
        Me.TbxCREDIT.Location = New System.Drawing.Point(640, 176)
        Me.TbxCREDIT.Name = "TbxCREDIT"
        Me.TbxCREDIT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCREDIT.Properties.Appearance.Options.UseFont = True
        Me.TbxCREDIT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCREDIT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCREDIT.Properties.ReadOnly = True
        Me.TbxCREDIT.Size = New System.Drawing.Size(176, 26)
        Me.TbxCREDIT.TabIndex = 12
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.EditValue = ""
        Me.TbxORDER_NO.Location = New System.Drawing.Point(376, 176)
        Me.TbxORDER_NO.Name = "TbxORDER_NO"
        Me.TbxORDER_NO.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxORDER_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxORDER_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxORDER_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxORDER_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxORDER_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxORDER_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxORDER_NO.TabIndex = 11
        '
        'TbxCONTRACT_NO
        '
        Me.TbxCONTRACT_NO.EditValue = ""
        Me.TbxCONTRACT_NO.Location = New System.Drawing.Point(120, 176)
        Me.TbxCONTRACT_NO.Name = "TbxCONTRACT_NO"
        Me.TbxCONTRACT_NO.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxCONTRACT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCONTRACT_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxCONTRACT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCONTRACT_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxCONTRACT_NO.TabIndex = 10
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(640, 136)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Properties.ReadOnly = True
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(176, 26)
        Me.TbxCUST_CODE.TabIndex = 9
        '
        'TbxOUT_DATE
        '
        Me.TbxOUT_DATE.EditValue = "01/01/2005"
        Me.TbxOUT_DATE.Location = New System.Drawing.Point(376, 136)
        Me.TbxOUT_DATE.Name = "TbxOUT_DATE"
        Me.TbxOUT_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOUT_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_DATE.Properties.ReadOnly = True
        Me.TbxOUT_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxOUT_DATE.TabIndex = 8
        '
        'TbxDO_DATE
        '
        Me.TbxDO_DATE.EditValue = "01/01/2005"
        Me.TbxDO_DATE.Location = New System.Drawing.Point(120, 136)
        Me.TbxDO_DATE.Name = "TbxDO_DATE"
        Me.TbxDO_DATE.Properties.Appearance.BackColor = System.Drawing.SystemColors.Window
        Me.TbxDO_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDO_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxDO_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDO_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDO_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDO_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxDO_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxDO_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDO_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDO_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxDO_DATE.TabIndex = 7
        '
        'TbxDO_TYPE
        '
        Me.TbxDO_TYPE.EditValue = ""
        Me.TbxDO_TYPE.Location = New System.Drawing.Point(640, 96)
        Me.TbxDO_TYPE.Name = "TbxDO_TYPE"
        Me.TbxDO_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDO_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxDO_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDO_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDO_TYPE.Properties.ReadOnly = True
        Me.TbxDO_TYPE.Size = New System.Drawing.Size(176, 26)
        Me.TbxDO_TYPE.TabIndex = 6
        '
        'CbxSERVICE_FLAG
        '
        Me.CbxSERVICE_FLAG.Location = New System.Drawing.Point(376, 96)
        Me.CbxSERVICE_FLAG.Name = "CbxSERVICE_FLAG"
        Me.CbxSERVICE_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxSERVICE_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxSERVICE_FLAG.Properties.Caption = "SERVICE-FLAG"
        Me.CbxSERVICE_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxSERVICE_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxSERVICE_FLAG.Properties.ReadOnly = True
        Me.CbxSERVICE_FLAG.Size = New System.Drawing.Size(120, 28)
        Me.CbxSERVICE_FLAG.TabIndex = 5
        '
        'CbxCONSIGN_FLAG
        '
        Me.CbxCONSIGN_FLAG.Location = New System.Drawing.Point(120, 96)
        Me.CbxCONSIGN_FLAG.Name = "CbxCONSIGN_FLAG"
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCONSIGN_FLAG.Properties.Caption = "CONSIGN-FLAG"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCONSIGN_FLAG.Properties.ReadOnly = True
        Me.CbxCONSIGN_FLAG.Size = New System.Drawing.Size(128, 28)
        Me.CbxCONSIGN_FLAG.TabIndex = 4
        '
        'CbxINV_FLAG
        '
        Me.CbxINV_FLAG.Location = New System.Drawing.Point(376, 56)
        Me.CbxINV_FLAG.Name = "CbxINV_FLAG"
        Me.CbxINV_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxINV_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxINV_FLAG.Properties.Caption = "INV-FLAG"
        Me.CbxINV_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxINV_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxINV_FLAG.Properties.ReadOnly = True
        Me.CbxINV_FLAG.Size = New System.Drawing.Size(80, 28)
        Me.CbxINV_FLAG.TabIndex = 3
        '
        'CbxDO_FLAG
        '
        Me.CbxDO_FLAG.Location = New System.Drawing.Point(120, 56)
        Me.CbxDO_FLAG.Name = "CbxDO_FLAG"
        Me.CbxDO_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxDO_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxDO_FLAG.Properties.Caption = "DO-FLAG "
        Me.CbxDO_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxDO_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxDO_FLAG.Properties.ReadOnly = True
        Me.CbxDO_FLAG.Size = New System.Drawing.Size(96, 28)
        Me.CbxDO_FLAG.TabIndex = 2
        '
        'TbxDO_NO
        '
        Me.TbxDO_NO.EditValue = ""
        Me.TbxDO_NO.Location = New System.Drawing.Point(120, 16)
        Me.TbxDO_NO.Name = "TbxDO_NO"
        Me.TbxDO_NO.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxDO_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDO_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxDO_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxDO_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDO_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDO_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxDO_NO.TabIndex = 0
        '
        'TbxVAT_NO
        '
        Me.TbxVAT_NO.EditValue = ""
        Me.TbxVAT_NO.Location = New System.Drawing.Point(376, 16)
        Me.TbxVAT_NO.Name = "TbxVAT_NO"
        Me.TbxVAT_NO.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxVAT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxVAT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxVAT_NO.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(320, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "VAT-NO"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label30)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 656)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl4.TabIndex = 12
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.Location = New System.Drawing.Point(304, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(192, 22)
        Me.TbxUpdateTime.TabIndex = 25
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label30.Location = New System.Drawing.Point(240, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 24)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "วันที่ เวลา"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.Location = New System.Drawing.Point(128, 16)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(104, 22)
        Me.TbxUpdateUser.TabIndex = 24
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(24, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "แก้ไขล่าสุดโดย"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(848, 656)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(112, 48)
        Me.BtnUpdate.TabIndex = 28
        Me.BtnUpdate.Text = "SAVE"
        Me.BtnUpdate.Visible = False
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=workstation01.example;packet size=4096;user id=<db-user>;password=<db-password>;data source" & _
            "=dbserver.example;persist security info=False;initial catalog=SalesDb"
        Me.SqlConnection1.FireInfoMessageEventOnUserErrors = False
        '
        'PF006
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(976, 718)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Name = "PF006"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PF006 - D/O HEADER"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CbxTRAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSEND_REM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSALEMAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCREDIT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDO_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDO_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxSERVICE_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxINV_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxDO_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDO_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
