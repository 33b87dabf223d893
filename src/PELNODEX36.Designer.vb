<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PELNODEX36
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PELNODEX36))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.TbxRCV_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxADJUST_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCHEQUE_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxRCV_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxRCV_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.BtnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADJUST_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHEQUE_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRCV_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label2.Text = "PELNODEX36   Customer Payment by Receipt"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TbxREMARK)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_NO)
        Me.PanelControl1.Controls.Add(Me.TbxADJUST_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxCHEQUE_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxRCV_NO)
        Me.PanelControl1.Controls.Add(Me.Label20)
        Me.PanelControl1.Controls.Add(Me.Label18)
        Me.PanelControl1.Controls.Add(Me.Label17)
        Me.PanelControl1.Controls.Add(Me.Label15)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.Label19)
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 72)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(880, 232)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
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
        Me.TbxREMARK.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMARK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARK.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMARK.Size = New System.Drawing.Size(640, 26)
        Me.TbxREMARK.TabIndex = 8
        '
        'TbxRCV_AMT
        '
        Me.TbxRCV_AMT.EditValue = ""
        Me.TbxRCV_AMT.EnterMoveNextControl = True
        Me.TbxRCV_AMT.Location = New System.Drawing.Point(464, 144)
        Me.TbxRCV_AMT.Name = "TbxRCV_AMT"
        Me.TbxRCV_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRCV_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxRCV_AMT.Properties.Enabled = False
        Me.TbxRCV_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRCV_AMT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxRCV_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_AMT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxRCV_AMT.Properties.Mask.EditMask = "f"
        Me.TbxRCV_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxRCV_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_AMT.TabIndex = 7
        '
        'TbxBILL_NO
        '
        Me.TbxBILL_NO.EditValue = ""
        Me.TbxBILL_NO.EnterMoveNextControl = True
        Me.TbxBILL_NO.Location = New System.Drawing.Point(144, 144)
        Me.TbxBILL_NO.Name = "TbxBILL_NO"
        Me.TbxBILL_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_NO.Properties.Enabled = False
        Me.TbxBILL_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxBILL_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxBILL_NO.Size = New System.Drawing.Size(120, 26)
        Me.TbxBILL_NO.TabIndex = 6
        '
        'TbxADJUST_AMT
        '
        Me.TbxADJUST_AMT.EditValue = ""
        Me.TbxADJUST_AMT.EnterMoveNextControl = True
        Me.TbxADJUST_AMT.Location = New System.Drawing.Point(464, 104)
        Me.TbxADJUST_AMT.Name = "TbxADJUST_AMT"
        Me.TbxADJUST_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADJUST_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxADJUST_AMT.Properties.Enabled = False
        Me.TbxADJUST_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADJUST_AMT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxADJUST_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADJUST_AMT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxADJUST_AMT.Properties.Mask.EditMask = "f"
        Me.TbxADJUST_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxADJUST_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxADJUST_AMT.TabIndex = 5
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
        Me.TbxCHEQUE_AMT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCHEQUE_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCHEQUE_AMT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCHEQUE_AMT.Properties.Mask.EditMask = "f"
        Me.TbxCHEQUE_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCHEQUE_AMT.Size = New System.Drawing.Size(120, 26)
        Me.TbxCHEQUE_AMT.TabIndex = 4
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(272, 64)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.Enabled = False
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(512, 26)
        Me.TbxCUST_NAME.TabIndex = 3
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.EnterMoveNextControl = True
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(144, 64)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.Enabled = False
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(120, 26)
        Me.TbxCUST_CODE.TabIndex = 2
        '
        'TbxRCV_DATE
        '
        Me.TbxRCV_DATE.EditValue = ""
        Me.TbxRCV_DATE.EnterMoveNextControl = True
        Me.TbxRCV_DATE.Location = New System.Drawing.Point(464, 24)
        Me.TbxRCV_DATE.Name = "TbxRCV_DATE"
        Me.TbxRCV_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRCV_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxRCV_DATE.Properties.Enabled = False
        Me.TbxRCV_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRCV_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxRCV_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxRCV_DATE.Properties.Mask.BeepOnError = True
        Me.TbxRCV_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxRCV_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxRCV_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxRCV_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxRCV_DATE.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_DATE.TabIndex = 1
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
        Me.TbxRCV_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxRCV_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRCV_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxRCV_NO.Size = New System.Drawing.Size(120, 26)
        Me.TbxRCV_NO.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(48, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 23)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "RECEIPT NO."
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(48, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 23)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "CUST CODE"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(16, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(128, 23)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "CHEQUE AMOUNT"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(16, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 23)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "BILLING NOTE NO."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(72, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "REMARK"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(360, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(104, 23)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "RECEIPT DATE"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(344, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 23)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "ADJUST AMOUNT"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(336, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 23)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "RECEIPT AMOUNT"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(592, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 23)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "BAHT"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(592, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "BAHT"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Enabled = False
        Me.BtnUpdate.Location = New System.Drawing.Point(616, 312)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(88, 48)
        Me.BtnUpdate.TabIndex = 2
        Me.BtnUpdate.Text = "SAVE"
        '
        'BtnCancel
        '
        Me.BtnCancel.Enabled = False
        Me.BtnCancel.Location = New System.Drawing.Point(712, 312)
        Me.BtnCancel.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnCancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnCancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnCancel.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(88, 48)
        Me.BtnCancel.TabIndex = 3
        Me.BtnCancel.Text = "CANCEL"
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(808, 312)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(88, 48)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "CLEAR"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label27)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 312)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl4.TabIndex = 6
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
        Me.TbxUpdateTime.Properties.Enabled = False
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Properties.LookAndFeel.UseWindowsXPTheme = False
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
        Me.TbxUpdateUser.Properties.Enabled = False
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Properties.LookAndFeel.UseWindowsXPTheme = False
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
        'PELNODEX36
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(914, 384)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnClear)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "PELNODEX36"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX36 - CUSTOMER PAYMENT BY RECEIPT"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADJUST_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHEQUE_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRCV_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxRCV_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxRCV_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADJUST_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TbxREMARK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TbxRCV_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHEQUE_AMT As DevExpress.XtraEditors.TextEdit
End Class
