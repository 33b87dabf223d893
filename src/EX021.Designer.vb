<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EX021
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EX021))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TbxMonth = New DevExpress.XtraEditors.TextEdit
        Me.TbxYear = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnToExcel = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.btnView = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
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
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.DataColumn16 = New System.Data.DataColumn
        Me.DataColumn17 = New System.Data.DataColumn
        Me.DataColumn18 = New System.Data.DataColumn
        Me.DataColumn19 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSTOCK = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOMMODITY_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYEAR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCUST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPALLETE_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSPEC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIN_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINVOICE_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMAT_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMATERIAL_COST_PER_KG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colW = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQTY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colWT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINVENTORY_VALUE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSCRAP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResN2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ResN = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TbxMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1016, 56)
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
        Me.Label2.Size = New System.Drawing.Size(464, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "EX021 ENDING STOCK DATA"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TbxMonth)
        Me.GroupBox1.Controls.Add(Me.TbxYear)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnToExcel)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Controls.Add(Me.btnView)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 55)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'TbxMonth
        '
        Me.TbxMonth.EnterMoveNextControl = True
        Me.TbxMonth.Location = New System.Drawing.Point(413, 18)
        Me.TbxMonth.Name = "TbxMonth"
        Me.TbxMonth.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxMonth.Properties.Appearance.Options.UseBackColor = True
        Me.TbxMonth.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TbxMonth.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMonth.Size = New System.Drawing.Size(116, 20)
        Me.TbxMonth.TabIndex = 3
        '
        'TbxYear
        '
        Me.TbxYear.EnterMoveNextControl = True
        Me.TbxYear.Location = New System.Drawing.Point(196, 19)
        Me.TbxYear.Name = "TbxYear"
        Me.TbxYear.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxYear.Properties.Appearance.Options.UseBackColor = True
        Me.TbxYear.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TbxYear.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYear.Size = New System.Drawing.Size(116, 20)
        Me.TbxYear.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(322, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MONTH"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(105, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "YEAR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnToExcel
        '
        Me.BtnToExcel.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnToExcel.Appearance.Options.UseFont = True
        Me.BtnToExcel.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.BtnToExcel.Location = New System.Drawing.Point(724, 14)
        Me.BtnToExcel.Name = "BtnToExcel"
        Me.BtnToExcel.Size = New System.Drawing.Size(100, 30)
        Me.BtnToExcel.TabIndex = 5
        Me.BtnToExcel.Text = "To Excel"
        '
        'BtnClear
        '
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.BtnClear.Location = New System.Drawing.Point(830, 14)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(65, 30)
        Me.BtnClear.TabIndex = 6
        Me.BtnClear.Text = "Clear"
        '
        'btnView
        '
        Me.btnView.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnView.Appearance.Options.UseFont = True
        Me.btnView.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.btnView.Location = New System.Drawing.Point(618, 14)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(100, 30)
        Me.btnView.TabIndex = 4
        Me.btnView.Text = "View Report"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(10, 123)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResN2, Me.ResN})
        Me.GridControl1.Size = New System.Drawing.Size(994, 543)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15, Me.DataColumn16, Me.DataColumn17, Me.DataColumn18, Me.DataColumn19})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "STOCK"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "COMMODITY_CODE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "YEAR"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "MONTH"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "TYPE"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "CUST_CODE"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "PALLETE_NO"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "SPEC"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "IN_DATE"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "INVOICE_NO"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "MAT_CODE"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "MATERIAL_COST_PER_KG"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "T"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "W"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "L"
        '
        'DataColumn16
        '
        Me.DataColumn16.ColumnName = "QTY"
        '
        'DataColumn17
        '
        Me.DataColumn17.ColumnName = "WT"
        '
        'DataColumn18
        '
        Me.DataColumn18.ColumnName = "INVENTORY_VALUE"
        '
        'DataColumn19
        '
        Me.DataColumn19.ColumnName = "SCRAP"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSTOCK, Me.colCOMMODITY_CODE, Me.colYEAR, Me.colMONTH, Me.colTYPE, Me.colCUST_CODE, Me.colPALLETE_NO, Me.colSPEC, Me.colIN_DATE, Me.colINVOICE_NO, Me.colMAT_CODE, Me.colMATERIAL_COST_PER_KG, Me.colT, Me.colW, Me.colL, Me.colQTY, Me.colWT, Me.colINVENTORY_VALUE, Me.colSCRAP})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1147, 557, 216, 199)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsPrint.AutoWidth = False
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsPrint.UsePrintStyles = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colSTOCK
        '
        Me.colSTOCK.Caption = "STOCK"
        Me.colSTOCK.FieldName = "STOCK"
        Me.colSTOCK.Name = "colSTOCK"
        Me.colSTOCK.Visible = True
        Me.colSTOCK.VisibleIndex = 0
        '
        'colCOMMODITY_CODE
        '
        Me.colCOMMODITY_CODE.Caption = "COMMODITY CODE"
        Me.colCOMMODITY_CODE.FieldName = "COMMODITY_CODE"
        Me.colCOMMODITY_CODE.Name = "colCOMMODITY_CODE"
        Me.colCOMMODITY_CODE.Visible = True
        Me.colCOMMODITY_CODE.VisibleIndex = 1
        Me.colCOMMODITY_CODE.Width = 181
        '
        'colYEAR
        '
        Me.colYEAR.Caption = "YEAR"
        Me.colYEAR.FieldName = "YEAR"
        Me.colYEAR.Name = "colYEAR"
        Me.colYEAR.Visible = True
        Me.colYEAR.VisibleIndex = 2
        '
        'colMONTH
        '
        Me.colMONTH.Caption = "MONTH"
        Me.colMONTH.FieldName = "MONTH"
        Me.colMONTH.Name = "colMONTH"
        Me.colMONTH.Visible = True
        Me.colMONTH.VisibleIndex = 3
        '
        'colTYPE
        '
        Me.colTYPE.Caption = "TYPE"
        Me.colTYPE.FieldName = "TYPE"
        Me.colTYPE.Name = "colTYPE"
        Me.colTYPE.Visible = True
        Me.colTYPE.VisibleIndex = 4
        '
        'colCUST_CODE
        '
        Me.colCUST_CODE.Caption = "CUST CODE"
        Me.colCUST_CODE.FieldName = "CUST_CODE"
        Me.colCUST_CODE.Name = "colCUST_CODE"
        Me.colCUST_CODE.Visible = True
        Me.colCUST_CODE.VisibleIndex = 5
        Me.colCUST_CODE.Width = 83
        '
        'colPALLETE_NO
        '
        Me.colPALLETE_NO.Caption = "PALLETE NO"
        Me.colPALLETE_NO.FieldName = "PALLETE_NO"
        Me.colPALLETE_NO.Name = "colPALLETE_NO"
        Me.colPALLETE_NO.Visible = True
        Me.colPALLETE_NO.VisibleIndex = 6
        Me.colPALLETE_NO.Width = 90
        '
        'colSPEC
        '
        Me.colSPEC.Caption = "SPEC"
        Me.colSPEC.FieldName = "SPEC"
        Me.colSPEC.Name = "colSPEC"
        Me.colSPEC.Visible = True
        Me.colSPEC.VisibleIndex = 7
        '
        'colIN_DATE
        '
        Me.colIN_DATE.Caption = "IN DATE"
        Me.colIN_DATE.FieldName = "IN_DATE"
        Me.colIN_DATE.Name = "colIN_DATE"
        Me.colIN_DATE.Visible = True
        Me.colIN_DATE.VisibleIndex = 8
        '
        'colINVOICE_NO
        '
        Me.colINVOICE_NO.Caption = "INVOICE NO"
        Me.colINVOICE_NO.FieldName = "INVOICE_NO"
        Me.colINVOICE_NO.Name = "colINVOICE_NO"
        Me.colINVOICE_NO.Visible = True
        Me.colINVOICE_NO.VisibleIndex = 9
        Me.colINVOICE_NO.Width = 97
        '
        'colMAT_CODE
        '
        Me.colMAT_CODE.Caption = "MAT CODE"
        Me.colMAT_CODE.FieldName = "MAT_CODE"
        Me.colMAT_CODE.Name = "colMAT_CODE"
        Me.colMAT_CODE.Visible = True
        Me.colMAT_CODE.VisibleIndex = 10
        '
        'colMATERIAL_COST_PER_KG
        '
        Me.colMATERIAL_COST_PER_KG.Caption = "MATERIAL COST PER KG"
        Me.colMATERIAL_COST_PER_KG.FieldName = "MATERIAL_COST_PER_KG"
        Me.colMATERIAL_COST_PER_KG.Name = "colMATERIAL_COST_PER_KG"
        Me.colMATERIAL_COST_PER_KG.Visible = True
        Me.colMATERIAL_COST_PER_KG.VisibleIndex = 11
        Me.colMATERIAL_COST_PER_KG.Width = 145
        '
        'colT
        '
        Me.colT.Caption = "T"
        Me.colT.FieldName = "T"
        Me.colT.Name = "colT"
        Me.colT.Visible = True
        Me.colT.VisibleIndex = 12
        Me.colT.Width = 61
        '
        'colW
        '
        Me.colW.Caption = "W"
        Me.colW.FieldName = "W"
        Me.colW.Name = "colW"
        Me.colW.Visible = True
        Me.colW.VisibleIndex = 13
        Me.colW.Width = 58
        '
        'colL
        '
        Me.colL.Caption = "L"
        Me.colL.FieldName = "L"
        Me.colL.Name = "colL"
        Me.colL.Visible = True
        Me.colL.VisibleIndex = 14
        Me.colL.Width = 52
        '
        'colQTY
        '
        Me.colQTY.Caption = "QTY"
        Me.colQTY.FieldName = "QTY"
        Me.colQTY.Name = "colQTY"
        Me.colQTY.Visible = True
        Me.colQTY.VisibleIndex = 15
        '
        'colWT
        '
        Me.colWT.Caption = "WT"
        Me.colWT.FieldName = "WT"
        Me.colWT.Name = "colWT"
        Me.colWT.Visible = True
        Me.colWT.VisibleIndex = 16
        '
        'colINVENTORY_VALUE
        '
        Me.colINVENTORY_VALUE.Caption = "INVENTORY VALUE"
        Me.colINVENTORY_VALUE.FieldName = "INVENTORY_VALUE"
        Me.colINVENTORY_VALUE.Name = "colINVENTORY_VALUE"
        Me.colINVENTORY_VALUE.Visible = True
        Me.colINVENTORY_VALUE.VisibleIndex = 17
        Me.colINVENTORY_VALUE.Width = 121
        '
        'colSCRAP
        '
        Me.colSCRAP.Caption = "SCRAP"
        Me.colSCRAP.FieldName = "SCRAP"
        Me.colSCRAP.Name = "colSCRAP"
        Me.colSCRAP.Visible = True
        Me.colSCRAP.VisibleIndex = 18
        '
        'ResN2
        '
        Me.ResN2.AutoHeight = False
        Me.ResN2.DisplayFormat.FormatString = "n2"
        Me.ResN2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ResN2.EditFormat.FormatString = "n2"
        Me.ResN2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ResN2.Mask.EditMask = "n2"
        Me.ResN2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResN2.Name = "ResN2"
        '
        'ResN
        '
        Me.ResN.AutoHeight = False
        Me.ResN.DisplayFormat.FormatString = "n0"
        Me.ResN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ResN.EditFormat.FormatString = "n0"
        Me.ResN.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ResN.Mask.EditMask = "n0"
        Me.ResN.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResN.Name = "ResN"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "excel|*.xls"
        '
        'EX021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg2
        Me.ClientSize = New System.Drawing.Size(1016, 679)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "EX021"
        Me.Text = "EX021"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TbxMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TbxMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResN2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResN As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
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
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents colSTOCK As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMMODITY_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colYEAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCUST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPALLETE_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSPEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIN_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINVOICE_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAT_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMATERIAL_COST_PER_KG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colW As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQTY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colWT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINVENTORY_VALUE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCRAP As DevExpress.XtraGrid.Columns.GridColumn
End Class
