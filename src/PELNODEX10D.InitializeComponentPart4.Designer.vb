Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX10D))
        Me.PanelControl1.BackgroundImage = CType(resources.GetObject("PanelControl1.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl1.Controls.Add(Me.BtnReload)
        Me.PanelControl1.Controls.Add(Me.TBXBfCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label23)
        Me.PanelControl1.Controls.Add(Me.TbxInvCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label22)
        Me.PanelControl1.Controls.Add(Me.Label21)
        Me.PanelControl1.Controls.Add(Me.TBXOLDINVAMT)
        Me.PanelControl1.Controls.Add(Me.TbxCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label20)
        Me.PanelControl1.Controls.Add(Me.TbxCreditLine)
        Me.PanelControl1.Controls.Add(Me.Label19)
        Me.PanelControl1.Controls.Add(Me.TbxINV_AMT)
        Me.PanelControl1.Controls.Add(Me.Label18)
        Me.PanelControl1.Controls.Add(Me.GridControl1)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_DATA)
        Me.PanelControl1.Controls.Add(Me.Label17)
        Me.PanelControl1.Controls.Add(Me.TbxCPO_NO)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.TbxREMARK)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Hidden_InvDate)
        Me.PanelControl1.Controls.Add(Me.TbxVAT_RATE)
        Me.PanelControl1.Controls.Add(Me.Label15)
        Me.PanelControl1.Controls.Add(Me.CbxCONSIGN_FLAG)
        Me.PanelControl1.Controls.Add(Me.TbxRUNNING)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl1.Controls.Add(Me.TbxDUE_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxCREDIT)
        Me.PanelControl1.Controls.Add(Me.TbxORDER_NO)
        Me.PanelControl1.Controls.Add(Me.TbxCONTRACT_NO)
        Me.PanelControl1.Controls.Add(Me.TbxINV_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxINV_NO)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.TbxVAT_AMT)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.TbxTOTAL_AMT)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(995, 550)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'BtnReload
        '
        Me.BtnReload.Location = New System.Drawing.Point(805, 170)
        Me.BtnReload.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnReload.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnReload.Name = "BtnReload"
        Me.BtnReload.Size = New System.Drawing.Size(173, 24)
        Me.BtnReload.TabIndex = 174
        Me.BtnReload.Text = "Reload Price"
        '
        'TBXBfCreditUse
        '
        Me.TBXBfCreditUse.EditValue = ""
        Me.TBXBfCreditUse.EnterMoveNextControl = True
        Me.TBXBfCreditUse.Location = New System.Drawing.Point(160, 200)
        Me.TBXBfCreditUse.Name = "TBXBfCreditUse"
        Me.TBXBfCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TBXBfCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TBXBfCreditUse.Properties.DisplayFormat.FormatString = "N2"
        Me.TBXBfCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TBXBfCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TBXBfCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TBXBfCreditUse.Properties.Mask.EditMask = "f2"
        Me.TBXBfCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TBXBfCreditUse.Properties.ReadOnly = True
        Me.TBXBfCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TBXBfCreditUse.TabIndex = 173
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.GhostWhite
        Me.Label23.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label23.Location = New System.Drawing.Point(24, 200)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 23)
        Me.Label23.TabIndex = 172
        Me.Label23.Text = "BF CREDIT USE"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxInvCreditUse
        '
        Me.TbxInvCreditUse.EditValue = ""
        Me.TbxInvCreditUse.EnterMoveNextControl = True
        Me.TbxInvCreditUse.Location = New System.Drawing.Point(800, 200)
        Me.TbxInvCreditUse.Name = "TbxInvCreditUse"
        Me.TbxInvCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxInvCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TbxInvCreditUse.Properties.DisplayFormat.FormatString = "N2"
        Me.TbxInvCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxInvCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxInvCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxInvCreditUse.Properties.Mask.EditMask = "f2"
        Me.TbxInvCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxInvCreditUse.Properties.ReadOnly = True
        Me.TbxInvCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TbxInvCreditUse.TabIndex = 171
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.GhostWhite
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(696, 200)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 23)
        Me.Label22.TabIndex = 170
        Me.Label22.Text = "INVOICE USE"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.BackColor = System.Drawing.Color.GhostWhite
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(363, 194)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(128, 23)
        Me.Label21.TabIndex = 169
        Me.Label21.Text = "OLD INVOICE USE"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TBXOLDINVAMT
        '
        Me.TBXOLDINVAMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBXOLDINVAMT.EditValue = ""
        Me.TBXOLDINVAMT.EnterMoveNextControl = True
        Me.TBXOLDINVAMT.Location = New System.Drawing.Point(499, 194)
        Me.TBXOLDINVAMT.Name = "TBXOLDINVAMT"
        Me.TBXOLDINVAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TBXOLDINVAMT.Properties.Appearance.Options.UseFont = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.TBXOLDINVAMT.Properties.DisplayFormat.FormatString = "N2"
        Me.TBXOLDINVAMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TBXOLDINVAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TBXOLDINVAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TBXOLDINVAMT.Properties.ReadOnly = True
        Me.TBXOLDINVAMT.Size = New System.Drawing.Size(184, 26)
        Me.TBXOLDINVAMT.TabIndex = 168
        '
        'TbxCreditUse
        '
        Me.TbxCreditUse.EditValue = ""
        Me.TbxCreditUse.EnterMoveNextControl = True
        Me.TbxCreditUse.Location = New System.Drawing.Point(499, 168)
        Me.TbxCreditUse.Name = "TbxCreditUse"
        Me.TbxCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TbxCreditUse.Properties.DisplayFormat.FormatString = "N2"
        Me.TbxCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCreditUse.Properties.Mask.EditMask = "f2"
        Me.TbxCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCreditUse.Properties.ReadOnly = True
        Me.TbxCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TbxCreditUse.TabIndex = 167
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.GhostWhite
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(352, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 23)
        Me.Label20.TabIndex = 166
        Me.Label20.Text = "TOTAL CREDIT USED"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxCreditLine
        '
        Me.TbxCreditLine.EditValue = ""
        Me.TbxCreditLine.EnterMoveNextControl = True
        Me.TbxCreditLine.Location = New System.Drawing.Point(160, 168)
        Me.TbxCreditLine.Name = "TbxCreditLine"
        Me.TbxCreditLine.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCreditLine.Properties.Appearance.Options.UseFont = True
        Me.TbxCreditLine.Properties.DisplayFormat.FormatString = "N2"
        Me.TbxCreditLine.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxCreditLine.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCreditLine.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCreditLine.Properties.Mask.EditMask = "f2"
        Me.TbxCreditLine.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCreditLine.Properties.ReadOnly = True
        Me.TbxCreditLine.Size = New System.Drawing.Size(184, 26)
        Me.TbxCreditLine.TabIndex = 165
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.GhostWhite
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(24, 168)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 23)
        Me.Label19.TabIndex = 164
        Me.Label19.Text = "CREDIT LINE"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxINV_AMT
        '
        Me.TbxINV_AMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxINV_AMT.EditValue = ""
        Me.TbxINV_AMT.EnterMoveNextControl = True
        Me.TbxINV_AMT.Location = New System.Drawing.Point(288, 514)
        Me.TbxINV_AMT.Name = "TbxINV_AMT"
        Me.TbxINV_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxINV_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxINV_AMT.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.TbxINV_AMT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxINV_AMT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.TbxINV_AMT.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.TbxINV_AMT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.TbxINV_AMT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.TbxINV_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxINV_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxINV_AMT.Size = New System.Drawing.Size(112, 26)
        Me.TbxINV_AMT.TabIndex = 111
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.GhostWhite
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(224, 514)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 23)
        Me.Label18.TabIndex = 163
        Me.Label18.Text = "INV AMT"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 232)
        Me.GridControl1.LookAndFeel.SkinName = "The Asphalt World"
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemComboBox1})
        Me.GridControl1.Size = New System.Drawing.Size(983, 274)
        Me.GridControl1.TabIndex = 25
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Locale = New System.Globalization.CultureInfo("th-TH")
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "PACKING_NO"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "MAT_SPEC"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "SIZE"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "INV_QTY"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "INV_WT"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "PRICE_UNIT"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "PRICE"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "INV_AMT"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "INV_NO"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "ITEM"
        Me.DataColumn10.DataType = GetType(Short)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "PRC_TYPE"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "MAT_CODE"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "MAT_NO"
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "DO_QTY"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "DO_WT"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPACKAGING_NO, Me.colMAT_SPEC, Me.colSIZE, Me.colINV_QTY, Me.colINV_WT, Me.colPRICE_UNIT, Me.colPRICE, Me.colITEM, Me.colINV_AMT})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowColumnResizing = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colITEM, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colPACKAGING_NO
        '
        Me.colPACKAGING_NO.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colPACKAGING_NO.AppearanceCell.Options.UseFont = True
        Me.colPACKAGING_NO.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colPACKAGING_NO.AppearanceHeader.Options.UseFont = True
        Me.colPACKAGING_NO.AppearanceHeader.Options.UseTextOptions = True
        Me.colPACKAGING_NO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPACKAGING_NO.Caption = "PACKING NO"
        Me.colPACKAGING_NO.FieldName = "PACKING_NO"
        Me.colPACKAGING_NO.Name = "colPACKAGING_NO"
        Me.colPACKAGING_NO.OptionsColumn.AllowEdit = False
        Me.colPACKAGING_NO.OptionsColumn.AllowFocus = False
        Me.colPACKAGING_NO.OptionsFilter.AllowAutoFilter = False
        Me.colPACKAGING_NO.OptionsFilter.AllowFilter = False
        Me.colPACKAGING_NO.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colPACKAGING_NO.Visible = True
        Me.colPACKAGING_NO.VisibleIndex = 1
        Me.colPACKAGING_NO.Width = 156
        '
        'colMAT_SPEC
        '
        Me.colMAT_SPEC.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colMAT_SPEC.AppearanceCell.Options.UseFont = True
        Me.colMAT_SPEC.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colMAT_SPEC.AppearanceHeader.Options.UseFont = True
        Me.colMAT_SPEC.AppearanceHeader.Options.UseTextOptions = True
        Me.colMAT_SPEC.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMAT_SPEC.Caption = "MAT SPEC"
        Me.colMAT_SPEC.FieldName = "MAT_SPEC"
        Me.colMAT_SPEC.Name = "colMAT_SPEC"
        Me.colMAT_SPEC.OptionsColumn.AllowEdit = False
        Me.colMAT_SPEC.OptionsColumn.AllowFocus = False
        Me.colMAT_SPEC.OptionsFilter.AllowAutoFilter = False
        Me.colMAT_SPEC.OptionsFilter.AllowFilter = False
        Me.colMAT_SPEC.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colMAT_SPEC.Visible = True
        Me.colMAT_SPEC.VisibleIndex = 2
        Me.colMAT_SPEC.Width = 142
        '
        'colSIZE
        '
        Me.colSIZE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colSIZE.AppearanceCell.Options.UseFont = True
        Me.colSIZE.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colSIZE.AppearanceHeader.Options.UseFont = True
        Me.colSIZE.AppearanceHeader.Options.UseTextOptions = True
        Me.colSIZE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSIZE.Caption = "SIZE"
        Me.colSIZE.FieldName = "SIZE"
        Me.colSIZE.Name = "colSIZE"
        Me.colSIZE.OptionsColumn.AllowEdit = False
        Me.colSIZE.OptionsColumn.AllowFocus = False
        Me.colSIZE.OptionsFilter.AllowAutoFilter = False
        Me.colSIZE.OptionsFilter.AllowFilter = False
        Me.colSIZE.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colSIZE.Visible = True
        Me.colSIZE.VisibleIndex = 3
        Me.colSIZE.Width = 148
        '
        'colINV_QTY
        '
        Me.colINV_QTY.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colINV_QTY.AppearanceCell.Options.UseFont = True
        Me.colINV_QTY.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colINV_QTY.AppearanceHeader.Options.UseFont = True
        Me.colINV_QTY.AppearanceHeader.Options.UseTextOptions = True
        Me.colINV_QTY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colINV_QTY.Caption = "QTY"
        Me.colINV_QTY.FieldName = "INV_QTY"
        Me.colINV_QTY.Name = "colINV_QTY"
        Me.colINV_QTY.OptionsColumn.AllowEdit = False
        Me.colINV_QTY.OptionsColumn.AllowFocus = False
        Me.colINV_QTY.OptionsFilter.AllowAutoFilter = False
        Me.colINV_QTY.OptionsFilter.AllowFilter = False
        Me.colINV_QTY.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colINV_QTY.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colINV_QTY.Visible = True
        Me.colINV_QTY.VisibleIndex = 4
        Me.colINV_QTY.Width = 72
        '
        'colINV_WT
        '
        Me.colINV_WT.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colINV_WT.AppearanceCell.Options.UseFont = True
        Me.colINV_WT.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colINV_WT.AppearanceHeader.Options.UseFont = True
        Me.colINV_WT.AppearanceHeader.Options.UseTextOptions = True
        Me.colINV_WT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colINV_WT.Caption = "WT"
        Me.colINV_WT.FieldName = "INV_WT"
        Me.colINV_WT.Name = "colINV_WT"
        Me.colINV_WT.OptionsColumn.AllowEdit = False
        Me.colINV_WT.OptionsColumn.AllowFocus = False
        Me.colINV_WT.OptionsFilter.AllowAutoFilter = False
        Me.colINV_WT.OptionsFilter.AllowFilter = False
        Me.colINV_WT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colINV_WT.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colINV_WT.Visible = True
        Me.colINV_WT.VisibleIndex = 5
        Me.colINV_WT.Width = 77
        '
        'colPRICE_UNIT
        '
        Me.colPRICE_UNIT.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colPRICE_UNIT.AppearanceCell.Options.UseFont = True
        Me.colPRICE_UNIT.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colPRICE_UNIT.AppearanceHeader.Options.UseFont = True
        Me.colPRICE_UNIT.AppearanceHeader.Options.UseTextOptions = True
        Me.colPRICE_UNIT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPRICE_UNIT.Caption = "UNIT"
        Me.colPRICE_UNIT.ColumnEdit = Me.RepositoryItemComboBox1
        Me.colPRICE_UNIT.FieldName = "PRICE_UNIT"
        Me.colPRICE_UNIT.Name = "colPRICE_UNIT"
        Me.colPRICE_UNIT.OptionsFilter.AllowAutoFilter = False
        Me.colPRICE_UNIT.OptionsFilter.AllowFilter = False
        Me.colPRICE_UNIT.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colPRICE_UNIT.Visible = True
        Me.colPRICE_UNIT.VisibleIndex = 6
        Me.colPRICE_UNIT.Width = 60
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoComplete = False
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"PCS", "KGS", "LOT"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colPRICE
        '
        Me.colPRICE.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.colPRICE.AppearanceCell.Options.UseFont = True
        Me.colPRICE.AppearanceCell.Options.UseTextOptions = True
        Me.colPRICE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colPRICE.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.colPRICE.AppearanceHeader.Options.UseFont = True
        Me.colPRICE.AppearanceHeader.Options.UseTextOptions = True
        Me.colPRICE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPRICE.Caption = "PRICE"
        Me.colPRICE.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colPRICE.FieldName = "PRICE"
        Me.colPRICE.Name = "colPRICE"
        Me.colPRICE.OptionsFilter.AllowAutoFilter = False
        Me.colPRICE.OptionsFilter.AllowFilter = False
        Me.colPRICE.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colPRICE.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colPRICE.Visible = True
        Me.colPRICE.VisibleIndex = 7
        Me.colPRICE.Width = 115
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemTextEdit1.Appearance.Options.UseFont = True
        Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "F2"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.Mask.BeepOnError = True
        Me.RepositoryItemTextEdit1.Mask.EditMask = "\d+|\d+\.\d+{1,2}"
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colITEM
        '
        Me.colITEM.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colITEM.AppearanceCell.Options.UseFont = True
        Me.colITEM.AppearanceCell.Options.UseTextOptions = True
        Me.colITEM.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colITEM.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colITEM.AppearanceHeader.Options.UseFont = True
        Me.colITEM.AppearanceHeader.Options.UseTextOptions = True
        Me.colITEM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colITEM.Caption = "ITEM"
        Me.colITEM.FieldName = "ITEM"
        Me.colITEM.Name = "colITEM"
        Me.colITEM.OptionsColumn.AllowEdit = False
        Me.colITEM.OptionsColumn.AllowFocus = False
        Me.colITEM.OptionsFilter.AllowAutoFilter = False
        Me.colITEM.OptionsFilter.AllowFilter = False
        Me.colITEM.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Equals
        Me.colITEM.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colITEM.Visible = True
        Me.colITEM.VisibleIndex = 0
        Me.colITEM.Width = 82
        '
        'colINV_AMT
        '
        Me.colINV_AMT.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colINV_AMT.AppearanceCell.Options.UseFont = True
        Me.colINV_AMT.AppearanceCell.Options.UseTextOptions = True
        Me.colINV_AMT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colINV_AMT.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colINV_AMT.AppearanceHeader.Options.UseFont = True
        Me.colINV_AMT.AppearanceHeader.Options.UseTextOptions = True
        Me.colINV_AMT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colINV_AMT.Caption = "AMOUNT"
        Me.colINV_AMT.FieldName = "INV_AMT"
        Me.colINV_AMT.Name = "colINV_AMT"
        Me.colINV_AMT.OptionsColumn.AllowEdit = False
        Me.colINV_AMT.OptionsFilter.AllowAutoFilter = False
        Me.colINV_AMT.OptionsFilter.AllowFilter = False
        Me.colINV_AMT.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colINV_AMT.Visible = True
        Me.colINV_AMT.VisibleIndex = 8
        Me.colINV_AMT.Width = 132
        '
        'TbxCUST_DATA
        '
        Me.TbxCUST_DATA.EditValue = ""
        Me.TbxCUST_DATA.EnterMoveNextControl = True
        Me.TbxCUST_DATA.Location = New System.Drawing.Point(736, 104)
        Me.TbxCUST_DATA.Name = "TbxCUST_DATA"
        Me.TbxCUST_DATA.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_DATA.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_DATA.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_DATA.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_DATA.Size = New System.Drawing.Size(144, 26)
        Me.TbxCUST_DATA.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.GhostWhite
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(632, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 23)
        Me.Label17.TabIndex = 162
        Me.Label17.Text = "CUST DATA"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxCPO_NO
        '
        Me.TbxCPO_NO.EditValue = ""
        Me.TbxCPO_NO.Enabled = False
        Me.TbxCPO_NO.EnterMoveNextControl = True
        Me.TbxCPO_NO.Location = New System.Drawing.Point(424, 104)
        Me.TbxCPO_NO.Name = "TbxCPO_NO"
        Me.TbxCPO_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCPO_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCPO_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCPO_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCPO_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxCPO_NO.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.GhostWhite
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(320, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 23)
        Me.Label13.TabIndex = 160
        Me.Label13.Text = "CUST P/O NO."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxREMARK
        '
        Me.TbxREMARK.EditValue = ""
        Me.TbxREMARK.EnterMoveNextControl = True
        Me.TbxREMARK.Location = New System.Drawing.Point(128, 136)
        Me.TbxREMARK.Name = "TbxREMARK"
        Me.TbxREMARK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMARK.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARK.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARK.Size = New System.Drawing.Size(752, 26)
        Me.TbxREMARK.TabIndex = 13
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.GhostWhite
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(32, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 23)
        Me.Label12.TabIndex = 158
        Me.Label12.Text = "REMARK"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Hidden_InvDate
        '
        Me.Hidden_InvDate.BackColor = System.Drawing.Color.GhostWhite
        Me.Hidden_InvDate.Location = New System.Drawing.Point(888, 16)
        Me.Hidden_InvDate.Name = "Hidden_InvDate"
        Me.Hidden_InvDate.Size = New System.Drawing.Size(32, 16)
        Me.Hidden_InvDate.TabIndex = 154
        Me.Hidden_InvDate.Visible = False
        '
        'TbxVAT_RATE
        '
        Me.TbxVAT_RATE.EditValue = ""
        Me.TbxVAT_RATE.Enabled = False
        Me.TbxVAT_RATE.EnterMoveNextControl = True
        Me.TbxVAT_RATE.Location = New System.Drawing.Point(736, 72)
        Me.TbxVAT_RATE.Name = "TbxVAT_RATE"
        Me.TbxVAT_RATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_RATE.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_RATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_RATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_RATE.Properties.Mask.EditMask = "f2"
        Me.TbxVAT_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxVAT_RATE.Properties.ReadOnly = True
        Me.TbxVAT_RATE.Size = New System.Drawing.Size(48, 26)
        Me.TbxVAT_RATE.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.GhostWhite
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(656, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 23)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "VAT RATE"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CbxCONSIGN_FLAG
        '
        Me.CbxCONSIGN_FLAG.Enabled = False
        Me.CbxCONSIGN_FLAG.Location = New System.Drawing.Point(792, 72)
        Me.CbxCONSIGN_FLAG.Name = "CbxCONSIGN_FLAG"
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCONSIGN_FLAG.Properties.Caption = "CONSIGNMENT"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCONSIGN_FLAG.Size = New System.Drawing.Size(120, 28)
        Me.CbxCONSIGN_FLAG.TabIndex = 9
        '
        'TbxRUNNING
        '
        Me.TbxRUNNING.EditValue = ""
        Me.TbxRUNNING.Enabled = False
        Me.TbxRUNNING.EnterMoveNextControl = True
        Me.TbxRUNNING.Location = New System.Drawing.Point(424, 8)
        Me.TbxRUNNING.Name = "TbxRUNNING"
        Me.TbxRUNNING.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxRUNNING.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRUNNING.Properties.Appearance.Options.UseBackColor = True
        Me.TbxRUNNING.Properties.Appearance.Options.UseFont = True
        Me.TbxRUNNING.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRUNNING.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRUNNING.Size = New System.Drawing.Size(144, 26)
        Me.TbxRUNNING.TabIndex = 1
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.Enabled = False
        Me.TbxCUST_CODE.EnterMoveNextControl = True
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(128, 72)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(80, 26)
        Me.TbxCUST_CODE.TabIndex = 6
        '
        'TbxDUE_DATE
        '
        Me.TbxDUE_DATE.EditValue = ""
        Me.TbxDUE_DATE.EnterMoveNextControl = True
        Me.TbxDUE_DATE.Location = New System.Drawing.Point(736, 40)
        Me.TbxDUE_DATE.Name = "TbxDUE_DATE"
        Me.TbxDUE_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDUE_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDUE_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDUE_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDUE_DATE.Properties.Mask.BeepOnError = True
        Me.TbxDUE_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxDUE_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxDUE_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDUE_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDUE_DATE.Size = New System.Drawing.Size(144, 26)
        Me.TbxDUE_DATE.TabIndex = 5
        '
        'TbxCREDIT
        '
        Me.TbxCREDIT.EditValue = ""
        Me.TbxCREDIT.Enabled = False
        Me.TbxCREDIT.EnterMoveNextControl = True
        Me.TbxCREDIT.Location = New System.Drawing.Point(128, 104)
        Me.TbxCREDIT.Name = "TbxCREDIT"
        Me.TbxCREDIT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCREDIT.Properties.Appearance.Options.UseFont = True
        Me.TbxCREDIT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCREDIT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCREDIT.Properties.Mask.EditMask = "d"
        Me.TbxCREDIT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCREDIT.Size = New System.Drawing.Size(80, 26)
        Me.TbxCREDIT.TabIndex = 10
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.EditValue = ""
        Me.TbxORDER_NO.Enabled = False
        Me.TbxORDER_NO.EnterMoveNextControl = True
        Me.TbxORDER_NO.Location = New System.Drawing.Point(424, 40)
        Me.TbxORDER_NO.Name = "TbxORDER_NO"
        Me.TbxORDER_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxORDER_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxORDER_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
    End Sub

End Class
