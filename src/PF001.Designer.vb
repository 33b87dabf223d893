Partial Public Class PF001
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TbxMAT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxIN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxLAST_ITEM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGRADE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxWL_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAKER_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxHEAT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCOIL_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxLC_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCONTRACT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxORDER_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxP_REMAIN_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxP_REMAIN_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMAIN_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMAIN_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxST_AREA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSIZE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_SPEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_NO2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxWH_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxHRB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDO_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDO_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMARK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxCONSIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxREWIND_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxOUT_FLAG As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PF001))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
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
        Me.TbxGRADE = New DevExpress.XtraEditors.TextEdit
        Me.TbxWL_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAKER_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxHEAT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxCOIL_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxLC_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxCONTRACT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxORDER_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.CbxIN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxLAST_ITEM = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_NO = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.CbxOUT_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.TbxMAT_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_NO2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxWH_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxHRB = New DevExpress.XtraEditors.TextEdit
        Me.TbxDO_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDO_NO = New DevExpress.XtraEditors.TextEdit
        Me.CbxCONSIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.CbxREWIND_FLAG = New DevExpress.XtraEditors.CheckEdit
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
        Me.TbxP_REMAIN_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxP_REMAIN_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMAIN_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMAIN_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxST_AREA = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxIN_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxID = New DevExpress.XtraEditors.TextEdit
        Me.TbxOD = New DevExpress.XtraEditors.TextEdit
        Me.TbxSIZE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_SPEC = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxOUT_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxWL_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAKER_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEAT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCOIL_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxLC_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxIN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxLAST_ITEM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CbxOUT_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_NO2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxWH_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHRB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDO_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDO_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxREWIND_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxP_REMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxP_REMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxST_AREA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxIN_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSIZE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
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
        Me.PanelControl5.TabIndex = 9
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(568, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PF001  Raw Material"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.Label15)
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
        Me.PanelControl1.Controls.Add(Me.TbxGRADE)
        Me.PanelControl1.Controls.Add(Me.TbxWL_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxMAKER_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxHEAT_NO)
        Me.PanelControl1.Controls.Add(Me.TbxCOIL_NO)
        Me.PanelControl1.Controls.Add(Me.TbxLC_NO)
        Me.PanelControl1.Controls.Add(Me.TbxCONTRACT_NO)
        Me.PanelControl1.Controls.Add(Me.TbxIN_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxORDER_NO)
        Me.PanelControl1.Controls.Add(Me.TbxIN_NO)
        Me.PanelControl1.Controls.Add(Me.TbxIN_TYPE)
        Me.PanelControl1.Controls.Add(Me.CbxIN_FLAG)
        Me.PanelControl1.Controls.Add(Me.TbxLAST_ITEM)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_NO)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 80)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(880, 216)
        Me.PanelControl1.TabIndex = 10
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(544, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 23)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "{1,6}"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(40, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "MAT-NO   "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(616, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "GRADE"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(304, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 23)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "WL-DATE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(8, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 23)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "MAKER-CODE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(608, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 23)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "HEAT-NO"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(312, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 23)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "COIL-NO"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(48, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "LC-NO"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(568, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 23)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "CONTRACT-NO"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(608, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "IN-DATE"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(296, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "ORDER-NO"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(48, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "IN-NO"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(312, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = " IN-TYPE"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(296, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "LAST-ITEM"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxGRADE
        '
        Me.TbxGRADE.EditValue = ""
        Me.TbxGRADE.Location = New System.Drawing.Point(680, 144)
        Me.TbxGRADE.Name = "TbxGRADE"
        Me.TbxGRADE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxGRADE.Properties.Appearance.Options.UseFont = True
        Me.TbxGRADE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxGRADE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxGRADE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxGRADE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxGRADE.Size = New System.Drawing.Size(152, 26)
        Me.TbxGRADE.TabIndex = 14
        '
        'TbxWL_DATE
        '
        Me.TbxWL_DATE.EditValue = "01/01/2005"
        Me.TbxWL_DATE.Location = New System.Drawing.Point(392, 144)
        Me.TbxWL_DATE.Name = "TbxWL_DATE"
        Me.TbxWL_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxWL_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxWL_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxWL_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxWL_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxWL_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxWL_DATE.Size = New System.Drawing.Size(144, 26)
        Me.TbxWL_DATE.TabIndex = 13
        '
        'TbxMAKER_CODE
        '
        Me.TbxMAKER_CODE.EditValue = ""
        Me.TbxMAKER_CODE.Location = New System.Drawing.Point(104, 144)
        Me.TbxMAKER_CODE.Name = "TbxMAKER_CODE"
        Me.TbxMAKER_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAKER_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAKER_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAKER_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAKER_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAKER_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAKER_CODE.Size = New System.Drawing.Size(152, 26)
        Me.TbxMAKER_CODE.TabIndex = 12
        '
        'TbxHEAT_NO
        '
        Me.TbxHEAT_NO.EditValue = ""
        Me.TbxHEAT_NO.Location = New System.Drawing.Point(680, 112)
        Me.TbxHEAT_NO.Name = "TbxHEAT_NO"
        Me.TbxHEAT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxHEAT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxHEAT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxHEAT_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxHEAT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxHEAT_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxHEAT_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxHEAT_NO.TabIndex = 11
        '
        'TbxCOIL_NO
        '
        Me.TbxCOIL_NO.EditValue = ""
        Me.TbxCOIL_NO.Location = New System.Drawing.Point(392, 112)
        Me.TbxCOIL_NO.Name = "TbxCOIL_NO"
        Me.TbxCOIL_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCOIL_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCOIL_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCOIL_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCOIL_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCOIL_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCOIL_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxCOIL_NO.TabIndex = 10
        '
        'TbxLC_NO
        '
        Me.TbxLC_NO.EditValue = ""
        Me.TbxLC_NO.Location = New System.Drawing.Point(104, 112)
        Me.TbxLC_NO.Name = "TbxLC_NO"
        Me.TbxLC_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxLC_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxLC_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxLC_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxLC_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxLC_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxLC_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxLC_NO.TabIndex = 9
        '
        'TbxCONTRACT_NO
        '
        Me.TbxCONTRACT_NO.EditValue = ""
        Me.TbxCONTRACT_NO.Location = New System.Drawing.Point(680, 80)
        Me.TbxCONTRACT_NO.Name = "TbxCONTRACT_NO"
        Me.TbxCONTRACT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCONTRACT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCONTRACT_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxCONTRACT_NO.TabIndex = 8
        '
        'TbxIN_DATE
        '
        Me.TbxIN_DATE.EditValue = "01/01/2005"
        Me.TbxIN_DATE.Location = New System.Drawing.Point(680, 48)
        Me.TbxIN_DATE.Name = "TbxIN_DATE"
        Me.TbxIN_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxIN_DATE.TabIndex = 5
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.EditValue = ""
        Me.TbxORDER_NO.Location = New System.Drawing.Point(392, 80)
        Me.TbxORDER_NO.Name = "TbxORDER_NO"
        Me.TbxORDER_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxORDER_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxORDER_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxORDER_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxORDER_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxORDER_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxORDER_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxORDER_NO.TabIndex = 7
        '
        'TbxIN_NO
        '
        Me.TbxIN_NO.EditValue = ""
        Me.TbxIN_NO.Location = New System.Drawing.Point(104, 80)
        Me.TbxIN_NO.Name = "TbxIN_NO"
        Me.TbxIN_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxIN_NO.TabIndex = 6
        '
        'TbxIN_TYPE
        '
        Me.TbxIN_TYPE.EditValue = ""
        Me.TbxIN_TYPE.Location = New System.Drawing.Point(392, 48)
        Me.TbxIN_TYPE.Name = "TbxIN_TYPE"
        Me.TbxIN_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_TYPE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_TYPE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_TYPE.Size = New System.Drawing.Size(144, 26)
        Me.TbxIN_TYPE.TabIndex = 4
        '
        'CbxIN_FLAG
        '
        Me.CbxIN_FLAG.Location = New System.Drawing.Point(104, 48)
        Me.CbxIN_FLAG.Name = "CbxIN_FLAG"
        Me.CbxIN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxIN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxIN_FLAG.Properties.Caption = "IN-FLAG"
        Me.CbxIN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxIN_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxIN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxIN_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxIN_FLAG.Size = New System.Drawing.Size(75, 28)
        Me.CbxIN_FLAG.TabIndex = 3
        '
        'TbxLAST_ITEM
        '
        Me.TbxLAST_ITEM.EditValue = ""
        Me.TbxLAST_ITEM.Location = New System.Drawing.Point(392, 16)
        Me.TbxLAST_ITEM.Name = "TbxLAST_ITEM"
        Me.TbxLAST_ITEM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxLAST_ITEM.Properties.Appearance.Options.UseFont = True
        Me.TbxLAST_ITEM.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxLAST_ITEM.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxLAST_ITEM.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxLAST_ITEM.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxLAST_ITEM.Size = New System.Drawing.Size(144, 26)
        Me.TbxLAST_ITEM.TabIndex = 2
        '
        'TbxMAT_NO
        '
        Me.TbxMAT_NO.EditValue = ""
        Me.TbxMAT_NO.Location = New System.Drawing.Point(104, 16)
        Me.TbxMAT_NO.Name = "TbxMAT_NO"
        Me.TbxMAT_NO.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxMAT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxMAT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_NO.Size = New System.Drawing.Size(152, 26)
        Me.TbxMAT_NO.TabIndex = 1
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.CbxOUT_FLAG)
        Me.PanelControl2.Controls.Add(Me.Label37)
        Me.PanelControl2.Controls.Add(Me.Label36)
        Me.PanelControl2.Controls.Add(Me.Label35)
        Me.PanelControl2.Controls.Add(Me.Label34)
        Me.PanelControl2.Controls.Add(Me.Label33)
        Me.PanelControl2.Controls.Add(Me.Label32)
        Me.PanelControl2.Controls.Add(Me.Label31)
        Me.PanelControl2.Controls.Add(Me.TbxMAT_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxIN_NO2)
        Me.PanelControl2.Controls.Add(Me.TbxWH_CODE)
        Me.PanelControl2.Controls.Add(Me.TbxHRB)
        Me.PanelControl2.Controls.Add(Me.TbxDO_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxDO_NO)
        Me.PanelControl2.Controls.Add(Me.CbxCONSIGN_FLAG)
        Me.PanelControl2.Controls.Add(Me.CbxREWIND_FLAG)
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
        Me.PanelControl2.Controls.Add(Me.TbxP_REMAIN_WT)
        Me.PanelControl2.Controls.Add(Me.TbxP_REMAIN_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxREMAIN_WT)
        Me.PanelControl2.Controls.Add(Me.TbxREMAIN_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxST_AREA)
        Me.PanelControl2.Controls.Add(Me.TbxIN_WT)
        Me.PanelControl2.Controls.Add(Me.TbxIN_QTY)
        Me.PanelControl2.Controls.Add(Me.TbxID)
        Me.PanelControl2.Controls.Add(Me.TbxOD)
        Me.PanelControl2.Controls.Add(Me.TbxSIZE)
        Me.PanelControl2.Controls.Add(Me.TbxMAT_SPEC)
        Me.PanelControl2.Controls.Add(Me.TbxMAT_CODE)
        Me.PanelControl2.Controls.Add(Me.TbxOUT_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxREMARK)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 304)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(880, 344)
        Me.PanelControl2.TabIndex = 11
        Me.PanelControl2.Text = "PanelControl2"
        '
        'CbxOUT_FLAG
        '
        Me.CbxOUT_FLAG.Location = New System.Drawing.Point(112, 16)
        Me.CbxOUT_FLAG.Name = "CbxOUT_FLAG"
        Me.CbxOUT_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxOUT_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxOUT_FLAG.Properties.Caption = "OUT-FLAG"
        Me.CbxOUT_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxOUT_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxOUT_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxOUT_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxOUT_FLAG.Size = New System.Drawing.Size(75, 28)
        Me.CbxOUT_FLAG.TabIndex = 44
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label37.Location = New System.Drawing.Point(560, 272)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 23)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "MAT-DATE"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label36.Location = New System.Drawing.Point(328, 272)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 23)
        Me.Label36.TabIndex = 42
        Me.Label36.Text = "IN-NO2"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label35.Location = New System.Drawing.Point(32, 272)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 23)
        Me.Label35.TabIndex = 41
        Me.Label35.Text = "WH-CODE"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label34.Location = New System.Drawing.Point(592, 240)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 23)
        Me.Label34.TabIndex = 40
        Me.Label34.Text = "HRB"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label33.Location = New System.Drawing.Point(320, 240)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 23)
        Me.Label33.TabIndex = 39
        Me.Label33.Text = "DO-DATE "
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label32.Location = New System.Drawing.Point(48, 240)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 23)
        Me.Label32.TabIndex = 38
        Me.Label32.Text = "DO-NO"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label31.Location = New System.Drawing.Point(320, 208)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 23)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "REMARK"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxMAT_DATE
        '
        Me.TbxMAT_DATE.EditValue = "01/01/2005"
        Me.TbxMAT_DATE.Location = New System.Drawing.Point(640, 272)
        Me.TbxMAT_DATE.Name = "TbxMAT_DATE"
        Me.TbxMAT_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_DATE.Size = New System.Drawing.Size(168, 26)
        Me.TbxMAT_DATE.TabIndex = 36
        '
        'TbxIN_NO2
        '
        Me.TbxIN_NO2.EditValue = ""
        Me.TbxIN_NO2.Location = New System.Drawing.Point(392, 272)
        Me.TbxIN_NO2.Name = "TbxIN_NO2"
        Me.TbxIN_NO2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_NO2.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_NO2.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_NO2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_NO2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_NO2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_NO2.Size = New System.Drawing.Size(152, 26)
        Me.TbxIN_NO2.TabIndex = 35
        '
        'TbxWH_CODE
        '
        Me.TbxWH_CODE.EditValue = ""
        Me.TbxWH_CODE.Location = New System.Drawing.Point(104, 272)
        Me.TbxWH_CODE.Name = "TbxWH_CODE"
        Me.TbxWH_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxWH_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxWH_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxWH_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxWH_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxWH_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxWH_CODE.Size = New System.Drawing.Size(160, 26)
        Me.TbxWH_CODE.TabIndex = 34
        '
        'TbxHRB
        '
        Me.TbxHRB.EditValue = ""
        Me.TbxHRB.Location = New System.Drawing.Point(640, 240)
        Me.TbxHRB.Name = "TbxHRB"
        Me.TbxHRB.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxHRB.Properties.Appearance.Options.UseFont = True
        Me.TbxHRB.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxHRB.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxHRB.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxHRB.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxHRB.Size = New System.Drawing.Size(168, 26)
        Me.TbxHRB.TabIndex = 33
        '
        'TbxDO_DATE
        '
        Me.TbxDO_DATE.EditValue = "01/01/2005"
        Me.TbxDO_DATE.Location = New System.Drawing.Point(392, 240)
        Me.TbxDO_DATE.Name = "TbxDO_DATE"
        Me.TbxDO_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDO_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDO_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDO_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxDO_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDO_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxDO_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxDO_DATE.TabIndex = 32
        '
        'TbxDO_NO
        '
        Me.TbxDO_NO.EditValue = ""
        Me.TbxDO_NO.Location = New System.Drawing.Point(104, 240)
        Me.TbxDO_NO.Name = "TbxDO_NO"
        Me.TbxDO_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDO_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxDO_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDO_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxDO_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDO_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxDO_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxDO_NO.TabIndex = 31
        '
        'CbxCONSIGN_FLAG
        '
        Me.CbxCONSIGN_FLAG.Location = New System.Drawing.Point(104, 208)
        Me.CbxCONSIGN_FLAG.Name = "CbxCONSIGN_FLAG"
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCONSIGN_FLAG.Properties.Caption = "CONSIGN-FLAG"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxCONSIGN_FLAG.Size = New System.Drawing.Size(120, 28)
        Me.CbxCONSIGN_FLAG.TabIndex = 29
        '
        'CbxREWIND_FLAG
        '
        Me.CbxREWIND_FLAG.Location = New System.Drawing.Point(632, 176)
        Me.CbxREWIND_FLAG.Name = "CbxREWIND_FLAG"
        Me.CbxREWIND_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxREWIND_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxREWIND_FLAG.Properties.Caption = "REWIND-FLAG"
        Me.CbxREWIND_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxREWIND_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxREWIND_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxREWIND_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxREWIND_FLAG.Size = New System.Drawing.Size(120, 28)
        Me.CbxREWIND_FLAG.TabIndex = 28
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label30.Location = New System.Drawing.Point(280, 176)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 27
        Me.Label30.Text = "P-REMAIN-WT"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label29.Location = New System.Drawing.Point(4, 176)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 26
        Me.Label29.Text = "P-REMAIN-QTY"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label28.Location = New System.Drawing.Point(296, 144)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 23)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "REMAIN-WT"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label27.Location = New System.Drawing.Point(16, 144)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 23)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "REMAIN-QTY"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label26.Location = New System.Drawing.Point(568, 80)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 23)
        Me.Label26.TabIndex = 23
        Me.Label26.Text = "ST-AREA"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(336, 120)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 23)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "IN-WT"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label24.Location = New System.Drawing.Point(48, 112)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 23)
        Me.Label24.TabIndex = 21
        Me.Label24.Text = "IN-QTY"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label23.Location = New System.Drawing.Point(360, 80)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 23)
        Me.Label23.TabIndex = 20
        Me.Label23.Text = "ID"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(72, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 23)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "OD"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(592, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 23)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "SIZE"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(304, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 23)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "MAT-SPEC"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(24, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 23)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "MAT-CODE"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(312, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 23)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "OUT-DATE"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxP_REMAIN_WT
        '
        Me.TbxP_REMAIN_WT.EditValue = ""
        Me.TbxP_REMAIN_WT.Location = New System.Drawing.Point(392, 176)
        Me.TbxP_REMAIN_WT.Name = "TbxP_REMAIN_WT"
        Me.TbxP_REMAIN_WT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxP_REMAIN_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxP_REMAIN_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxP_REMAIN_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxP_REMAIN_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxP_REMAIN_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxP_REMAIN_WT.Size = New System.Drawing.Size(152, 26)
        Me.TbxP_REMAIN_WT.TabIndex = 27
        '
        'TbxP_REMAIN_QTY
        '
        Me.TbxP_REMAIN_QTY.EditValue = ""
        Me.TbxP_REMAIN_QTY.Location = New System.Drawing.Point(104, 176)
        Me.TbxP_REMAIN_QTY.Name = "TbxP_REMAIN_QTY"
        Me.TbxP_REMAIN_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxP_REMAIN_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxP_REMAIN_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxP_REMAIN_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxP_REMAIN_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxP_REMAIN_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxP_REMAIN_QTY.Size = New System.Drawing.Size(152, 26)
        Me.TbxP_REMAIN_QTY.TabIndex = 26
        '
        'TbxREMAIN_WT
        '
        Me.TbxREMAIN_WT.EditValue = ""
        Me.TbxREMAIN_WT.Location = New System.Drawing.Point(392, 144)
        Me.TbxREMAIN_WT.Name = "TbxREMAIN_WT"
        Me.TbxREMAIN_WT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMAIN_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxREMAIN_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMAIN_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMAIN_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMAIN_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMAIN_WT.Size = New System.Drawing.Size(152, 26)
        Me.TbxREMAIN_WT.TabIndex = 25
        '
        'TbxREMAIN_QTY
        '
        Me.TbxREMAIN_QTY.EditValue = ""
        Me.TbxREMAIN_QTY.Location = New System.Drawing.Point(104, 144)
        Me.TbxREMAIN_QTY.Name = "TbxREMAIN_QTY"
        Me.TbxREMAIN_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMAIN_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMAIN_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMAIN_QTY.Size = New System.Drawing.Size(152, 26)
        Me.TbxREMAIN_QTY.TabIndex = 24
        '
        'TbxST_AREA
        '
        Me.TbxST_AREA.EditValue = ""
        Me.TbxST_AREA.Location = New System.Drawing.Point(632, 80)
        Me.TbxST_AREA.Name = "TbxST_AREA"
        Me.TbxST_AREA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxST_AREA.Properties.Appearance.Options.UseFont = True
        Me.TbxST_AREA.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxST_AREA.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxST_AREA.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxST_AREA.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxST_AREA.Size = New System.Drawing.Size(168, 26)
        Me.TbxST_AREA.TabIndex = 22
        '
        'TbxIN_WT
        '
        Me.TbxIN_WT.EditValue = ""
        Me.TbxIN_WT.Location = New System.Drawing.Point(392, 112)
        Me.TbxIN_WT.Name = "TbxIN_WT"
        Me.TbxIN_WT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_WT.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_WT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_WT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_WT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_WT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_WT.Size = New System.Drawing.Size(152, 26)
        Me.TbxIN_WT.TabIndex = 23
        '
        'TbxIN_QTY
        '
        Me.TbxIN_QTY.EditValue = ""
        Me.TbxIN_QTY.Location = New System.Drawing.Point(104, 112)
        Me.TbxIN_QTY.Name = "TbxIN_QTY"
        Me.TbxIN_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxIN_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxIN_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxIN_QTY.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxIN_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxIN_QTY.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxIN_QTY.Size = New System.Drawing.Size(152, 26)
        Me.TbxIN_QTY.TabIndex = 22
        '
        'TbxID
        '
        Me.TbxID.EditValue = ""
        Me.TbxID.Location = New System.Drawing.Point(392, 80)
        Me.TbxID.Name = "TbxID"
        Me.TbxID.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxID.Properties.Appearance.Options.UseFont = True
        Me.TbxID.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxID.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxID.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxID.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxID.Size = New System.Drawing.Size(152, 26)
        Me.TbxID.TabIndex = 21
        '
        'TbxOD
        '
        Me.TbxOD.EditValue = ""
        Me.TbxOD.Location = New System.Drawing.Point(104, 80)
        Me.TbxOD.Name = "TbxOD"
        Me.TbxOD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOD.Properties.Appearance.Options.UseFont = True
        Me.TbxOD.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOD.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOD.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOD.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOD.Size = New System.Drawing.Size(152, 26)
        Me.TbxOD.TabIndex = 20
        '
        'TbxSIZE
        '
        Me.TbxSIZE.EditValue = ""
        Me.TbxSIZE.Location = New System.Drawing.Point(632, 48)
        Me.TbxSIZE.Name = "TbxSIZE"
        Me.TbxSIZE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxSIZE.Properties.Appearance.Options.UseFont = True
        Me.TbxSIZE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxSIZE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxSIZE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxSIZE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxSIZE.Size = New System.Drawing.Size(168, 26)
        Me.TbxSIZE.TabIndex = 19
        '
        'TbxMAT_SPEC
        '
        Me.TbxMAT_SPEC.EditValue = ""
        Me.TbxMAT_SPEC.Location = New System.Drawing.Point(392, 48)
        Me.TbxMAT_SPEC.Name = "TbxMAT_SPEC"
        Me.TbxMAT_SPEC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_SPEC.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_SPEC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_SPEC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_SPEC.Size = New System.Drawing.Size(152, 26)
        Me.TbxMAT_SPEC.TabIndex = 18
        '
        'TbxMAT_CODE
        '
        Me.TbxMAT_CODE.EditValue = ""
        Me.TbxMAT_CODE.Location = New System.Drawing.Point(104, 48)
        Me.TbxMAT_CODE.Name = "TbxMAT_CODE"
        Me.TbxMAT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_CODE.Size = New System.Drawing.Size(152, 26)
        Me.TbxMAT_CODE.TabIndex = 17
        '
        'TbxOUT_DATE
        '
        Me.TbxOUT_DATE.EditValue = ""
        Me.TbxOUT_DATE.Location = New System.Drawing.Point(392, 16)
        Me.TbxOUT_DATE.Name = "TbxOUT_DATE"
        Me.TbxOUT_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOUT_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxOUT_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOUT_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxOUT_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOUT_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxOUT_DATE.Size = New System.Drawing.Size(152, 26)
        Me.TbxOUT_DATE.TabIndex = 16
        '
        'TbxREMARK
        '
        Me.TbxREMARK.EditValue = ""
        Me.TbxREMARK.Location = New System.Drawing.Point(392, 208)
        Me.TbxREMARK.Name = "TbxREMARK"
        Me.TbxREMARK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMARK.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARK.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARK.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMARK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARK.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMARK.Size = New System.Drawing.Size(416, 26)
        Me.TbxREMARK.TabIndex = 30
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl3.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl3.Controls.Add(Me.Label39)
        Me.PanelControl3.Controls.Add(Me.Label40)
        Me.PanelControl3.Location = New System.Drawing.Point(16, 664)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl3.TabIndex = 36
        Me.PanelControl3.Text = "PanelControl3"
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
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=WORKSTATION;packet size=4096;user id=USER_ID;password=PASSWORD;data source" & _
            "=DB_SERVER;persist security info=False;initial catalog=DATABASE_NAME"
        '
        'PF001
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(920, 739)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PF001"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PF001 - RAW MATERIAL"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxWL_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAKER_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEAT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCOIL_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxLC_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxIN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxLAST_ITEM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CbxOUT_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_NO2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxWH_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHRB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDO_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDO_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxREWIND_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxP_REMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxP_REMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMAIN_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMAIN_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxST_AREA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxIN_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSIZE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOUT_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
