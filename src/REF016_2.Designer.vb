<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class REF016_2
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

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents colCUST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCUST_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCREDIT_TERM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCREDIT_LINE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPAYMENT_DAY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDELIVERY_MONTH_OPTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSKIP_HOLIDAY_OPTION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOLD_AR_AMT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResTerm As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ResDecimal2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResDelivery As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents ResHoliday As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
    Friend WithEvents ResDay As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResDeli As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ResHoli As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ResCust As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TbxPaymentDay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TbxOldAR_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rdoSkipHoliday As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rdoDelMonth As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxCreditTerm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOldCustCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LupCust_Code As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TbxCust_Code As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCREDIT_LINE As DevExpress.XtraEditors.TextEdit

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(REF016_2))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.LupCust_Code = New DevExpress.XtraEditors.LookUpEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colCUST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResCust = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colCUST_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCREDIT_TERM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResTerm = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colCREDIT_LINE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResDecimal2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colPAYMENT_DAY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResDay = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDELIVERY_MONTH_OPTION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResDeli = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colSKIP_HOLIDAY_OPTION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResHoli = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colOLD_AR_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResDelivery = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.ResHoliday = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.DataSet1 = New System.Data.DataSet
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.TbxCust_Code = New DevExpress.XtraEditors.TextEdit
        Me.TbxOldCustCode = New DevExpress.XtraEditors.TextEdit
        Me.TbxCreditTerm = New DevExpress.XtraEditors.TextEdit
        Me.BtnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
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
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TbxCREDIT_LINE = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.LupCust_Code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResCust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResTerm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDecimal2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDeli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResHoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxCust_Code.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOldCustCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCreditTerm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPaymentDay.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOldAR_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoSkipHoliday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rdoDelMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCREDIT_LINE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Controls.Add(Me.LupCust_Code)
        Me.PanelControl5.Location = New System.Drawing.Point(16, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(976, 56)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(424, 40)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "RF016  Credit Term / Credit Line"
        '
        'LupCust_Code
        '
        Me.LupCust_Code.EnterMoveNextControl = True
        Me.LupCust_Code.Location = New System.Drawing.Point(456, 24)
        Me.LupCust_Code.Name = "LupCust_Code"
        Me.LupCust_Code.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LupCust_Code.Properties.Appearance.Options.UseFont = True
        Me.LupCust_Code.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LupCust_Code.Properties.NullText = ""
        Me.LupCust_Code.Size = New System.Drawing.Size(96, 26)
        Me.LupCust_Code.TabIndex = 1
        Me.LupCust_Code.Visible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 216)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(976, 360)
        Me.PanelControl1.TabIndex = 2
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = Nothing
        Me.GridControl1.DataSource = Me.DataTable1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Enabled = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResTerm, Me.ResDecimal2, Me.ResDelivery, Me.ResHoliday, Me.ResDay, Me.ResDeli, Me.ResHoli, Me.ResCust})
        Me.GridControl1.Size = New System.Drawing.Size(972, 356)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10})
        Me.DataTable1.Constraints.AddRange(New System.Data.Constraint() {New System.Data.UniqueConstraint("Constraint1", New String() {"CUST_CODE"}, True)})
        Me.DataTable1.PrimaryKey = New System.Data.DataColumn() {Me.DataColumn1}
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.AllowDBNull = False
        Me.DataColumn1.ColumnName = "CUST_CODE"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "CUST_NAME"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "CREDIT_TERM"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "CREDIT_LINE"
        Me.DataColumn4.DataType = GetType(Decimal)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "PAYMENT_DAY"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "DELIVERY_MONTH_OPTION"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "SKIP_HOLIDAY_OPTION"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "OLD_AR_AMT"
        Me.DataColumn8.DataType = GetType(Decimal)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "USER_ID"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "UPDATE_DATE"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCUST_CODE, Me.colCUST_NAME, Me.colCREDIT_TERM, Me.colCREDIT_LINE, Me.colPAYMENT_DAY, Me.colDELIVERY_MONTH_OPTION, Me.colSKIP_HOLIDAY_OPTION, Me.colOLD_AR_AMT, Me.colUSER_ID, Me.colUPDATE_DATE})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colCUST_CODE
        '
        Me.colCUST_CODE.Caption = "Customer Code"
        Me.colCUST_CODE.ColumnEdit = Me.ResCust
        Me.colCUST_CODE.FieldName = "CUST_CODE"
        Me.colCUST_CODE.Name = "colCUST_CODE"
        Me.colCUST_CODE.Visible = True
        Me.colCUST_CODE.VisibleIndex = 0
        Me.colCUST_CODE.Width = 99
        '
        'ResCust
        '
        Me.ResCust.AutoHeight = False
        Me.ResCust.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResCust.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CUST_CODE", "Customer Code", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CUST_NAME", "Customer Name", 50)})
        Me.ResCust.Name = "ResCust"
        '
        'colCUST_NAME
        '
        Me.colCUST_NAME.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colCUST_NAME.AppearanceCell.Options.UseBackColor = True
        Me.colCUST_NAME.Caption = "Customer Name"
        Me.colCUST_NAME.FieldName = "CUST_NAME"
        Me.colCUST_NAME.Name = "colCUST_NAME"
        Me.colCUST_NAME.OptionsColumn.AllowEdit = False
        Me.colCUST_NAME.OptionsColumn.AllowFocus = False
        Me.colCUST_NAME.Visible = True
        Me.colCUST_NAME.VisibleIndex = 1
        Me.colCUST_NAME.Width = 123
        '
        'colCREDIT_TERM
        '
        Me.colCREDIT_TERM.Caption = "Credit Term"
        Me.colCREDIT_TERM.ColumnEdit = Me.ResTerm
        Me.colCREDIT_TERM.FieldName = "CREDIT_TERM"
        Me.colCREDIT_TERM.Name = "colCREDIT_TERM"
        Me.colCREDIT_TERM.Visible = True
        Me.colCREDIT_TERM.VisibleIndex = 2
        Me.colCREDIT_TERM.Width = 79
        '
        'ResTerm
        '
        Me.ResTerm.AutoHeight = False
        Me.ResTerm.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResTerm.Items.AddRange(New Object() {"30", "60", "90", "120"})
        Me.ResTerm.Name = "ResTerm"
        Me.ResTerm.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colCREDIT_LINE
        '
        Me.colCREDIT_LINE.Caption = "Credit Line"
        Me.colCREDIT_LINE.ColumnEdit = Me.ResDecimal2
        Me.colCREDIT_LINE.DisplayFormat.FormatString = "#,##0.00"
        Me.colCREDIT_LINE.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCREDIT_LINE.FieldName = "CREDIT_LINE"
        Me.colCREDIT_LINE.Name = "colCREDIT_LINE"
        Me.colCREDIT_LINE.Visible = True
        Me.colCREDIT_LINE.VisibleIndex = 3
        Me.colCREDIT_LINE.Width = 70
        '
        'ResDecimal2
        '
        Me.ResDecimal2.AutoHeight = False
        Me.ResDecimal2.Mask.EditMask = "n"
        Me.ResDecimal2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResDecimal2.Name = "ResDecimal2"
        '
        'colPAYMENT_DAY
        '
        Me.colPAYMENT_DAY.Caption = "Payment Day"
        Me.colPAYMENT_DAY.ColumnEdit = Me.ResDay
        Me.colPAYMENT_DAY.FieldName = "PAYMENT_DAY"
        Me.colPAYMENT_DAY.Name = "colPAYMENT_DAY"
        Me.colPAYMENT_DAY.Visible = True
        Me.colPAYMENT_DAY.VisibleIndex = 4
        Me.colPAYMENT_DAY.Width = 88
        '
        'ResDay
        '
        Me.ResDay.AutoHeight = False
        Me.ResDay.Mask.EditMask = "\d?\d"
        Me.ResDay.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ResDay.Name = "ResDay"
        '
        'colDELIVERY_MONTH_OPTION
        '
        Me.colDELIVERY_MONTH_OPTION.Caption = "Delivery Month"
        Me.colDELIVERY_MONTH_OPTION.ColumnEdit = Me.ResDeli
        Me.colDELIVERY_MONTH_OPTION.FieldName = "DELIVERY_MONTH_OPTION"
        Me.colDELIVERY_MONTH_OPTION.Name = "colDELIVERY_MONTH_OPTION"
        Me.colDELIVERY_MONTH_OPTION.Visible = True
        Me.colDELIVERY_MONTH_OPTION.VisibleIndex = 5
        Me.colDELIVERY_MONTH_OPTION.Width = 97
        '
        'ResDeli
        '
        Me.ResDeli.AutoHeight = False
        Me.ResDeli.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResDeli.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VALUE", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIPTION", "", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.ResDeli.Name = "ResDeli"
        Me.ResDeli.NullText = ""
        '
        'colSKIP_HOLIDAY_OPTION
        '
        Me.colSKIP_HOLIDAY_OPTION.Caption = "Skip Holiday"
        Me.colSKIP_HOLIDAY_OPTION.ColumnEdit = Me.ResHoli
        Me.colSKIP_HOLIDAY_OPTION.FieldName = "SKIP_HOLIDAY_OPTION"
        Me.colSKIP_HOLIDAY_OPTION.Name = "colSKIP_HOLIDAY_OPTION"
        Me.colSKIP_HOLIDAY_OPTION.Visible = True
        Me.colSKIP_HOLIDAY_OPTION.VisibleIndex = 6
        Me.colSKIP_HOLIDAY_OPTION.Width = 80
        '
        'ResHoli
        '
        Me.ResHoli.AutoHeight = False
        Me.ResHoli.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResHoli.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VALUE", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DESCRIPTION", "", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)})
        Me.ResHoli.Name = "ResHoli"
        Me.ResHoli.NullText = ""
        '
        'colOLD_AR_AMT
        '
        Me.colOLD_AR_AMT.Caption = "Old AR Amount"
        Me.colOLD_AR_AMT.ColumnEdit = Me.ResDecimal2
        Me.colOLD_AR_AMT.DisplayFormat.FormatString = "#,##0.00"
        Me.colOLD_AR_AMT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOLD_AR_AMT.FieldName = "OLD_AR_AMT"
        Me.colOLD_AR_AMT.Name = "colOLD_AR_AMT"
        Me.colOLD_AR_AMT.Visible = True
        Me.colOLD_AR_AMT.VisibleIndex = 7
        Me.colOLD_AR_AMT.Width = 103
        '
        'colUSER_ID
        '
        Me.colUSER_ID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colUSER_ID.AppearanceCell.Options.UseBackColor = True
        Me.colUSER_ID.Caption = "Update User"
        Me.colUSER_ID.FieldName = "USER_ID"
        Me.colUSER_ID.Name = "colUSER_ID"
        Me.colUSER_ID.OptionsColumn.AllowEdit = False
        Me.colUSER_ID.OptionsColumn.AllowFocus = False
        Me.colUSER_ID.Visible = True
        Me.colUSER_ID.VisibleIndex = 8
        Me.colUSER_ID.Width = 81
        '
        'colUPDATE_DATE
        '
        Me.colUPDATE_DATE.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.colUPDATE_DATE.AppearanceCell.Options.UseBackColor = True
        Me.colUPDATE_DATE.Caption = "Update Date"
        Me.colUPDATE_DATE.FieldName = "UPDATE_DATE"
        Me.colUPDATE_DATE.Name = "colUPDATE_DATE"
        Me.colUPDATE_DATE.OptionsColumn.AllowEdit = False
        Me.colUPDATE_DATE.OptionsColumn.AllowFocus = False
        Me.colUPDATE_DATE.Visible = True
        Me.colUPDATE_DATE.VisibleIndex = 9
        Me.colUPDATE_DATE.Width = 114
        '
        'ResDelivery
        '
        Me.ResDelivery.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("IN", "Include"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EX", "Exclude")})
        Me.ResDelivery.Name = "ResDelivery"
        '
        'ResHoliday
        '
        Me.ResHoliday.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("NN", "None"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PO", "Post-Holiday"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PR", "Pre-Holiday")})
        Me.ResHoliday.Name = "ResHoliday"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.Appearance.Options.UseFont = True
        Me.BtnUpdate.Location = New System.Drawing.Point(864, 8)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(104, 40)
        Me.BtnUpdate.TabIndex = 20
        Me.BtnUpdate.Text = "SAVE"
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("th-TH")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.TbxCust_Code)
        Me.PanelControl2.Controls.Add(Me.TbxOldCustCode)
        Me.PanelControl2.Controls.Add(Me.TbxCreditTerm)
        Me.PanelControl2.Controls.Add(Me.BtnDelete)
        Me.PanelControl2.Controls.Add(Me.BtnClear)
        Me.PanelControl2.Controls.Add(Me.Label22)
        Me.PanelControl2.Controls.Add(Me.TbxPaymentDay)
        Me.PanelControl2.Controls.Add(Me.Label5)
        Me.PanelControl2.Controls.Add(Me.Label8)
        Me.PanelControl2.Controls.Add(Me.TbxOldAR_AMT)
        Me.PanelControl2.Controls.Add(Me.Label18)
        Me.PanelControl2.Controls.Add(Me.rdoSkipHoliday)
        Me.PanelControl2.Controls.Add(Me.Label17)
        Me.PanelControl2.Controls.Add(Me.rdoDelMonth)
        Me.PanelControl2.Controls.Add(Me.Label16)
        Me.PanelControl2.Controls.Add(Me.Label7)
        Me.PanelControl2.Controls.Add(Me.Label6)
        Me.PanelControl2.Controls.Add(Me.Label4)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Controls.Add(Me.TbxCREDIT_LINE)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl2.Controls.Add(Me.BtnUpdate)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 72)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(976, 136)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'TbxCust_Code
        '
        Me.TbxCust_Code.EditValue = ""
        Me.TbxCust_Code.EnterMoveNextControl = True
        Me.TbxCust_Code.Location = New System.Drawing.Point(144, 8)
        Me.TbxCust_Code.Name = "TbxCust_Code"
        Me.TbxCust_Code.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxCust_Code.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCust_Code.Properties.Appearance.Options.UseBackColor = True
        Me.TbxCust_Code.Properties.Appearance.Options.UseFont = True
        Me.TbxCust_Code.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCust_Code.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCust_Code.Size = New System.Drawing.Size(96, 26)
        Me.TbxCust_Code.TabIndex = 1
        '
        'TbxOldCustCode
        '
        Me.TbxOldCustCode.EditValue = ""
        Me.TbxOldCustCode.EnterMoveNextControl = True
        Me.TbxOldCustCode.Location = New System.Drawing.Point(336, 40)
        Me.TbxOldCustCode.Name = "TbxOldCustCode"
        Me.TbxOldCustCode.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxOldCustCode.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOldCustCode.Properties.Appearance.Options.UseBackColor = True
        Me.TbxOldCustCode.Properties.Appearance.Options.UseFont = True
        Me.TbxOldCustCode.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOldCustCode.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOldCustCode.Size = New System.Drawing.Size(96, 26)
        Me.TbxOldCustCode.TabIndex = 6
        Me.TbxOldCustCode.Visible = False
        '
        'TbxCreditTerm
        '
        Me.TbxCreditTerm.EditValue = ""
        Me.TbxCreditTerm.EnterMoveNextControl = True
        Me.TbxCreditTerm.Location = New System.Drawing.Point(144, 40)
        Me.TbxCreditTerm.Name = "TbxCreditTerm"
        Me.TbxCreditTerm.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCreditTerm.Properties.Appearance.Options.UseFont = True
        Me.TbxCreditTerm.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCreditTerm.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCreditTerm.Properties.Mask.EditMask = "\d|\d\d|\d\d\d"
        Me.TbxCreditTerm.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCreditTerm.Size = New System.Drawing.Size(56, 26)
        Me.TbxCreditTerm.TabIndex = 4
        '
        'BtnDelete
        '
        Me.BtnDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelete.Appearance.Options.UseFont = True
        Me.BtnDelete.Enabled = False
        Me.BtnDelete.Location = New System.Drawing.Point(864, 88)
        Me.BtnDelete.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(104, 40)
        Me.BtnDelete.TabIndex = 22
        Me.BtnDelete.Text = "DELETE"
        Me.BtnDelete.Visible = False
        '
        'BtnClear
        '
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(864, 48)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(104, 40)
        Me.BtnClear.TabIndex = 21
        Me.BtnClear.Text = "CLEAR"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(208, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 23)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "(0 = END OF MONTH)"
        '
        'TbxPaymentDay
        '
        Me.TbxPaymentDay.EditValue = ""
        Me.TbxPaymentDay.EnterMoveNextControl = True
        Me.TbxPaymentDay.Location = New System.Drawing.Point(144, 104)
        Me.TbxPaymentDay.Name = "TbxPaymentDay"
        Me.TbxPaymentDay.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxPaymentDay.Properties.Appearance.Options.UseFont = True
        Me.TbxPaymentDay.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxPaymentDay.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxPaymentDay.Properties.Mask.EditMask = "\d|\d\d"
        Me.TbxPaymentDay.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPaymentDay.Properties.MaxLength = 2
        Me.TbxPaymentDay.Size = New System.Drawing.Size(56, 26)
        Me.TbxPaymentDay.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(712, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 23)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "BAHTS"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(432, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "OLD A/R AMOUNT  "
        '
        'TbxOldAR_AMT
        '
        Me.TbxOldAR_AMT.EditValue = ""
        Me.TbxOldAR_AMT.EnterMoveNextControl = True
        Me.TbxOldAR_AMT.Location = New System.Drawing.Point(560, 104)
        Me.TbxOldAR_AMT.Name = "TbxOldAR_AMT"
        Me.TbxOldAR_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxOldAR_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxOldAR_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxOldAR_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxOldAR_AMT.Properties.Mask.EditMask = "f2"
        Me.TbxOldAR_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxOldAR_AMT.Size = New System.Drawing.Size(144, 26)
        Me.TbxOldAR_AMT.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(32, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 24)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "PAYMENT DAY"
        '
        'rdoSkipHoliday
        '
        Me.rdoSkipHoliday.EditValue = "NN"
        Me.rdoSkipHoliday.Location = New System.Drawing.Point(560, 72)
        Me.rdoSkipHoliday.Name = "rdoSkipHoliday"
        Me.rdoSkipHoliday.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("NN", "NONE"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PO", "POST-HOLIDAY"), New DevExpress.XtraEditors.Controls.RadioGroupItem("PR", "PRE-HOLIDAY")})
        Me.rdoSkipHoliday.Size = New System.Drawing.Size(296, 32)
        Me.rdoSkipHoliday.TabIndex = 13
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(464, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 24)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "SKIP HOLIDAY"
        '
        'rdoDelMonth
        '
        Me.rdoDelMonth.EditValue = "IN"
        Me.rdoDelMonth.Location = New System.Drawing.Point(144, 72)
        Me.rdoDelMonth.Name = "rdoDelMonth"
        Me.rdoDelMonth.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("IN", "INCLUDE DELIVERY MONTH"), New DevExpress.XtraEditors.Controls.RadioGroupItem("EX", "EXCLUDE DELIVERY MONTH")})
        Me.rdoDelMonth.Size = New System.Drawing.Size(320, 32)
        Me.rdoDelMonth.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(8, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 24)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "DELIVERY-MONTH"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(752, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "BAHTS"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(208, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "DAYS"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(464, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "CREDIT LINE  "
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(32, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "CREDIT TERM "
        '
        'TbxCREDIT_LINE
        '
        Me.TbxCREDIT_LINE.EditValue = ""
        Me.TbxCREDIT_LINE.EnterMoveNextControl = True
        Me.TbxCREDIT_LINE.Location = New System.Drawing.Point(560, 40)
        Me.TbxCREDIT_LINE.Name = "TbxCREDIT_LINE"
        Me.TbxCREDIT_LINE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCREDIT_LINE.Properties.Appearance.Options.UseFont = True
        Me.TbxCREDIT_LINE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCREDIT_LINE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCREDIT_LINE.Properties.Mask.EditMask = "f2"
        Me.TbxCREDIT_LINE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCREDIT_LINE.Size = New System.Drawing.Size(184, 26)
        Me.TbxCREDIT_LINE.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(48, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CUST-CODE   "
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.EnterMoveNextControl = True
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(248, 8)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(608, 26)
        Me.TbxCUST_NAME.TabIndex = 2
        '
        'REF016_2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1008, 582)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "REF016_2"
        Me.Text = "REF016_2"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.LupCust_Code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResCust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResTerm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDecimal2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDeli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResHoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TbxCust_Code.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOldCustCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCreditTerm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPaymentDay.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOldAR_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoSkipHoliday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rdoDelMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCREDIT_LINE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
