Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Math


Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DCN01B))
        Me.TbxA01_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_QTY.Size = New System.Drawing.Size(48, 20)
        Me.TbxA01_QTY.TabIndex = 17
        Me.TbxA01_DONO.EditValue = ""
        Me.TbxA01_DONO.EnterMoveNextControl = True
        Me.TbxA01_DONO.Location = New System.Drawing.Point(88, 48)
        Me.TbxA01_DONO.Name = "TbxA01_DONO"
        Me.TbxA01_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_DONO.Properties.ReadOnly = True
        Me.TbxA01_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA01_DONO.TabIndex = 13
        Me.TbxA01_INVNO.EditValue = ""
        Me.TbxA01_INVNO.EnterMoveNextControl = True
        Me.TbxA01_INVNO.Location = New System.Drawing.Point(8, 48)
        Me.TbxA01_INVNO.Name = "TbxA01_INVNO"
        Me.TbxA01_INVNO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA01_INVNO.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_INVNO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_INVNO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_INVNO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA01_INVNO.TabIndex = 12
        Me.Label37.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label37.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label37.Location = New System.Drawing.Point(864, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 23)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "CHANGE AMT"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label36.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label36.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label36.Location = New System.Drawing.Point(768, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(88, 23)
        Me.Label36.TabIndex = 10
        Me.Label36.Text = "NEW AMOUNT"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label35.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label35.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label35.Location = New System.Drawing.Point(672, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(88, 23)
        Me.Label35.TabIndex = 9
        Me.Label35.Text = "OLD AMOUNT"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label34.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label34.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label34.Location = New System.Drawing.Point(592, 16)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(72, 23)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "NEW PRICE"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label33.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label33.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label33.Location = New System.Drawing.Point(544, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 23)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "UNIT"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label32.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label32.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label32.Location = New System.Drawing.Point(480, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(56, 23)
        Me.Label32.TabIndex = 6
        Me.Label32.Text = "WEIGHT"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label30.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label30.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label30.Location = New System.Drawing.Point(424, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 23)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "QTY"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label29.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label29.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label29.Location = New System.Drawing.Point(88, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(72, 23)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "VAT NO."
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label28.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label28.Font = New System.Drawing.Font("Browallia New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label28.Location = New System.Drawing.Point(8, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 23)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "TAX INV NO."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TbxA06_DONO.EditValue = ""
        Me.TbxA06_DONO.EnterMoveNextControl = True
        Me.TbxA06_DONO.Location = New System.Drawing.Point(88, 208)
        Me.TbxA06_DONO.Name = "TbxA06_DONO"
        Me.TbxA06_DONO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxA06_DONO.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_DONO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_DONO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_DONO.Properties.ReadOnly = True
        Me.TbxA06_DONO.Size = New System.Drawing.Size(72, 20)
        Me.TbxA06_DONO.TabIndex = 73
        Me.XtraTabPage3.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(983, 542)
        Me.XtraTabPage3.Text = "  Page 3  "
        Me.ReportViewerMini1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(980, 509)
        Me.ReportViewerMini1.TabIndex = 5
        Me.SimpleButton1.Location = New System.Drawing.Point(828, 515)
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(152, 24)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "View Report"
        Me.BtnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.Appearance.Options.UseFont = True
        Me.BtnUpdate.Image = CType(resources.GetObject("BtnUpdate.Image"), System.Drawing.Image)
        Me.BtnUpdate.Location = New System.Drawing.Point(752, 656)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(128, 56)
        Me.BtnUpdate.TabIndex = 3
        Me.BtnUpdate.Text = "SAVE"
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl4.Controls.Add(Me.Label27)
        Me.PanelControl4.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl4.Controls.Add(Me.Label31)
        Me.PanelControl4.Location = New System.Drawing.Point(16, 656)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl4.TabIndex = 2
        Me.PanelControl4.Text = "PanelControl4"
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.Location = New System.Drawing.Point(368, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(192, 22)
        Me.TbxUpdateTime.TabIndex = 3
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(256, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 24)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "UPDATE DATE"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.Location = New System.Drawing.Point(120, 16)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(104, 22)
        Me.TbxUpdateUser.TabIndex = 1
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(32, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 24)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "UPDATE BY"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Image = CType(resources.GetObject("BtnClear.Image"), System.Drawing.Image)
        Me.BtnClear.Location = New System.Drawing.Point(888, 656)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(120, 56)
        Me.BtnClear.TabIndex = 4
        Me.BtnClear.Text = "CLEAR"
        Me.sqlconn.ConnectionString = "workstation id=WORKSTATION01;packet size=4096;data source" & _
            "=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        Me.ChkShowTotalFlag.Location = New System.Drawing.Point(576, 67)
        Me.ChkShowTotalFlag.Name = "ChkShowTotalFlag"
        Me.ChkShowTotalFlag.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.ChkShowTotalFlag.Properties.Appearance.Options.UseFont = True
        Me.ChkShowTotalFlag.Properties.Caption = "SHOW TOTAL INVOICE AMOUNT"
        Me.ChkShowTotalFlag.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.ChkShowTotalFlag.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ChkShowTotalFlag.Size = New System.Drawing.Size(261, 28)
        Me.ChkShowTotalFlag.TabIndex = 28
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1016, 726)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.BtnClear)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "DCN01B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DCN01B - CREATE DEBIT/CREDIT NOTE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CbxNIL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDESCRPT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDESCRPT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDC_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDC_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.CboA10_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA09_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA08_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA07_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA06_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA05_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA04_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA03_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA02_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA01_Spec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA10_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA09_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA08_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA07_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA06_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA05_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA04_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA03_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA02_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboA01_Size.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_Desc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTWT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTQTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTOTALAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVATAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSUMAmt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_CAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_NAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_OAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_PRICE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_PRC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_INVNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_DONO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkShowTotalFlag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
