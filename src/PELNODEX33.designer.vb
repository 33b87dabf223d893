<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PELNODEX33
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX33))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.tbxEndDate = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxStartDate = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxBILL_REM = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn1 = New System.Data.DataColumn
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.DataSet1 = New System.Data.DataSet
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.BtnClearAdd = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.tbxEndDateAdd = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxStartDateAdd = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TbxBILL_REM_Add = New DevExpress.XtraEditors.TextEdit
        Me.TbxBill_Type_Add = New DevExpress.XtraEditors.TextEdit
        Me.BtnAdd = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.tbxEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbxStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_REM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.tbxEndDateAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbxStartDateAdd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_REM_Add.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBill_Type_Add.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl5.Size = New System.Drawing.Size(904, 56)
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
        Me.Label2.Size = New System.Drawing.Size(720, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PELNODEX33   Bill Type"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.tbxEndDate)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.tbxStartDate)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_REM)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_TYPE)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 16)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(888, 104)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'tbxEndDate
        '
        Me.tbxEndDate.EditValue = ""
        Me.tbxEndDate.EnterMoveNextControl = True
        Me.tbxEndDate.Location = New System.Drawing.Point(296, 64)
        Me.tbxEndDate.Name = "tbxEndDate"
        Me.tbxEndDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.tbxEndDate.Properties.Appearance.Options.UseFont = True
        Me.tbxEndDate.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.tbxEndDate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tbxEndDate.Properties.Mask.EditMask = "\d|\d\d"
        Me.tbxEndDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbxEndDate.Properties.MaxLength = 2
        Me.tbxEndDate.Size = New System.Drawing.Size(96, 26)
        Me.tbxEndDate.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(280, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 23)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "-"
        '
        'tbxStartDate
        '
        Me.tbxStartDate.EditValue = ""
        Me.tbxStartDate.EnterMoveNextControl = True
        Me.tbxStartDate.Location = New System.Drawing.Point(176, 64)
        Me.tbxStartDate.Name = "tbxStartDate"
        Me.tbxStartDate.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.tbxStartDate.Properties.Appearance.Options.UseFont = True
        Me.tbxStartDate.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.tbxStartDate.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tbxStartDate.Properties.Mask.EditMask = "\d|\d\d"
        Me.tbxStartDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbxStartDate.Properties.MaxLength = 2
        Me.tbxStartDate.Size = New System.Drawing.Size(96, 26)
        Me.tbxStartDate.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(32, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 23)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "RANGE INVOICE DAY :"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(224, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 23)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "REMARK"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 23)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "BILL-TYPE"
        '
        'TbxBILL_REM
        '
        Me.TbxBILL_REM.EditValue = ""
        Me.TbxBILL_REM.EnterMoveNextControl = True
        Me.TbxBILL_REM.Location = New System.Drawing.Point(296, 24)
        Me.TbxBILL_REM.Name = "TbxBILL_REM"
        Me.TbxBILL_REM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_REM.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_REM.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_REM.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_REM.Size = New System.Drawing.Size(448, 26)
        Me.TbxBILL_REM.TabIndex = 1
        '
        'TbxBILL_TYPE
        '
        Me.TbxBILL_TYPE.EditValue = ""
        Me.TbxBILL_TYPE.EnterMoveNextControl = True
        Me.TbxBILL_TYPE.Location = New System.Drawing.Point(112, 24)
        Me.TbxBILL_TYPE.Name = "TbxBILL_TYPE"
        Me.TbxBILL_TYPE.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxBILL_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_TYPE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxBILL_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_TYPE.Size = New System.Drawing.Size(88, 26)
        Me.TbxBILL_TYPE.TabIndex = 0
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn2, Me.DataColumn3, Me.DataColumn1})
        Me.DataTable1.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"CUST_CODE"}, True)})
        Me.DataTable1.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn2}
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn2
        '
        Me.DataColumn2.AllowDBNull = False
        Me.DataColumn2.ColumnName = "CUST_CODE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "CUST_NAME"
        '
        'DataColumn1
        '
        Me.DataColumn1.AutoIncrement = True
        Me.DataColumn1.AutoIncrementSeed = CType(1, Long)
        Me.DataColumn1.ColumnName = "ITEM"
        Me.DataColumn1.DataType = GetType(Integer)
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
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
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 72)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(912, 224)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.tabPage1})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage1.Controls.Add(Me.BtnDelete)
        Me.XtraTabPage1.Controls.Add(Me.BtnUpdate)
        Me.XtraTabPage1.Controls.Add(Me.BtnClear)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(903, 190)
        Me.XtraTabPage1.Text = "  Search && Edit  "
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl3.Controls.Add(Me.Label14)
        Me.PanelControl3.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl3.Controls.Add(Me.Label15)
        Me.PanelControl3.Location = New System.Drawing.Point(8, 136)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl3.TabIndex = 1
        Me.PanelControl3.Text = "PanelControl4"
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
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label14.Location = New System.Drawing.Point(240, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 24)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Updated DateTime"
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
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(32, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 24)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Updated User"
        '
        'BtnDelete
        '
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(712, 136)
        Me.BtnDelete.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(88, 48)
        Me.BtnDelete.TabIndex = 1
        Me.BtnDelete.Text = "DELETE"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(616, 136)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(88, 48)
        Me.BtnUpdate.TabIndex = 0
        Me.BtnUpdate.Text = "SAVE"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(808, 136)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(88, 48)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.BtnClearAdd)
        Me.tabPage1.Controls.Add(Me.PanelControl2)
        Me.tabPage1.Controls.Add(Me.BtnAdd)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(903, 190)
        Me.tabPage1.Text = "  Add  "
        '
        'BtnClearAdd
        '
        Me.BtnClearAdd.Location = New System.Drawing.Point(808, 144)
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
        Me.PanelControl2.Controls.Add(Me.tbxEndDateAdd)
        Me.PanelControl2.Controls.Add(Me.Label5)
        Me.PanelControl2.Controls.Add(Me.tbxStartDateAdd)
        Me.PanelControl2.Controls.Add(Me.Label6)
        Me.PanelControl2.Controls.Add(Me.Label8)
        Me.PanelControl2.Controls.Add(Me.Label11)
        Me.PanelControl2.Controls.Add(Me.TbxBILL_REM_Add)
        Me.PanelControl2.Controls.Add(Me.TbxBill_Type_Add)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 16)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(888, 104)
        Me.PanelControl2.TabIndex = 2
        Me.PanelControl2.Text = "PanelControl2"
        '
        'tbxEndDateAdd
        '
        Me.tbxEndDateAdd.EditValue = ""
        Me.tbxEndDateAdd.EnterMoveNextControl = True
        Me.tbxEndDateAdd.Location = New System.Drawing.Point(296, 64)
        Me.tbxEndDateAdd.Name = "tbxEndDateAdd"
        Me.tbxEndDateAdd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.tbxEndDateAdd.Properties.Appearance.Options.UseFont = True
        Me.tbxEndDateAdd.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.tbxEndDateAdd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tbxEndDateAdd.Properties.Mask.EditMask = "\d|\d\d"
        Me.tbxEndDateAdd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbxEndDateAdd.Properties.MaxLength = 2
        Me.tbxEndDateAdd.Size = New System.Drawing.Size(96, 26)
        Me.tbxEndDateAdd.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(280, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 23)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "-"
        '
        'tbxStartDateAdd
        '
        Me.tbxStartDateAdd.EditValue = ""
        Me.tbxStartDateAdd.EnterMoveNextControl = True
        Me.tbxStartDateAdd.Location = New System.Drawing.Point(176, 64)
        Me.tbxStartDateAdd.Name = "tbxStartDateAdd"
        Me.tbxStartDateAdd.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.tbxStartDateAdd.Properties.Appearance.Options.UseFont = True
        Me.tbxStartDateAdd.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.tbxStartDateAdd.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tbxStartDateAdd.Properties.Mask.EditMask = "\d|\d\d"
        Me.tbxStartDateAdd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.tbxStartDateAdd.Properties.MaxLength = 2
        Me.tbxStartDateAdd.Size = New System.Drawing.Size(96, 26)
        Me.tbxStartDateAdd.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(32, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 23)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "RANGE INVOICE DAY :"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(224, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 23)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "REMARK"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(32, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "BILL-TYPE"
        '
        'TbxBILL_REM_Add
        '
        Me.TbxBILL_REM_Add.EditValue = ""
        Me.TbxBILL_REM_Add.EnterMoveNextControl = True
        Me.TbxBILL_REM_Add.Location = New System.Drawing.Point(296, 24)
        Me.TbxBILL_REM_Add.Name = "TbxBILL_REM_Add"
        Me.TbxBILL_REM_Add.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_REM_Add.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_REM_Add.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_REM_Add.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_REM_Add.Size = New System.Drawing.Size(448, 26)
        Me.TbxBILL_REM_Add.TabIndex = 1
        '
        'TbxBill_Type_Add
        '
        Me.TbxBill_Type_Add.EditValue = ""
        Me.TbxBill_Type_Add.EnterMoveNextControl = True
        Me.TbxBill_Type_Add.Location = New System.Drawing.Point(112, 24)
        Me.TbxBill_Type_Add.Name = "TbxBill_Type_Add"
        Me.TbxBill_Type_Add.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxBill_Type_Add.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBill_Type_Add.Properties.Appearance.Options.UseBackColor = True
        Me.TbxBill_Type_Add.Properties.Appearance.Options.UseFont = True
        Me.TbxBill_Type_Add.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBill_Type_Add.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBill_Type_Add.Size = New System.Drawing.Size(88, 26)
        Me.TbxBill_Type_Add.TabIndex = 0
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(704, 144)
        Me.BtnAdd.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(96, 40)
        Me.BtnAdd.TabIndex = 0
        Me.BtnAdd.Text = "ADD"
        '
        'PELNODEX33
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(928, 310)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PELNODEX33"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX33 - BILL TYPE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.tbxEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbxStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_REM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.tbxEndDateAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbxStartDateAdd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_REM_Add.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBill_Type_Add.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TbxBILL_REM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbxStartDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbxEndDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BtnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxEndDateAdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbxStartDateAdd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_REM_Add As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBill_Type_Add As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnClearAdd As DevExpress.XtraEditors.SimpleButton
End Class
