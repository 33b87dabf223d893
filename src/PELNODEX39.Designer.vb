<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PELNODEX39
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX39))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label5 = New System.Windows.Forms.Label
        Me.TbxLastNo = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TbxRCV_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxADJUST_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCHEQUE_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxRCV_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxRCV_NO = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.LblMessage = New System.Windows.Forms.Label
        Me.TbxMessage = New System.Windows.Forms.TextBox
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New TALRAZO.ReportViewerMini
        Me.btnPaymentCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnReceiptCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxLastNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADJUST_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHEQUE_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.TbxLastNo)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.TbxREMARK)
        Me.PanelControl1.Controls.Add(Me.Label14)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_NO)
        Me.PanelControl1.Controls.Add(Me.TbxADJUST_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxCHEQUE_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_NO)
        Me.PanelControl1.Location = New System.Drawing.Point(40, 32)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 224)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(280, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "LAST RECEIPT NO."
        '
        'TbxLastNo
        '
        Me.TbxLastNo.EditValue = ""
        Me.TbxLastNo.EnterMoveNextControl = True
        Me.TbxLastNo.Location = New System.Drawing.Point(408, 24)
        Me.TbxLastNo.Name = "TbxLastNo"
        Me.TbxLastNo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.TbxLastNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxLastNo.Properties.Appearance.Options.UseBackColor = True
        Me.TbxLastNo.Properties.Appearance.Options.UseFont = True
        Me.TbxLastNo.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxLastNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxLastNo.Properties.ReadOnly = True
        Me.TbxLastNo.Size = New System.Drawing.Size(120, 26)
        Me.TbxLastNo.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(72, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "REMARK"
        '
        'TbxREMARK
        '
        Me.TbxREMARK.EditValue = ""
        Me.TbxREMARK.EnterMoveNextControl = True
        Me.TbxREMARK.Location = New System.Drawing.Point(144, 184)
        Me.TbxREMARK.Name = "TbxREMARK"
        Me.TbxREMARK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMARK.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARK.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARK.Size = New System.Drawing.Size(640, 26)
        Me.TbxREMARK.TabIndex = 9
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(592, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 23)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "BAHT"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(592, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 23)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "BAHT"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(336, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 23)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "RECEIPT AMOUNT"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(16, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 23)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "BILLING NOTE NO."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(344, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "ADJUST AMOUNT"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(16, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 23)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "CHEQUE AMOUNT"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(48, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 23)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "CUST CODE"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(552, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "RECEIPT DATE"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(48, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "RECEIPT NO."
        '
        'TbxRCV_AMT
        '
        Me.TbxRCV_AMT.EditValue = ""
        Me.TbxRCV_AMT.EnterMoveNextControl = True
        Me.TbxRCV_AMT.Location = New System.Drawing.Point(464, 144)
        Me.TbxRCV_AMT.Name = "TbxRCV_AMT"
        Me.TbxRCV_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRCV_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxRCV_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRCV_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_AMT.Properties.Mask.EditMask = "f"
        Me.TbxRCV_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxRCV_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_AMT.TabIndex = 8
        '
        'TbxBILL_NO
        '
        Me.TbxBILL_NO.EditValue = ""
        Me.TbxBILL_NO.EnterMoveNextControl = True
        Me.TbxBILL_NO.Location = New System.Drawing.Point(144, 144)
        Me.TbxBILL_NO.Name = "TbxBILL_NO"
        Me.TbxBILL_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_NO.Size = New System.Drawing.Size(120, 26)
        Me.TbxBILL_NO.TabIndex = 7
        '
        'TbxADJUST_AMT
        '
        Me.TbxADJUST_AMT.EditValue = ""
        Me.TbxADJUST_AMT.EnterMoveNextControl = True
        Me.TbxADJUST_AMT.Location = New System.Drawing.Point(464, 104)
        Me.TbxADJUST_AMT.Name = "TbxADJUST_AMT"
        Me.TbxADJUST_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADJUST_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxADJUST_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADJUST_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADJUST_AMT.Properties.Mask.EditMask = "f"
        Me.TbxADJUST_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxADJUST_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxADJUST_AMT.TabIndex = 6
        '
        'TbxCHEQUE_AMT
        '
        Me.TbxCHEQUE_AMT.EditValue = ""
        Me.TbxCHEQUE_AMT.EnterMoveNextControl = True
        Me.TbxCHEQUE_AMT.Location = New System.Drawing.Point(144, 104)
        Me.TbxCHEQUE_AMT.Name = "TbxCHEQUE_AMT"
        Me.TbxCHEQUE_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCHEQUE_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxCHEQUE_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCHEQUE_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCHEQUE_AMT.Properties.Mask.EditMask = "f"
        Me.TbxCHEQUE_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCHEQUE_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxCHEQUE_AMT.TabIndex = 5
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(272, 64)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(512, 26)
        Me.TbxCUST_NAME.TabIndex = 4
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.EnterMoveNextControl = True
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(144, 64)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(120, 26)
        Me.TbxCUST_CODE.TabIndex = 3
        '
        'TbxRCV_DATE
        '
        Me.TbxRCV_DATE.EditValue = ""
        Me.TbxRCV_DATE.EnterMoveNextControl = True
        Me.TbxRCV_DATE.Location = New System.Drawing.Point(664, 24)
        Me.TbxRCV_DATE.Name = "TbxRCV_DATE"
        Me.TbxRCV_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRCV_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxRCV_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRCV_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_DATE.Properties.Mask.BeepOnError = True
        Me.TbxRCV_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxRCV_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxRCV_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxRCV_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxRCV_DATE.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_DATE.TabIndex = 2
        '
        'TbxRCV_NO
        '
        Me.TbxRCV_NO.EditValue = ""
        Me.TbxRCV_NO.EnterMoveNextControl = True
        Me.TbxRCV_NO.Location = New System.Drawing.Point(144, 24)
        Me.TbxRCV_NO.Name = "TbxRCV_NO"
        Me.TbxRCV_NO.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxRCV_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRCV_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxRCV_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxRCV_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRCV_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_NO.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_NO.TabIndex = 1
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(16, 16)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(888, 56)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PELNODEX39  Create Customer Receipt by Billing Note"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(496, 600)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(88, 48)
        Me.BtnUpdate.TabIndex = 2
        Me.BtnUpdate.Text = "SAVE"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(748, 451)
        Me.btnPrint.LookAndFeel.SkinName = "Liquid Sky"
        Me.btnPrint.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(128, 24)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "VIEW REPORT"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(816, 600)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(88, 48)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "CLEAR"
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label27)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 600)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(464, 48)
        Me.PanelControl4.TabIndex = 5
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(336, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(120, 22)
        Me.TbxUpdateTime.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(216, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 24)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Updated DateTime"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(96, 16)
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
        Me.Label31.Location = New System.Drawing.Point(8, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Updated User"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabControl1.Appearance.Options.UseBackColor = True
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
        Me.XtraTabControl1.Location = New System.Drawing.Point(16, 80)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(888, 512)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.LblMessage)
        Me.XtraTabPage1.Controls.Add(Me.TbxMessage)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(879, 478)
        Me.XtraTabPage1.Text = "  PAGE 1  "
        '
        'LblMessage
        '
        Me.LblMessage.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.LblMessage.Location = New System.Drawing.Point(120, 296)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(168, 23)
        Me.LblMessage.TabIndex = 2
        Me.LblMessage.Text = "NOTE"
        '
        'TbxMessage
        '
        Me.TbxMessage.BackColor = System.Drawing.Color.PaleTurquoise
        Me.TbxMessage.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.TbxMessage.Location = New System.Drawing.Point(120, 320)
        Me.TbxMessage.Multiline = True
        Me.TbxMessage.Name = "TbxMessage"
        Me.TbxMessage.ReadOnly = True
        Me.TbxMessage.Size = New System.Drawing.Size(656, 136)
        Me.TbxMessage.TabIndex = 1
        Me.TbxMessage.TabStop = False
        Me.TbxMessage.Text = vbCrLf & vbTab & "1) หมายเลขใบเสร็จ ให้ผู้ใช้ระบุเอง ระบบจะทำการตรวจสอบจากข้อมูลใบเสร็จอีกที" & vbCrLf & vbTab & "2) ต้องเลือกหมายเลขใบวางบิล BILLING NOTE NO ของลูกค้าให้ถูกต้อง"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage2.Controls.Add(Me.btnPrint)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(879, 478)
        Me.XtraTabPage2.Text = "  PAGE 2  "
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(879, 445)
        Me.ReportViewerMini1.TabIndex = 4
        '
        'btnPaymentCancel
        '
        Me.btnPaymentCancel.Enabled = False
        Me.btnPaymentCancel.Location = New System.Drawing.Point(592, 600)
        Me.btnPaymentCancel.LookAndFeel.SkinName = "Liquid Sky"
        Me.btnPaymentCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnPaymentCancel.Name = "btnPaymentCancel"
        Me.btnPaymentCancel.Size = New System.Drawing.Size(104, 48)
        Me.btnPaymentCancel.TabIndex = 6
        Me.btnPaymentCancel.Text = "CANCEL PAYMENT"
        '
        'btnReceiptCancel
        '
        Me.btnReceiptCancel.Enabled = False
        Me.btnReceiptCancel.Location = New System.Drawing.Point(704, 600)
        Me.btnReceiptCancel.LookAndFeel.SkinName = "Liquid Sky"
        Me.btnReceiptCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnReceiptCancel.Name = "btnReceiptCancel"
        Me.btnReceiptCancel.Size = New System.Drawing.Size(104, 48)
        Me.btnReceiptCancel.TabIndex = 7
        Me.btnReceiptCancel.Text = "CANCEL RECEIPT"
        '
        'PELNODEX39
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(928, 670)
        Me.Controls.Add(Me.btnReceiptCancel)
        Me.Controls.Add(Me.btnPaymentCancel)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.BtnClear)
        Me.Name = "PELNODEX39"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX39 - CREATE RECEIPT BY BILLING NOTE"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxLastNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADJUST_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHEQUE_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage1.PerformLayout()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TbxBILL_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADJUST_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRCV_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRCV_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbxREMARK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TbxCHEQUE_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRCV_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents TbxMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnPaymentCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReceiptCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ReportViewerMini1 As TALRAZO.ReportViewerMini
    Friend WithEvents TbxLastNo As DevExpress.XtraEditors.TextEdit
End Class
