<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class REF016
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(REF016))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label22 = New System.Windows.Forms.Label
        Me.TbxPaymentDay = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TbxOldAR_AMT = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.rdoSkipHoliday = New DevExpress.XtraEditors.RadioGroup
        Me.Label17 = New System.Windows.Forms.Label
        Me.rdoDelMonth = New DevExpress.XtraEditors.RadioGroup
        Me.Label16 = New System.Windows.Forms.Label
        Me.rdoCreditTerm = New DevExpress.XtraEditors.RadioGroup
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TbxCREDIT_LINE = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.BtnClearAdd = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.Label23 = New System.Windows.Forms.Label
        Me.TbxPaymentDayAdd = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TbxOldAR_AMT_ADD = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.rdoSkipHolidayAdd = New DevExpress.XtraEditors.RadioGroup
        Me.Label20 = New System.Windows.Forms.Label
        Me.rdoDelMonthAdd = New DevExpress.XtraEditors.RadioGroup
        Me.Label21 = New System.Windows.Forms.Label
        Me.rdoCreditTermAdd = New DevExpress.XtraEditors.RadioGroup
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbxCREDIT_LINE_ADD = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.TbxCUST_CODE_ADD = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME_ADD = New DevExpress.XtraEditors.TextEdit
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxPaymentDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOldAR_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoSkipHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDelMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCreditTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCREDIT_LINE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxPaymentDayAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOldAR_AMT_ADD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoSkipHolidayAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDelMonthAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoCreditTermAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCREDIT_LINE_ADD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE_ADD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME_ADD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(936, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "RF016  Credit Term / Credit Line"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.Label22)
        Me.PanelControl1.Controls.Add(Me.TbxPaymentDay)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.TbxOldAR_AMT)
        Me.PanelControl1.Controls.Add(Me.Label18)
        Me.PanelControl1.Controls.Add(Me.rdoSkipHoliday)
        Me.PanelControl1.Controls.Add(Me.Label17)
        Me.PanelControl1.Controls.Add(Me.rdoDelMonth)
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.rdoCreditTerm)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.TbxCREDIT_LINE)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 3)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(912, 317)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(216, 224)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 23)
        Me.Label22.TabIndex = 19
        Me.Label22.Text = "(0 = END OF MONTH)"
        '
        'TbxPaymentDay
        '
        Me.TbxPaymentDay.EditValue = ""
        Me.TbxPaymentDay.EnterMoveNextControl = True
        Me.TbxPaymentDay.Location = New System.Drawing.Point(152, 224)
        Me.TbxPaymentDay.Name = "TbxPaymentDay"
        Me.TbxPaymentDay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxPaymentDay.Properties.Appearance.Options.UseFont = True
        Me.TbxPaymentDay.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxPaymentDay.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxPaymentDay.Properties.Mask.EditMask = "\d|\d\d"
        Me.TbxPaymentDay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPaymentDay.Properties.MaxLength = 2
        Me.TbxPaymentDay.Size = New System.Drawing.Size(56, 26)
        Me.TbxPaymentDay.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(800, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "BAHTS"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(528, 224)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "OLD A/R AMOUNT  "
        '
        'TbxOldAR_AMT
        '
        Me.TbxOldAR_AMT.EditValue = ""
        Me.TbxOldAR_AMT.EnterMoveNextControl = True
        Me.TbxOldAR_AMT.Location = New System.Drawing.Point(648, 224)
        Me.TbxOldAR_AMT.Name = "TbxOldAR_AMT"
        Me.TbxOldAR_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOldAR_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxOldAR_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOldAR_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOldAR_AMT.Properties.Mask.EditMask = "f2"
        Me.TbxOldAR_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOldAR_AMT.Size = New System.Drawing.Size(144, 26)
        Me.TbxOldAR_AMT.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(40, 224)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 24)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "PAYMENT DAY"
        '
        'rdoSkipHoliday
        '
        Me.rdoSkipHoliday.Location = New System.Drawing.Point(152, 184)
        Me.rdoSkipHoliday.Name = "rdoSkipHoliday"
        Me.rdoSkipHoliday.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("NN", "NONE"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PO", "POST-HOLIDAY"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PR", "PRE-HOLIDAY")})
        Me.rdoSkipHoliday.Size = New System.Drawing.Size(376, 32)
        Me.rdoSkipHoliday.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(40, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "SKIP HOLIDAY"
        '
        'rdoDelMonth
        '
        Me.rdoDelMonth.Location = New System.Drawing.Point(152, 144)
        Me.rdoDelMonth.Name = "rdoDelMonth"
        Me.rdoDelMonth.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("IN", "INCLUDE DELIVERY MONTH"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EX", "EXCLUDE DELIVERY MONTH")})
        Me.rdoDelMonth.Size = New System.Drawing.Size(376, 32)
        Me.rdoDelMonth.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(16, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 24)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "DELIVERY-MONTH"
        '
        'rdoCreditTerm
        '
        Me.rdoCreditTerm.Location = New System.Drawing.Point(152, 64)
        Me.rdoCreditTerm.Name = "rdoCreditTerm"
        Me.rdoCreditTerm.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(30, "30"), New DevExpress.XtraEditors.Controls.RadioGroupItem(60, "60"), New DevExpress.XtraEditors.Controls.RadioGroupItem(90, "90"), New DevExpress.XtraEditors.Controls.RadioGroupItem(120, "120")})
        Me.rdoCreditTerm.Size = New System.Drawing.Size(248, 32)
        Me.rdoCreditTerm.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(352, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "BAHTS"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(416, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 23)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "DAYS"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(48, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CREDIT LINE  "
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(40, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "CREDIT TERM "
        '
        'TbxCREDIT_LINE
        '
        Me.TbxCREDIT_LINE.EditValue = ""
        Me.TbxCREDIT_LINE.EnterMoveNextControl = True
        Me.TbxCREDIT_LINE.Location = New System.Drawing.Point(152, 104)
        Me.TbxCREDIT_LINE.Name = "TbxCREDIT_LINE"
        Me.TbxCREDIT_LINE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCREDIT_LINE.Properties.Appearance.Options.UseFont = True
        Me.TbxCREDIT_LINE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCREDIT_LINE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCREDIT_LINE.Properties.Mask.EditMask = "f2"
        Me.TbxCREDIT_LINE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCREDIT_LINE.Size = New System.Drawing.Size(184, 26)
        Me.TbxCREDIT_LINE.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(56, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CUST-CODE   "
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(152, 24)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(96, 26)
        Me.TbxCUST_CODE.TabIndex = 0
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(256, 24)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(608, 26)
        Me.TbxCUST_NAME.TabIndex = 1
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(656, 336)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(88, 48)
        Me.BtnUpdate.TabIndex = 0
        Me.BtnUpdate.Text = "SAVE"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(848, 336)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(88, 48)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(752, 336)
        Me.BtnDelete.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(88, 48)
        Me.BtnDelete.TabIndex = 1
        Me.BtnDelete.Text = "DELETE"
        Me.BtnDelete.Visible = False
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'XtraTabControl1
        '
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
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.ForeColor = System.Drawing.Color.Gray
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.ForeColor = System.Drawing.Color.White
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseForeColor = True
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(16, 72)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(944, 416)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.tabPage1})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage1.Controls.Add(Me.BtnDelete)
        Me.XtraTabPage1.Controls.Add(Me.BtnUpdate)
        Me.XtraTabPage1.Controls.Add(Me.BtnClear)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(935, 382)
        Me.XtraTabPage1.Text = "  Search && Edit  "
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label27)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 336)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(368, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(192, 22)
        Me.TbxUpdateTime.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(240, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 24)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Updated DateTime"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(128, 16)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(104, 22)
        Me.TbxUpdateUser.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(32, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Updated User"
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.BtnClearAdd)
        Me.tabPage1.Controls.Add(Me.PanelControl2)
        Me.tabPage1.Controls.Add(Me.BtnAdd)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(935, 382)
        Me.tabPage1.Text = "  Add  "
        '
        'BtnClearAdd
        '
        Me.BtnClearAdd.Location = New System.Drawing.Point(848, 344)
        Me.BtnClearAdd.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClearAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClearAdd.Name = "BtnClearAdd"
        Me.BtnClearAdd.Size = New System.Drawing.Size(88, 40)
        Me.BtnClearAdd.TabIndex = 1
        Me.BtnClearAdd.Text = "CLEAR"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.Label23)
        Me.PanelControl2.Controls.Add(Me.TbxPaymentDayAdd)
        Me.PanelControl2.Controls.Add(Me.Label9)
        Me.PanelControl2.Controls.Add(Me.Label12)
        Me.PanelControl2.Controls.Add(Me.TbxOldAR_AMT_ADD)
        Me.PanelControl2.Controls.Add(Me.Label19)
        Me.PanelControl2.Controls.Add(Me.rdoSkipHolidayAdd)
        Me.PanelControl2.Controls.Add(Me.Label20)
        Me.PanelControl2.Controls.Add(Me.rdoDelMonthAdd)
        Me.PanelControl2.Controls.Add(Me.Label21)
        Me.PanelControl2.Controls.Add(Me.rdoCreditTermAdd)
        Me.PanelControl2.Controls.Add(Me.Label10)
        Me.PanelControl2.Controls.Add(Me.Label11)
        Me.PanelControl2.Controls.Add(Me.Label13)
        Me.PanelControl2.Controls.Add(Me.Label14)
        Me.PanelControl2.Controls.Add(Me.TbxCREDIT_LINE_ADD)
        Me.PanelControl2.Controls.Add(Me.Label15)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_CODE_ADD)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_NAME_ADD)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 3)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(912, 317)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label23.Location = New System.Drawing.Point(216, 224)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(144, 23)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "(0 = END OF MONTH)"
        '
        'TbxPaymentDayAdd
        '
        Me.TbxPaymentDayAdd.EditValue = ""
        Me.TbxPaymentDayAdd.EnterMoveNextControl = True
        Me.TbxPaymentDayAdd.Location = New System.Drawing.Point(152, 224)
        Me.TbxPaymentDayAdd.Name = "TbxPaymentDayAdd"
        Me.TbxPaymentDayAdd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxPaymentDayAdd.Properties.Appearance.Options.UseFont = True
        Me.TbxPaymentDayAdd.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxPaymentDayAdd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxPaymentDayAdd.Properties.Mask.EditMask = "\d|\d\d"
        Me.TbxPaymentDayAdd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPaymentDayAdd.Properties.MaxLength = 2
        Me.TbxPaymentDayAdd.Size = New System.Drawing.Size(56, 26)
        Me.TbxPaymentDayAdd.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(800, 224)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "BAHTS"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(528, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 23)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "OLD A/R AMOUNT  "
        '
        'TbxOldAR_AMT_ADD
        '
        Me.TbxOldAR_AMT_ADD.EditValue = ""
        Me.TbxOldAR_AMT_ADD.EnterMoveNextControl = True
        Me.TbxOldAR_AMT_ADD.Location = New System.Drawing.Point(648, 224)
        Me.TbxOldAR_AMT_ADD.Name = "TbxOldAR_AMT_ADD"
        Me.TbxOldAR_AMT_ADD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOldAR_AMT_ADD.Properties.Appearance.Options.UseFont = True
        Me.TbxOldAR_AMT_ADD.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOldAR_AMT_ADD.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOldAR_AMT_ADD.Properties.Mask.EditMask = "f2"
        Me.TbxOldAR_AMT_ADD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOldAR_AMT_ADD.Size = New System.Drawing.Size(144, 26)
        Me.TbxOldAR_AMT_ADD.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(40, 224)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 24)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "PAYMENT DAY"
        '
        'rdoSkipHolidayAdd
        '
        Me.rdoSkipHolidayAdd.Location = New System.Drawing.Point(152, 184)
        Me.rdoSkipHolidayAdd.Name = "rdoSkipHolidayAdd"
        Me.rdoSkipHolidayAdd.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("NN", "NONE"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PO", "POST-HOLIDAY"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PR", "PRE-HOLIDAY")})
        Me.rdoSkipHolidayAdd.Size = New System.Drawing.Size(376, 24)
        Me.rdoSkipHolidayAdd.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(40, 184)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 24)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "SKIP HOLIDAY"
        '
        'rdoDelMonthAdd
        '
        Me.rdoDelMonthAdd.Location = New System.Drawing.Point(152, 144)
        Me.rdoDelMonthAdd.Name = "rdoDelMonthAdd"
        Me.rdoDelMonthAdd.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("IN", "INCLUDE DELIVERY MONTH"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EX", "EXCLUDE DELIVERY MONTH")})
        Me.rdoDelMonthAdd.Size = New System.Drawing.Size(376, 24)
        Me.rdoDelMonthAdd.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(16, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 24)
        Me.Label21.TabIndex = 9
        Me.Label21.Text = "DELIVERY-MONTH"
        '
        'rdoCreditTermAdd
        '
        Me.rdoCreditTermAdd.Location = New System.Drawing.Point(152, 64)
        Me.rdoCreditTermAdd.Name = "rdoCreditTermAdd"
        Me.rdoCreditTermAdd.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(30, "30"), New DevExpress.XtraEditors.Controls.RadioGroupItem(60, "60"), New DevExpress.XtraEditors.Controls.RadioGroupItem(90, "90"), New DevExpress.XtraEditors.Controls.RadioGroupItem(120, "120")})
        Me.rdoCreditTermAdd.Size = New System.Drawing.Size(264, 24)
        Me.rdoCreditTermAdd.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(352, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 23)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "BAHTS"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(416, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 23)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "DAYS"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(48, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 23)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "CREDIT LINE  "
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(40, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 23)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "CREDIT TERM "
        '
        'TbxCREDIT_LINE_ADD
        '
        Me.TbxCREDIT_LINE_ADD.EditValue = ""
        Me.TbxCREDIT_LINE_ADD.EnterMoveNextControl = True
        Me.TbxCREDIT_LINE_ADD.Location = New System.Drawing.Point(152, 104)
        Me.TbxCREDIT_LINE_ADD.Name = "TbxCREDIT_LINE_ADD"
        Me.TbxCREDIT_LINE_ADD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCREDIT_LINE_ADD.Properties.Appearance.Options.UseFont = True
        Me.TbxCREDIT_LINE_ADD.Properties.Mask.EditMask = "f2"
        Me.TbxCREDIT_LINE_ADD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCREDIT_LINE_ADD.Size = New System.Drawing.Size(184, 26)
        Me.TbxCREDIT_LINE_ADD.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(56, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 23)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "CUST-CODE   "
        '
        'TbxCUST_CODE_ADD
        '
        Me.TbxCUST_CODE_ADD.EditValue = ""
        Me.TbxCUST_CODE_ADD.EnterMoveNextControl = True
        Me.TbxCUST_CODE_ADD.Location = New System.Drawing.Point(152, 24)
        Me.TbxCUST_CODE_ADD.Name = "TbxCUST_CODE_ADD"
        Me.TbxCUST_CODE_ADD.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxCUST_CODE_ADD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE_ADD.Properties.Appearance.Options.UseBackColor = True
        Me.TbxCUST_CODE_ADD.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE_ADD.Size = New System.Drawing.Size(96, 26)
        Me.TbxCUST_CODE_ADD.TabIndex = 0
        '
        'TbxCUST_NAME_ADD
        '
        Me.TbxCUST_NAME_ADD.EditValue = ""
        Me.TbxCUST_NAME_ADD.Location = New System.Drawing.Point(256, 24)
        Me.TbxCUST_NAME_ADD.Name = "TbxCUST_NAME_ADD"
        Me.TbxCUST_NAME_ADD.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME_ADD.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME_ADD.Size = New System.Drawing.Size(608, 26)
        Me.TbxCUST_NAME_ADD.TabIndex = 1
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(736, 344)
        Me.BtnAdd.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(96, 40)
        Me.BtnAdd.TabIndex = 0
        Me.BtnAdd.Text = "ADD"
        '
        'REF016
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(976, 502)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "REF016"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "REF016 - CREDIT TERM / CREDIT LINE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxPaymentDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOldAR_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoSkipHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDelMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCreditTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCREDIT_LINE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TbxPaymentDayAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOldAR_AMT_ADD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoSkipHolidayAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDelMonthAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoCreditTermAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCREDIT_LINE_ADD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE_ADD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME_ADD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCREDIT_LINE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TbxCREDIT_LINE_ADD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TbxCUST_CODE_ADD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME_ADD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents rdoCreditTerm As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rdoSkipHoliday As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rdoDelMonth As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rdoSkipHolidayAdd As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents rdoDelMonthAdd As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents rdoCreditTermAdd As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TbxOldAR_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TbxOldAR_AMT_ADD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TbxPaymentDayAdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPaymentDay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClearAdd As DevExpress.XtraEditors.SimpleButton
End Class
