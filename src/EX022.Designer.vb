<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EX022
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EX022))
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
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colINV_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCUST_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOMMODITY_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPACK_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMAT_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSIZE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMAT_SPEC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_QTY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_WT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPRICE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResN2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.ResN = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TbxEDATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxBDATE = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnToExcel = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.btnView = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResN2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(10, 129)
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
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "INV_TYPE"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "CUST_CODE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "COMMODITY_CODE"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "INV_NO"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "INV_DATE"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "PACK_NO"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "MAT_CODE"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "SIZE"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "MAT_SPEC"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "INV_QTY"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "INV_WT"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "PRICE"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "INV_AMT"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colINV_TYPE, Me.colCUST_CODE, Me.colCOMMODITY_CODE, Me.colINV_NO, Me.colINV_DATE, Me.colPACK_NO, Me.colMAT_CODE, Me.colSIZE, Me.colMAT_SPEC, Me.colINV_QTY, Me.colINV_WT, Me.colPRICE, Me.colINV_AMT})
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
        'colINV_TYPE
        '
        Me.colINV_TYPE.Caption = "INV TYPE"
        Me.colINV_TYPE.FieldName = "INV_TYPE"
        Me.colINV_TYPE.Name = "colINV_TYPE"
        Me.colINV_TYPE.Visible = True
        Me.colINV_TYPE.VisibleIndex = 0
        Me.colINV_TYPE.Width = 142
        '
        'colCUST_CODE
        '
        Me.colCUST_CODE.Caption = "CUST CODE"
        Me.colCUST_CODE.FieldName = "CUST_CODE"
        Me.colCUST_CODE.Name = "colCUST_CODE"
        Me.colCUST_CODE.Visible = True
        Me.colCUST_CODE.VisibleIndex = 1
        Me.colCUST_CODE.Width = 87
        '
        'colCOMMODITY_CODE
        '
        Me.colCOMMODITY_CODE.Caption = "COMMODITY CODE"
        Me.colCOMMODITY_CODE.FieldName = "COMMODITY_CODE"
        Me.colCOMMODITY_CODE.Name = "colCOMMODITY_CODE"
        Me.colCOMMODITY_CODE.Visible = True
        Me.colCOMMODITY_CODE.VisibleIndex = 2
        Me.colCOMMODITY_CODE.Width = 230
        '
        'colINV_NO
        '
        Me.colINV_NO.Caption = "INV NO"
        Me.colINV_NO.FieldName = "INV_NO"
        Me.colINV_NO.Name = "colINV_NO"
        Me.colINV_NO.Visible = True
        Me.colINV_NO.VisibleIndex = 3
        Me.colINV_NO.Width = 88
        '
        'colINV_DATE
        '
        Me.colINV_DATE.Caption = "INV DATE"
        Me.colINV_DATE.FieldName = "INV_DATE"
        Me.colINV_DATE.Name = "colINV_DATE"
        Me.colINV_DATE.Visible = True
        Me.colINV_DATE.VisibleIndex = 4
        '
        'colPACK_NO
        '
        Me.colPACK_NO.Caption = "PACK NO"
        Me.colPACK_NO.FieldName = "PACK_NO"
        Me.colPACK_NO.Name = "colPACK_NO"
        Me.colPACK_NO.Visible = True
        Me.colPACK_NO.VisibleIndex = 5
        Me.colPACK_NO.Width = 91
        '
        'colMAT_CODE
        '
        Me.colMAT_CODE.Caption = "MAT CODE"
        Me.colMAT_CODE.FieldName = "MAT_CODE"
        Me.colMAT_CODE.Name = "colMAT_CODE"
        Me.colMAT_CODE.Visible = True
        Me.colMAT_CODE.VisibleIndex = 6
        Me.colMAT_CODE.Width = 89
        '
        'colSIZE
        '
        Me.colSIZE.Caption = "SIZE"
        Me.colSIZE.FieldName = "SIZE"
        Me.colSIZE.Name = "colSIZE"
        Me.colSIZE.Visible = True
        Me.colSIZE.VisibleIndex = 7
        Me.colSIZE.Width = 88
        '
        'colMAT_SPEC
        '
        Me.colMAT_SPEC.Caption = "MAT SPEC"
        Me.colMAT_SPEC.FieldName = "MAT_SPEC"
        Me.colMAT_SPEC.Name = "colMAT_SPEC"
        Me.colMAT_SPEC.Visible = True
        Me.colMAT_SPEC.VisibleIndex = 8
        Me.colMAT_SPEC.Width = 120
        '
        'colINV_QTY
        '
        Me.colINV_QTY.Caption = "INV QTY"
        Me.colINV_QTY.FieldName = "INV_QTY"
        Me.colINV_QTY.Name = "colINV_QTY"
        Me.colINV_QTY.Visible = True
        Me.colINV_QTY.VisibleIndex = 9
        '
        'colINV_WT
        '
        Me.colINV_WT.Caption = "INV WT"
        Me.colINV_WT.FieldName = "INV_WT"
        Me.colINV_WT.Name = "colINV_WT"
        Me.colINV_WT.Visible = True
        Me.colINV_WT.VisibleIndex = 10
        '
        'colPRICE
        '
        Me.colPRICE.Caption = "PRICE"
        Me.colPRICE.FieldName = "PRICE"
        Me.colPRICE.Name = "colPRICE"
        Me.colPRICE.Visible = True
        Me.colPRICE.VisibleIndex = 11
        '
        'colINV_AMT
        '
        Me.colINV_AMT.Caption = "INV AMT"
        Me.colINV_AMT.FieldName = "INV_AMT"
        Me.colINV_AMT.Name = "colINV_AMT"
        Me.colINV_AMT.Visible = True
        Me.colINV_AMT.VisibleIndex = 12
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
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(331, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "TO DATE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TbxEDATE)
        Me.GroupBox1.Controls.Add(Me.TbxBDATE)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnToExcel)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Controls.Add(Me.btnView)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 68)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 55)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'TbxEDATE
        '
        Me.TbxEDATE.EditValue = ""
        Me.TbxEDATE.EnterMoveNextControl = True
        Me.TbxEDATE.Location = New System.Drawing.Point(431, 17)
        Me.TbxEDATE.Name = "TbxEDATE"
        Me.TbxEDATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxEDATE.Properties.Appearance.Options.UseFont = True
        Me.TbxEDATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxEDATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxEDATE.Properties.Mask.BeepOnError = True
        Me.TbxEDATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxEDATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEDATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxEDATE.Size = New System.Drawing.Size(120, 26)
        Me.TbxEDATE.TabIndex = 3
        '
        'TbxBDATE
        '
        Me.TbxBDATE.EditValue = ""
        Me.TbxBDATE.EnterMoveNextControl = True
        Me.TbxBDATE.Location = New System.Drawing.Point(205, 17)
        Me.TbxBDATE.Name = "TbxBDATE"
        Me.TbxBDATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxBDATE.Properties.Appearance.Options.UseFont = True
        Me.TbxBDATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxBDATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxBDATE.Properties.Mask.BeepOnError = True
        Me.TbxBDATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxBDATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBDATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxBDATE.Size = New System.Drawing.Size(120, 26)
        Me.TbxBDATE.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(114, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "FROM DATE"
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
        Me.Label2.Text = "EX022 SELLING DATA"
        '
        'EX022
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 679)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "EX022"
        Me.Text = "EX022"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResN2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResN2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResN As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnToExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TbxEDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxBDATE As DevExpress.XtraEditors.TextEdit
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
    Friend WithEvents colINV_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCUST_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMMODITY_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINV_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINV_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPACK_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAT_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSIZE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAT_SPEC As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINV_QTY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINV_WT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPRICE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colINV_AMT As DevExpress.XtraGrid.Columns.GridColumn
End Class
