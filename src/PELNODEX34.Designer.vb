<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PELNODEX34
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PELNODEX34))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxBILL_REM = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colITEM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTRANS_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTRANS_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAMOUNT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.BtnRowDel = New DevExpress.XtraEditors.SimpleButton
        Me.BtnRowAdd = New DevExpress.XtraEditors.SimpleButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxAmount = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxTransNo = New DevExpress.XtraEditors.TextEdit
        Me.TbxTransType = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxBILL_NO = New DevExpress.XtraEditors.TextEdit
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.DataSet1 = New System.Data.DataSet
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxBILL_REM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTransNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTransType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl5.Size = New System.Drawing.Size(832, 56)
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
        Me.Label2.Text = "PELNODEX34  Edit Billing Note"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TbxBILL_REM)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.BtnRowDel)
        Me.PanelControl1.Controls.Add(Me.BtnRowAdd)
        Me.PanelControl1.Controls.Add(Me.Label33)
        Me.PanelControl1.Controls.Add(Me.Label32)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.TbxAmount)
        Me.PanelControl1.Controls.Add(Me.TbxTotalAMT)
        Me.PanelControl1.Controls.Add(Me.TbxTransNo)
        Me.PanelControl1.Controls.Add(Me.TbxTransType)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_TYPE)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxBILL_NO)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 72)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(832, 536)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxBILL_REM
        '
        Me.TbxBILL_REM.EditValue = ""
        Me.TbxBILL_REM.Location = New System.Drawing.Point(208, 56)
        Me.TbxBILL_REM.Name = "TbxBILL_REM"
        Me.TbxBILL_REM.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_REM.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_REM.Properties.Enabled = False
        Me.TbxBILL_REM.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_REM.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxBILL_REM.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_REM.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxBILL_REM.Size = New System.Drawing.Size(480, 26)
        Me.TbxBILL_REM.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(600, 224)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 23)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "INVOICE-TYPE"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(600, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(144, 23)
        Me.Label12.TabIndex = 87
        Me.Label12.Text = "4 = CREDIT NOTE"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(600, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 23)
        Me.Label10.TabIndex = 86
        Me.Label10.Text = "3 = DEBIT NOTE"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(600, 272)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 23)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "2 = OTHER INVOICE"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(600, 248)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 23)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "1 = INVOICE"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.DataTable1
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(24, 200)
        Me.GridControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(552, 280)
        Me.GridControl1.TabIndex = 11
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4})
        Me.DataTable1.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"TRANS_TYPE", "TRANS_NO"}, True)})
        Me.DataTable1.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2}
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.ColumnName = "TRANS_TYPE"
        '
        'DataColumn2
        '
        Me.DataColumn2.AllowDBNull = False
        Me.DataColumn2.ColumnName = "TRANS_NO"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "AMOUNT"
        Me.DataColumn3.DataType = GetType(Decimal)
        '
        'DataColumn4
        '
        Me.DataColumn4.AutoIncrement = True
        Me.DataColumn4.AutoIncrementSeed = CType(1, Long)
        Me.DataColumn4.ColumnName = "BILL_ITEM"
        Me.DataColumn4.DataType = GetType(Integer)
        '
        'GridView1
        '
        Me.GridView1.ActiveFilterEnabled = False
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colITEM, Me.colTRANS_TYPE, Me.colTRANS_NO, Me.colAMOUNT})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "QTY", CType(Nothing, DevExpress.XtraGrid.Columns.GridColumn), "#")})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowColumnResizing = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 24
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.Default
        '
        'colITEM
        '
        Me.colITEM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colITEM.AppearanceHeader.Options.UseFont = True
        Me.colITEM.AppearanceHeader.Options.UseTextOptions = True
        Me.colITEM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colITEM.Caption = "ITEM"
        Me.colITEM.FieldName = "BILL_ITEM"
        Me.colITEM.Name = "colITEM"
        Me.colITEM.Visible = True
        Me.colITEM.VisibleIndex = 0
        Me.colITEM.Width = 60
        '
        'colTRANS_TYPE
        '
        Me.colTRANS_TYPE.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colTRANS_TYPE.AppearanceHeader.Options.UseFont = True
        Me.colTRANS_TYPE.AppearanceHeader.Options.UseTextOptions = True
        Me.colTRANS_TYPE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTRANS_TYPE.Caption = "INVOICE-TYPE"
        Me.colTRANS_TYPE.FieldName = "TRANS_TYPE"
        Me.colTRANS_TYPE.Name = "colTRANS_TYPE"
        Me.colTRANS_TYPE.Visible = True
        Me.colTRANS_TYPE.VisibleIndex = 1
        Me.colTRANS_TYPE.Width = 120
        '
        'colTRANS_NO
        '
        Me.colTRANS_NO.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colTRANS_NO.AppearanceHeader.Options.UseFont = True
        Me.colTRANS_NO.AppearanceHeader.Options.UseTextOptions = True
        Me.colTRANS_NO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTRANS_NO.Caption = "INVOCIE-NO"
        Me.colTRANS_NO.FieldName = "TRANS_NO"
        Me.colTRANS_NO.Name = "colTRANS_NO"
        Me.colTRANS_NO.Visible = True
        Me.colTRANS_NO.VisibleIndex = 2
        Me.colTRANS_NO.Width = 200
        '
        'colAMOUNT
        '
        Me.colAMOUNT.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colAMOUNT.AppearanceHeader.Options.UseFont = True
        Me.colAMOUNT.AppearanceHeader.Options.UseTextOptions = True
        Me.colAMOUNT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAMOUNT.Caption = "AMOUNT"
        Me.colAMOUNT.FieldName = "AMOUNT"
        Me.colAMOUNT.Name = "colAMOUNT"
        Me.colAMOUNT.Visible = True
        Me.colAMOUNT.VisibleIndex = 3
        Me.colAMOUNT.Width = 136
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'BtnRowDel
        '
        Me.BtnRowDel.Location = New System.Drawing.Point(672, 144)
        Me.BtnRowDel.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnRowDel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnRowDel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRowDel.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnRowDel.Name = "BtnRowDel"
        Me.BtnRowDel.Size = New System.Drawing.Size(75, 40)
        Me.BtnRowDel.TabIndex = 10
        Me.BtnRowDel.Text = "DELETE"
        '
        'BtnRowAdd
        '
        Me.BtnRowAdd.Location = New System.Drawing.Point(584, 144)
        Me.BtnRowAdd.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnRowAdd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnRowAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnRowAdd.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnRowAdd.Name = "BtnRowAdd"
        Me.BtnRowAdd.Size = New System.Drawing.Size(75, 40)
        Me.BtnRowAdd.TabIndex = 9
        Me.BtnRowAdd.Text = "ADD"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label33.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label33.Location = New System.Drawing.Point(408, 136)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(136, 23)
        Me.Label33.TabIndex = 83
        Me.Label33.Text = "TOTAL-AMT"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label32.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label32.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label32.Location = New System.Drawing.Point(208, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(200, 23)
        Me.Label32.TabIndex = 82
        Me.Label32.Text = "INVOICE-NO"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(384, 488)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 23)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "TOTAL"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(88, 136)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "INVOICE-TYPE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 23)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "CUST-CODE"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(48, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "BILL-TYPE"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(320, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 23)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "BILL-DATE"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(56, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 52
        Me.Label1.Text = "BILL-NO"
        '
        'TbxAmount
        '
        Me.TbxAmount.EditValue = ""
        Me.TbxAmount.Location = New System.Drawing.Point(408, 160)
        Me.TbxAmount.Name = "TbxAmount"
        Me.TbxAmount.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxAmount.Properties.Appearance.Options.UseFont = True
        Me.TbxAmount.Properties.Enabled = False
        Me.TbxAmount.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxAmount.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxAmount.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxAmount.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxAmount.Size = New System.Drawing.Size(136, 26)
        Me.TbxAmount.TabIndex = 8
        '
        'TbxTotalAMT
        '
        Me.TbxTotalAMT.EditValue = ""
        Me.TbxTotalAMT.Location = New System.Drawing.Point(440, 488)
        Me.TbxTotalAMT.Name = "TbxTotalAMT"
        Me.TbxTotalAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTotalAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxTotalAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTotalAMT.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxTotalAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTotalAMT.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxTotalAMT.Properties.ReadOnly = True
        Me.TbxTotalAMT.Size = New System.Drawing.Size(136, 26)
        Me.TbxTotalAMT.TabIndex = 12
        '
        'TbxTransNo
        '
        Me.TbxTransNo.EditValue = ""
        Me.TbxTransNo.EnterMoveNextControl = True
        Me.TbxTransNo.Location = New System.Drawing.Point(208, 160)
        Me.TbxTransNo.Name = "TbxTransNo"
        Me.TbxTransNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTransNo.Properties.Appearance.Options.UseFont = True
        Me.TbxTransNo.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTransNo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxTransNo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTransNo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxTransNo.Size = New System.Drawing.Size(200, 26)
        Me.TbxTransNo.TabIndex = 7
        '
        'TbxTransType
        '
        Me.TbxTransType.EditValue = ""
        Me.TbxTransType.EnterMoveNextControl = True
        Me.TbxTransType.Location = New System.Drawing.Point(88, 160)
        Me.TbxTransType.Name = "TbxTransType"
        Me.TbxTransType.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTransType.Properties.Appearance.Options.UseFont = True
        Me.TbxTransType.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTransType.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxTransType.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTransType.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxTransType.Size = New System.Drawing.Size(120, 26)
        Me.TbxTransType.TabIndex = 6
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(208, 96)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.Enabled = False
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(480, 26)
        Me.TbxCUST_NAME.TabIndex = 5
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(128, 96)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.Enabled = False
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(72, 26)
        Me.TbxCUST_CODE.TabIndex = 4
        '
        'TbxBILL_TYPE
        '
        Me.TbxBILL_TYPE.EditValue = ""
        Me.TbxBILL_TYPE.Location = New System.Drawing.Point(128, 56)
        Me.TbxBILL_TYPE.Name = "TbxBILL_TYPE"
        Me.TbxBILL_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_TYPE.Properties.Enabled = False
        Me.TbxBILL_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_TYPE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxBILL_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_TYPE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxBILL_TYPE.Size = New System.Drawing.Size(72, 26)
        Me.TbxBILL_TYPE.TabIndex = 2
        '
        'TbxBILL_DATE
        '
        Me.TbxBILL_DATE.EditValue = "01/01/2005"
        Me.TbxBILL_DATE.Location = New System.Drawing.Point(400, 16)
        Me.TbxBILL_DATE.Name = "TbxBILL_DATE"
        Me.TbxBILL_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_DATE.Properties.Enabled = False
        Me.TbxBILL_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxBILL_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxBILL_DATE.Size = New System.Drawing.Size(104, 26)
        Me.TbxBILL_DATE.TabIndex = 1
        '
        'TbxBILL_NO
        '
        Me.TbxBILL_NO.EditValue = ""
        Me.TbxBILL_NO.EnterMoveNextControl = True
        Me.TbxBILL_NO.Location = New System.Drawing.Point(128, 16)
        Me.TbxBILL_NO.Name = "TbxBILL_NO"
        Me.TbxBILL_NO.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxBILL_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBILL_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxBILL_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxBILL_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBILL_NO.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxBILL_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBILL_NO.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxBILL_NO.Size = New System.Drawing.Size(160, 26)
        Me.TbxBILL_NO.TabIndex = 0
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=workstation.example;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(696, 616)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(152, 48)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'PELNODEX34
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(864, 678)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PELNODEX34"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX34 - EDIT BILLING NOTE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxBILL_REM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTransNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTransType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBILL_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBILL_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents BtnRowDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnRowAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTotalAMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTransNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTransType As DevExpress.XtraEditors.TextEdit
    Friend WithEvents colTRANS_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTRANS_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAMOUNT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colITEM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TbxBILL_REM As DevExpress.XtraEditors.TextEdit
End Class
