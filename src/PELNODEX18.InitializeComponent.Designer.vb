Partial Class PELNODEX18
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX18))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TBXBfCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.TbxInvCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TBXOLDINVAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label26 = New System.Windows.Forms.Label
        Me.TbxCreditLine = New DevExpress.XtraEditors.TextEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TbxTotal = New DevExpress.XtraEditors.TextEdit
        Me.TbxDeposit = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TbxTotal_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_Price = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_Price = New DevExpress.XtraEditors.TextEdit
        Me.Label17 = New System.Windows.Forms.Label
        Me.TbxA10_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_QTY = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.TbxTTOTAL = New DevExpress.XtraEditors.TextEdit
        Me.TbxVAT = New DevExpress.XtraEditors.TextEdit
        Me.TbxTAMT = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbxA10_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_AMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_DESCRPT = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.TbxADDRESS2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxVAT_RATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxINV_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxVAT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxINV_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.CbxScrap = New DevExpress.XtraEditors.CheckEdit
        Me.TbxORDER_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.TbxRemark = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Hidden_InvDate = New System.Windows.Forms.Label
        Me.CbxCOMMISSION = New DevExpress.XtraEditors.CheckEdit
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New TALRAZO.ReportViewerMini
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.chkSalePart = New DevExpress.XtraEditors.CheckEdit
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TBXBfCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxInvCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBXOLDINVAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCreditLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDeposit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotal_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTTOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINV_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINV_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CbxScrap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCOMMISSION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.chkSalePart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(24, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(968, 32)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, -8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PELNODEX18  Create General Invoice"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.TBXBfCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label22)
        Me.PanelControl1.Controls.Add(Me.TbxInvCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label24)
        Me.PanelControl1.Controls.Add(Me.Label25)
        Me.PanelControl1.Controls.Add(Me.TBXOLDINVAMT)
        Me.PanelControl1.Controls.Add(Me.TbxCreditUse)
        Me.PanelControl1.Controls.Add(Me.Label26)
        Me.PanelControl1.Controls.Add(Me.TbxCreditLine)
        Me.PanelControl1.Controls.Add(Me.Label28)
        Me.PanelControl1.Controls.Add(Me.Label21)
        Me.PanelControl1.Controls.Add(Me.TbxTotal)
        Me.PanelControl1.Controls.Add(Me.TbxDeposit)
        Me.PanelControl1.Controls.Add(Me.Label20)
        Me.PanelControl1.Controls.Add(Me.Label18)
        Me.PanelControl1.Controls.Add(Me.TbxTotal_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA10_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA09_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA08_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA07_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA06_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA05_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA04_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA03_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA02_Price)
        Me.PanelControl1.Controls.Add(Me.TbxA01_Price)
        Me.PanelControl1.Controls.Add(Me.Label17)
        Me.PanelControl1.Controls.Add(Me.TbxA10_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA09_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA08_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA07_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA06_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA05_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA04_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA03_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA02_QTY)
        Me.PanelControl1.Controls.Add(Me.TbxA01_QTY)
        Me.PanelControl1.Controls.Add(Me.Label6)
        Me.PanelControl1.Controls.Add(Me.TbxTTOTAL)
        Me.PanelControl1.Controls.Add(Me.TbxVAT)
        Me.PanelControl1.Controls.Add(Me.TbxTAMT)
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.Label15)
        Me.PanelControl1.Controls.Add(Me.Label14)
        Me.PanelControl1.Controls.Add(Me.TbxA10_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA10_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA09_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA09_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA08_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA08_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA07_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA07_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA06_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA06_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA05_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA05_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA04_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA04_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA03_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA03_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA02_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA02_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.TbxA01_AMT)
        Me.PanelControl1.Controls.Add(Me.TbxA01_DESCRPT)
        Me.PanelControl1.Controls.Add(Me.Label13)
        Me.PanelControl1.Controls.Add(Me.Label23)
        Me.PanelControl1.Location = New System.Drawing.Point(8, 176)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(952, 400)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "S"
        '
        'TBXBfCreditUse
        '
        Me.TBXBfCreditUse.EditValue = ""
        Me.TBXBfCreditUse.EnterMoveNextControl = True
        Me.TBXBfCreditUse.Location = New System.Drawing.Point(120, 336)
        Me.TBXBfCreditUse.Name = "TBXBfCreditUse"
        Me.TBXBfCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TBXBfCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TBXBfCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TBXBfCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TBXBfCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TBXBfCreditUse.Properties.Mask.EditMask = "f2"
        Me.TBXBfCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TBXBfCreditUse.Properties.ReadOnly = True
        Me.TBXBfCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TBXBfCreditUse.TabIndex = 183
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.GhostWhite
        Me.Label22.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label22.Location = New System.Drawing.Point(8, 336)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 23)
        Me.Label22.TabIndex = 182
        Me.Label22.Text = "BF CREDIT USE"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxInvCreditUse
        '
        Me.TbxInvCreditUse.EditValue = ""
        Me.TbxInvCreditUse.EnterMoveNextControl = True
        Me.TbxInvCreditUse.Location = New System.Drawing.Point(456, 368)
        Me.TbxInvCreditUse.Name = "TbxInvCreditUse"
        Me.TbxInvCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxInvCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TbxInvCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxInvCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxInvCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxInvCreditUse.Properties.Mask.EditMask = "f2"
        Me.TbxInvCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxInvCreditUse.Properties.ReadOnly = True
        Me.TbxInvCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TbxInvCreditUse.TabIndex = 181
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.GhostWhite
        Me.Label24.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label24.Location = New System.Drawing.Point(352, 368)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 23)
        Me.Label24.TabIndex = 180
        Me.Label24.Text = "INVOICE USE"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.BackColor = System.Drawing.Color.GhostWhite
        Me.Label25.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(320, 336)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(128, 23)
        Me.Label25.TabIndex = 179
        Me.Label25.Text = "OLD INVOICE USE"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TBXOLDINVAMT
        '
        Me.TBXOLDINVAMT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBXOLDINVAMT.EditValue = ""
        Me.TBXOLDINVAMT.EnterMoveNextControl = True
        Me.TBXOLDINVAMT.Location = New System.Drawing.Point(456, 336)
        Me.TBXOLDINVAMT.Name = "TBXOLDINVAMT"
        Me.TBXOLDINVAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TBXOLDINVAMT.Properties.Appearance.Options.UseFont = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.TBXOLDINVAMT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.TBXOLDINVAMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TBXOLDINVAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TBXOLDINVAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TBXOLDINVAMT.Properties.ReadOnly = True
        Me.TBXOLDINVAMT.Size = New System.Drawing.Size(184, 26)
        Me.TBXOLDINVAMT.TabIndex = 178
        '
        'TbxCreditUse
        '
        Me.TbxCreditUse.EditValue = ""
        Me.TbxCreditUse.EnterMoveNextControl = True
        Me.TbxCreditUse.Location = New System.Drawing.Point(456, 304)
        Me.TbxCreditUse.Name = "TbxCreditUse"
        Me.TbxCreditUse.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCreditUse.Properties.Appearance.Options.UseFont = True
        Me.TbxCreditUse.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxCreditUse.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCreditUse.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCreditUse.Properties.Mask.EditMask = "f2"
        Me.TbxCreditUse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCreditUse.Properties.ReadOnly = True
        Me.TbxCreditUse.Size = New System.Drawing.Size(184, 26)
        Me.TbxCreditUse.TabIndex = 177
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.GhostWhite
        Me.Label26.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label26.Location = New System.Drawing.Point(304, 304)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(144, 23)
        Me.Label26.TabIndex = 176
        Me.Label26.Text = "TOTAL CREDIT USED"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxCreditLine
        '
        Me.TbxCreditLine.EditValue = ""
        Me.TbxCreditLine.EnterMoveNextControl = True
        Me.TbxCreditLine.Location = New System.Drawing.Point(120, 304)
        Me.TbxCreditLine.Name = "TbxCreditLine"
        Me.TbxCreditLine.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCreditLine.Properties.Appearance.Options.UseFont = True
        Me.TbxCreditLine.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxCreditLine.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCreditLine.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCreditLine.Properties.Mask.EditMask = "f2"
        Me.TbxCreditLine.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCreditLine.Properties.ReadOnly = True
        Me.TbxCreditLine.Size = New System.Drawing.Size(184, 26)
        Me.TbxCreditLine.TabIndex = 175
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.GhostWhite
        Me.Label28.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label28.Location = New System.Drawing.Point(24, 304)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(96, 23)
        Me.Label28.TabIndex = 174
        Me.Label28.Text = "CREDIT LINE"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(704, 272)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 23)
        Me.Label21.TabIndex = 91
        Me.Label21.Text = "TOTAL="
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxTotal
        '
        Me.TbxTotal.EditValue = ""
        Me.TbxTotal.Location = New System.Drawing.Point(816, 272)
        Me.TbxTotal.Name = "TbxTotal"
        Me.TbxTotal.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxTotal.Properties.Appearance.Options.UseFont = True
        Me.TbxTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTotal.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTotal.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTotal.Properties.Mask.EditMask = "f"
        Me.TbxTotal.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxTotal.Properties.ReadOnly = True
        Me.TbxTotal.Size = New System.Drawing.Size(128, 24)
        Me.TbxTotal.TabIndex = 90
        '
        'TbxDeposit
        '
        Me.TbxDeposit.EditValue = ""
        Me.TbxDeposit.Location = New System.Drawing.Point(816, 296)
        Me.TbxDeposit.Name = "TbxDeposit"
        Me.TbxDeposit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxDeposit.Properties.Appearance.Options.UseFont = True
        Me.TbxDeposit.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxDeposit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxDeposit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxDeposit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxDeposit.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDeposit.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDeposit.Properties.Mask.EditMask = "f"
        Me.TbxDeposit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDeposit.Size = New System.Drawing.Size(128, 24)
        Me.TbxDeposit.TabIndex = 88
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(720, 296)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 23)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "DEPOSIT ="
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label18.Location = New System.Drawing.Point(512, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 23)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "SUM-QTY = "
        '
        'TbxTotal_QTY
        '
        Me.TbxTotal_QTY.EditValue = ""
        Me.TbxTotal_QTY.Location = New System.Drawing.Point(600, 272)
        Me.TbxTotal_QTY.Name = "TbxTotal_QTY"
        Me.TbxTotal_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxTotal_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxTotal_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTotal_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTotal_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxTotal_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTotal_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxTotal_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTotal_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTotal_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTotal_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxTotal_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxTotal_QTY.Properties.ReadOnly = True
        Me.TbxTotal_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxTotal_QTY.TabIndex = 44
        '
        'TbxA10_Price
        '
        Me.TbxA10_Price.EditValue = ""
        Me.TbxA10_Price.EnterMoveNextControl = True
        Me.TbxA10_Price.Location = New System.Drawing.Point(696, 248)
        Me.TbxA10_Price.Name = "TbxA10_Price"
        Me.TbxA10_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA10_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_Price.Properties.Mask.EditMask = "f"
        Me.TbxA10_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA10_Price.TabIndex = 42
        '
        'TbxA09_Price
        '
        Me.TbxA09_Price.EditValue = ""
        Me.TbxA09_Price.EnterMoveNextControl = True
        Me.TbxA09_Price.Location = New System.Drawing.Point(696, 224)
        Me.TbxA09_Price.Name = "TbxA09_Price"
        Me.TbxA09_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA09_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_Price.Properties.Mask.EditMask = "f"
        Me.TbxA09_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA09_Price.TabIndex = 38
        '
        'TbxA08_Price
        '
        Me.TbxA08_Price.EditValue = ""
        Me.TbxA08_Price.EnterMoveNextControl = True
        Me.TbxA08_Price.Location = New System.Drawing.Point(696, 200)
        Me.TbxA08_Price.Name = "TbxA08_Price"
        Me.TbxA08_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA08_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_Price.Properties.Mask.EditMask = "f"
        Me.TbxA08_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA08_Price.TabIndex = 34
        '
        'TbxA07_Price
        '
        Me.TbxA07_Price.EditValue = ""
        Me.TbxA07_Price.EnterMoveNextControl = True
        Me.TbxA07_Price.Location = New System.Drawing.Point(696, 176)
        Me.TbxA07_Price.Name = "TbxA07_Price"
        Me.TbxA07_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA07_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_Price.Properties.Mask.EditMask = "f"
        Me.TbxA07_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA07_Price.TabIndex = 30
        '
        'TbxA06_Price
        '
        Me.TbxA06_Price.EditValue = ""
        Me.TbxA06_Price.EnterMoveNextControl = True
        Me.TbxA06_Price.Location = New System.Drawing.Point(696, 152)
        Me.TbxA06_Price.Name = "TbxA06_Price"
        Me.TbxA06_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA06_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_Price.Properties.Mask.EditMask = "f"
        Me.TbxA06_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA06_Price.TabIndex = 26
        '
        'TbxA05_Price
        '
        Me.TbxA05_Price.EditValue = ""
        Me.TbxA05_Price.EnterMoveNextControl = True
        Me.TbxA05_Price.Location = New System.Drawing.Point(696, 128)
        Me.TbxA05_Price.Name = "TbxA05_Price"
        Me.TbxA05_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA05_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_Price.Properties.Mask.EditMask = "f"
        Me.TbxA05_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA05_Price.TabIndex = 22
        '
        'TbxA04_Price
        '
        Me.TbxA04_Price.EditValue = ""
        Me.TbxA04_Price.EnterMoveNextControl = True
        Me.TbxA04_Price.Location = New System.Drawing.Point(696, 104)
        Me.TbxA04_Price.Name = "TbxA04_Price"
        Me.TbxA04_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA04_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_Price.Properties.Mask.EditMask = "f"
        Me.TbxA04_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA04_Price.TabIndex = 18
        '
        'TbxA03_Price
        '
        Me.TbxA03_Price.EditValue = ""
        Me.TbxA03_Price.EnterMoveNextControl = True
        Me.TbxA03_Price.Location = New System.Drawing.Point(696, 80)
        Me.TbxA03_Price.Name = "TbxA03_Price"
        Me.TbxA03_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA03_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_Price.Properties.Mask.EditMask = "f"
        Me.TbxA03_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA03_Price.TabIndex = 14
        '
        'TbxA02_Price
        '
        Me.TbxA02_Price.EditValue = ""
        Me.TbxA02_Price.EnterMoveNextControl = True
        Me.TbxA02_Price.Location = New System.Drawing.Point(696, 56)
        Me.TbxA02_Price.Name = "TbxA02_Price"
        Me.TbxA02_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA02_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_Price.Properties.Mask.EditMask = "f"
        Me.TbxA02_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA02_Price.TabIndex = 10
        '
        'TbxA01_Price
        '
        Me.TbxA01_Price.EditValue = ""
        Me.TbxA01_Price.EnterMoveNextControl = True
        Me.TbxA01_Price.Location = New System.Drawing.Point(696, 32)
        Me.TbxA01_Price.Name = "TbxA01_Price"
        Me.TbxA01_Price.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA01_Price.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_Price.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_Price.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_Price.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_Price.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_Price.Properties.Mask.EditMask = "f"
        Me.TbxA01_Price.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_Price.Size = New System.Drawing.Size(120, 24)
        Me.TbxA01_Price.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label17.Location = New System.Drawing.Point(696, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 32)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "PRICE"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbxA10_QTY
        '
        Me.TbxA10_QTY.EditValue = ""
        Me.TbxA10_QTY.EnterMoveNextControl = True
        Me.TbxA10_QTY.Location = New System.Drawing.Point(600, 248)
        Me.TbxA10_QTY.Name = "TbxA10_QTY"
        Me.TbxA10_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA10_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA10_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA10_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA10_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA10_QTY.TabIndex = 41
        '
        'TbxA09_QTY
        '
        Me.TbxA09_QTY.EditValue = ""
        Me.TbxA09_QTY.EnterMoveNextControl = True
        Me.TbxA09_QTY.Location = New System.Drawing.Point(600, 224)
        Me.TbxA09_QTY.Name = "TbxA09_QTY"
        Me.TbxA09_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA09_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA09_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA09_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA09_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA09_QTY.TabIndex = 37
        '
        'TbxA08_QTY
        '
        Me.TbxA08_QTY.EditValue = ""
        Me.TbxA08_QTY.EnterMoveNextControl = True
        Me.TbxA08_QTY.Location = New System.Drawing.Point(600, 200)
        Me.TbxA08_QTY.Name = "TbxA08_QTY"
        Me.TbxA08_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA08_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA08_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA08_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA08_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA08_QTY.TabIndex = 33
        '
        'TbxA07_QTY
        '
        Me.TbxA07_QTY.EditValue = ""
        Me.TbxA07_QTY.EnterMoveNextControl = True
        Me.TbxA07_QTY.Location = New System.Drawing.Point(600, 176)
        Me.TbxA07_QTY.Name = "TbxA07_QTY"
        Me.TbxA07_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA07_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA07_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA07_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA07_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA07_QTY.TabIndex = 29
        '
        'TbxA06_QTY
        '
        Me.TbxA06_QTY.EditValue = ""
        Me.TbxA06_QTY.EnterMoveNextControl = True
        Me.TbxA06_QTY.Location = New System.Drawing.Point(600, 152)
        Me.TbxA06_QTY.Name = "TbxA06_QTY"
        Me.TbxA06_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA06_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA06_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA06_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA06_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA06_QTY.TabIndex = 25
        '
        'TbxA05_QTY
        '
        Me.TbxA05_QTY.EditValue = ""
        Me.TbxA05_QTY.EnterMoveNextControl = True
        Me.TbxA05_QTY.Location = New System.Drawing.Point(600, 128)
        Me.TbxA05_QTY.Name = "TbxA05_QTY"
        Me.TbxA05_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA05_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA05_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA05_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA05_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA05_QTY.TabIndex = 21
        '
        'TbxA04_QTY
        '
        Me.TbxA04_QTY.EditValue = ""
        Me.TbxA04_QTY.EnterMoveNextControl = True
        Me.TbxA04_QTY.Location = New System.Drawing.Point(600, 104)
        Me.TbxA04_QTY.Name = "TbxA04_QTY"
        Me.TbxA04_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA04_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA04_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA04_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA04_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA04_QTY.TabIndex = 17
        '
        'TbxA03_QTY
        '
        Me.TbxA03_QTY.EditValue = ""
        Me.TbxA03_QTY.EnterMoveNextControl = True
        Me.TbxA03_QTY.Location = New System.Drawing.Point(600, 80)
        Me.TbxA03_QTY.Name = "TbxA03_QTY"
        Me.TbxA03_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA03_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA03_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA03_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA03_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA03_QTY.TabIndex = 13
        '
        'TbxA02_QTY
        '
        Me.TbxA02_QTY.EditValue = ""
        Me.TbxA02_QTY.EnterMoveNextControl = True
        Me.TbxA02_QTY.Location = New System.Drawing.Point(600, 56)
        Me.TbxA02_QTY.Name = "TbxA02_QTY"
        Me.TbxA02_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA02_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA02_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA02_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA02_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA02_QTY.TabIndex = 9
        '
        'TbxA01_QTY
        '
        Me.TbxA01_QTY.EditValue = ""
        Me.TbxA01_QTY.EnterMoveNextControl = True
        Me.TbxA01_QTY.Location = New System.Drawing.Point(600, 32)
        Me.TbxA01_QTY.Name = "TbxA01_QTY"
        Me.TbxA01_QTY.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA01_QTY.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_QTY.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_QTY.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_QTY.Properties.DisplayFormat.FormatString = "f3"
        Me.TbxA01_QTY.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_QTY.Properties.EditFormat.FormatString = "f3"
        Me.TbxA01_QTY.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_QTY.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_QTY.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_QTY.Properties.Mask.EditMask = "f3"
        Me.TbxA01_QTY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_QTY.Size = New System.Drawing.Size(96, 24)
        Me.TbxA01_QTY.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6.Location = New System.Drawing.Point(600, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 32)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "QTY"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbxTTOTAL
        '
        Me.TbxTTOTAL.EditValue = ""
        Me.TbxTTOTAL.Location = New System.Drawing.Point(816, 368)
        Me.TbxTTOTAL.Name = "TbxTTOTAL"
        Me.TbxTTOTAL.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxTTOTAL.Properties.Appearance.Options.UseFont = True
        Me.TbxTTOTAL.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTTOTAL.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTTOTAL.Properties.DisplayFormat.FormatString = "f"
        Me.TbxTTOTAL.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTTOTAL.Properties.EditFormat.FormatString = "f"
        Me.TbxTTOTAL.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTTOTAL.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTTOTAL.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTTOTAL.Properties.Mask.EditMask = "f"
        Me.TbxTTOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxTTOTAL.Properties.ReadOnly = True
        Me.TbxTTOTAL.Size = New System.Drawing.Size(128, 24)
        Me.TbxTTOTAL.TabIndex = 47
        '
        'TbxVAT
        '
        Me.TbxVAT.EditValue = ""
        Me.TbxVAT.Location = New System.Drawing.Point(816, 344)
        Me.TbxVAT.Name = "TbxVAT"
        Me.TbxVAT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxVAT.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxVAT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxVAT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxVAT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT.Properties.EditFormat.FormatString = "f"
        Me.TbxVAT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT.Properties.Mask.EditMask = "f"
        Me.TbxVAT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxVAT.Properties.ReadOnly = True
        Me.TbxVAT.Size = New System.Drawing.Size(128, 24)
        Me.TbxVAT.TabIndex = 46
        '
        'TbxTAMT
        '
        Me.TbxTAMT.EditValue = ""
        Me.TbxTAMT.Location = New System.Drawing.Point(816, 320)
        Me.TbxTAMT.Name = "TbxTAMT"
        Me.TbxTAMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxTAMT.Properties.Appearance.Options.UseFont = True
        Me.TbxTAMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxTAMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxTAMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxTAMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTAMT.Properties.EditFormat.FormatString = "f"
        Me.TbxTAMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxTAMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTAMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTAMT.Properties.Mask.EditMask = "f"
        Me.TbxTAMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxTAMT.Properties.ReadOnly = True
        Me.TbxTAMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxTAMT.TabIndex = 45
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(704, 368)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 23)
        Me.Label16.TabIndex = 85
        Me.Label16.Text = "TOTAL-AMT ="
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(720, 344)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = " VAT-AMT ="
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(720, 320)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 23)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "SUM-AMT = "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxA10_AMT
        '
        Me.TbxA10_AMT.EditValue = ""
        Me.TbxA10_AMT.Location = New System.Drawing.Point(816, 248)
        Me.TbxA10_AMT.Name = "TbxA10_AMT"
        Me.TbxA10_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA10_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA10_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA10_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA10_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA10_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA10_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA10_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA10_AMT.Properties.ReadOnly = True
        Me.TbxA10_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA10_AMT.TabIndex = 43
        '
        'TbxA10_DESCRPT
        '
        Me.TbxA10_DESCRPT.EditValue = ""
        Me.TbxA10_DESCRPT.EnterMoveNextControl = True
        Me.TbxA10_DESCRPT.Location = New System.Drawing.Point(8, 248)
        Me.TbxA10_DESCRPT.Name = "TbxA10_DESCRPT"
        Me.TbxA10_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA10_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA10_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA10_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA10_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA10_DESCRPT.TabIndex = 40
        '
        'TbxA09_AMT
        '
        Me.TbxA09_AMT.EditValue = ""
        Me.TbxA09_AMT.Location = New System.Drawing.Point(816, 224)
        Me.TbxA09_AMT.Name = "TbxA09_AMT"
        Me.TbxA09_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA09_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA09_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA09_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA09_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA09_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA09_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA09_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA09_AMT.Properties.ReadOnly = True
        Me.TbxA09_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA09_AMT.TabIndex = 39
        '
        'TbxA09_DESCRPT
        '
        Me.TbxA09_DESCRPT.EditValue = ""
        Me.TbxA09_DESCRPT.EnterMoveNextControl = True
        Me.TbxA09_DESCRPT.Location = New System.Drawing.Point(8, 224)
        Me.TbxA09_DESCRPT.Name = "TbxA09_DESCRPT"
        Me.TbxA09_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA09_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA09_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA09_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA09_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA09_DESCRPT.TabIndex = 36
        '
        'TbxA08_AMT
        '
        Me.TbxA08_AMT.EditValue = ""
        Me.TbxA08_AMT.Location = New System.Drawing.Point(816, 200)
        Me.TbxA08_AMT.Name = "TbxA08_AMT"
        Me.TbxA08_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA08_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA08_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA08_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA08_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA08_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA08_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA08_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA08_AMT.Properties.ReadOnly = True
        Me.TbxA08_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA08_AMT.TabIndex = 35
        '
        'TbxA08_DESCRPT
        '
        Me.TbxA08_DESCRPT.EditValue = ""
        Me.TbxA08_DESCRPT.EnterMoveNextControl = True
        Me.TbxA08_DESCRPT.Location = New System.Drawing.Point(8, 200)
        Me.TbxA08_DESCRPT.Name = "TbxA08_DESCRPT"
        Me.TbxA08_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA08_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA08_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA08_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA08_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA08_DESCRPT.TabIndex = 32
        '
        'TbxA07_AMT
        '
        Me.TbxA07_AMT.EditValue = ""
        Me.TbxA07_AMT.Location = New System.Drawing.Point(816, 176)
        Me.TbxA07_AMT.Name = "TbxA07_AMT"
        Me.TbxA07_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA07_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA07_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA07_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA07_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA07_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA07_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA07_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA07_AMT.Properties.ReadOnly = True
        Me.TbxA07_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA07_AMT.TabIndex = 31
        '
        'TbxA07_DESCRPT
        '
        Me.TbxA07_DESCRPT.EditValue = ""
        Me.TbxA07_DESCRPT.EnterMoveNextControl = True
        Me.TbxA07_DESCRPT.Location = New System.Drawing.Point(8, 176)
        Me.TbxA07_DESCRPT.Name = "TbxA07_DESCRPT"
        Me.TbxA07_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA07_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA07_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA07_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA07_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA07_DESCRPT.TabIndex = 28
        '
        'TbxA06_AMT
        '
        Me.TbxA06_AMT.EditValue = ""
        Me.TbxA06_AMT.Location = New System.Drawing.Point(816, 152)
        Me.TbxA06_AMT.Name = "TbxA06_AMT"
        Me.TbxA06_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA06_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA06_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA06_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA06_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA06_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA06_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA06_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA06_AMT.Properties.ReadOnly = True
        Me.TbxA06_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA06_AMT.TabIndex = 27
        '
        'TbxA06_DESCRPT
        '
        Me.TbxA06_DESCRPT.EditValue = ""
        Me.TbxA06_DESCRPT.EnterMoveNextControl = True
        Me.TbxA06_DESCRPT.Location = New System.Drawing.Point(8, 152)
        Me.TbxA06_DESCRPT.Name = "TbxA06_DESCRPT"
        Me.TbxA06_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA06_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA06_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA06_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA06_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA06_DESCRPT.TabIndex = 24
        '
        'TbxA05_AMT
        '
        Me.TbxA05_AMT.EditValue = ""
        Me.TbxA05_AMT.Location = New System.Drawing.Point(816, 128)
        Me.TbxA05_AMT.Name = "TbxA05_AMT"
        Me.TbxA05_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA05_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA05_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA05_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA05_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA05_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA05_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA05_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA05_AMT.Properties.ReadOnly = True
        Me.TbxA05_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA05_AMT.TabIndex = 23
        '
        'TbxA05_DESCRPT
        '
        Me.TbxA05_DESCRPT.EditValue = ""
        Me.TbxA05_DESCRPT.EnterMoveNextControl = True
        Me.TbxA05_DESCRPT.Location = New System.Drawing.Point(8, 128)
        Me.TbxA05_DESCRPT.Name = "TbxA05_DESCRPT"
        Me.TbxA05_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA05_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA05_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA05_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA05_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA05_DESCRPT.TabIndex = 20
        '
        'TbxA04_AMT
        '
        Me.TbxA04_AMT.EditValue = ""
        Me.TbxA04_AMT.Location = New System.Drawing.Point(816, 104)
        Me.TbxA04_AMT.Name = "TbxA04_AMT"
        Me.TbxA04_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA04_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA04_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA04_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA04_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA04_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA04_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA04_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA04_AMT.Properties.ReadOnly = True
        Me.TbxA04_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA04_AMT.TabIndex = 19
        '
        'TbxA04_DESCRPT
        '
        Me.TbxA04_DESCRPT.EditValue = ""
        Me.TbxA04_DESCRPT.EnterMoveNextControl = True
        Me.TbxA04_DESCRPT.Location = New System.Drawing.Point(8, 104)
        Me.TbxA04_DESCRPT.Name = "TbxA04_DESCRPT"
        Me.TbxA04_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA04_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA04_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA04_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA04_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA04_DESCRPT.TabIndex = 16
        '
        'TbxA03_AMT
        '
        Me.TbxA03_AMT.EditValue = ""
        Me.TbxA03_AMT.Location = New System.Drawing.Point(816, 80)
        Me.TbxA03_AMT.Name = "TbxA03_AMT"
        Me.TbxA03_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA03_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA03_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA03_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA03_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA03_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA03_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA03_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA03_AMT.Properties.ReadOnly = True
        Me.TbxA03_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA03_AMT.TabIndex = 15
        '
        'TbxA03_DESCRPT
        '
        Me.TbxA03_DESCRPT.EditValue = ""
        Me.TbxA03_DESCRPT.EnterMoveNextControl = True
        Me.TbxA03_DESCRPT.Location = New System.Drawing.Point(8, 80)
        Me.TbxA03_DESCRPT.Name = "TbxA03_DESCRPT"
        Me.TbxA03_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA03_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA03_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA03_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA03_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA03_DESCRPT.TabIndex = 12
        '
        'TbxA02_AMT
        '
        Me.TbxA02_AMT.EditValue = ""
        Me.TbxA02_AMT.Location = New System.Drawing.Point(816, 56)
        Me.TbxA02_AMT.Name = "TbxA02_AMT"
        Me.TbxA02_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA02_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA02_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA02_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA02_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA02_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA02_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA02_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA02_AMT.Properties.ReadOnly = True
        Me.TbxA02_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA02_AMT.TabIndex = 11
        '
        'TbxA02_DESCRPT
        '
        Me.TbxA02_DESCRPT.EditValue = ""
        Me.TbxA02_DESCRPT.EnterMoveNextControl = True
        Me.TbxA02_DESCRPT.Location = New System.Drawing.Point(8, 56)
        Me.TbxA02_DESCRPT.Name = "TbxA02_DESCRPT"
        Me.TbxA02_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA02_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA02_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA02_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA02_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA02_DESCRPT.TabIndex = 8
        '
        'TbxA01_AMT
        '
        Me.TbxA01_AMT.EditValue = ""
        Me.TbxA01_AMT.Location = New System.Drawing.Point(816, 32)
        Me.TbxA01_AMT.Name = "TbxA01_AMT"
        Me.TbxA01_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA01_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_AMT.Properties.Appearance.Options.UseTextOptions = True
        Me.TbxA01_AMT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TbxA01_AMT.Properties.DisplayFormat.FormatString = "f"
        Me.TbxA01_AMT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_AMT.Properties.EditFormat.FormatString = "f"
        Me.TbxA01_AMT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxA01_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_AMT.Properties.Mask.EditMask = "f"
        Me.TbxA01_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxA01_AMT.Properties.ReadOnly = True
        Me.TbxA01_AMT.Size = New System.Drawing.Size(128, 24)
        Me.TbxA01_AMT.TabIndex = 7
        '
        'TbxA01_DESCRPT
        '
        Me.TbxA01_DESCRPT.EditValue = ""
        Me.TbxA01_DESCRPT.EnterMoveNextControl = True
        Me.TbxA01_DESCRPT.Location = New System.Drawing.Point(8, 32)
        Me.TbxA01_DESCRPT.Name = "TbxA01_DESCRPT"
        Me.TbxA01_DESCRPT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.TbxA01_DESCRPT.Properties.Appearance.Options.UseFont = True
        Me.TbxA01_DESCRPT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxA01_DESCRPT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxA01_DESCRPT.Size = New System.Drawing.Size(592, 24)
        Me.TbxA01_DESCRPT.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label13.Location = New System.Drawing.Point(816, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(128, 32)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = " AMOUNT"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label23.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label23.Location = New System.Drawing.Point(8, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(592, 32)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "    DESCRIPTION  "
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TbxADDRESS2
        '
        Me.TbxADDRESS2.EditValue = ""
        Me.TbxADDRESS2.Location = New System.Drawing.Point(96, 104)
        Me.TbxADDRESS2.Name = "TbxADDRESS2"
        Me.TbxADDRESS2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS2.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS2.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS2.Size = New System.Drawing.Size(368, 26)
        Me.TbxADDRESS2.TabIndex = 20
        '
        'TbxADDRESS1
        '
        Me.TbxADDRESS1.EditValue = ""
        Me.TbxADDRESS1.Location = New System.Drawing.Point(560, 72)
        Me.TbxADDRESS1.Name = "TbxADDRESS1"
        Me.TbxADDRESS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS1.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS1.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS1.Size = New System.Drawing.Size(376, 26)
        Me.TbxADDRESS1.TabIndex = 18
        '
        'TbxTNAME
        '
        Me.TbxTNAME.EditValue = ""
        Me.TbxTNAME.Location = New System.Drawing.Point(96, 72)
        Me.TbxTNAME.Name = "TbxTNAME"
        Me.TbxTNAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTNAME.Properties.Appearance.Options.UseFont = True
        Me.TbxTNAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTNAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTNAME.Size = New System.Drawing.Size(368, 26)
        Me.TbxTNAME.TabIndex = 16
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(560, 40)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(376, 26)
        Me.TbxCUST_NAME.TabIndex = 14
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.EnterMoveNextControl = True
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(328, 40)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(136, 26)
        Me.TbxCUST_CODE.TabIndex = 12
        '
        'TbxVAT_RATE
        '
        Me.TbxVAT_RATE.EditValue = ""
        Me.TbxVAT_RATE.EnterMoveNextControl = True
        Me.TbxVAT_RATE.Location = New System.Drawing.Point(96, 40)
        Me.TbxVAT_RATE.Name = "TbxVAT_RATE"
        Me.TbxVAT_RATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_RATE.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_RATE.Properties.DisplayFormat.FormatString = "f2"
        Me.TbxVAT_RATE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT_RATE.Properties.EditFormat.FormatString = "f2"
        Me.TbxVAT_RATE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT_RATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_RATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_RATE.Properties.Mask.EditMask = "f2"
        Me.TbxVAT_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxVAT_RATE.Size = New System.Drawing.Size(136, 26)
        Me.TbxVAT_RATE.TabIndex = 10
        '
        'TbxINV_DATE
        '
        Me.TbxINV_DATE.EditValue = ""
        Me.TbxINV_DATE.EnterMoveNextControl = True
        Me.TbxINV_DATE.Location = New System.Drawing.Point(560, 8)
        Me.TbxINV_DATE.Name = "TbxINV_DATE"
        Me.TbxINV_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxINV_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxINV_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxINV_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxINV_DATE.Properties.Mask.BeepOnError = True
        Me.TbxINV_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxINV_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxINV_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxINV_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxINV_DATE.Size = New System.Drawing.Size(136, 26)
        Me.TbxINV_DATE.TabIndex = 5
        '
        'TbxVAT_NO
        '
        Me.TbxVAT_NO.EditValue = ""
        Me.TbxVAT_NO.EnterMoveNextControl = True
        Me.TbxVAT_NO.Location = New System.Drawing.Point(328, 8)
        Me.TbxVAT_NO.Name = "TbxVAT_NO"
        Me.TbxVAT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxVAT_NO.TabIndex = 3
        '
        'TbxINV_NO
        '
        Me.TbxINV_NO.EditValue = ""
        Me.TbxINV_NO.EnterMoveNextControl = True
        Me.TbxINV_NO.Location = New System.Drawing.Point(96, 8)
        Me.TbxINV_NO.Name = "TbxINV_NO"
        Me.TbxINV_NO.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxINV_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxINV_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxINV_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxINV_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxINV_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxINV_NO.Properties.Mask.ShowPlaceHolders = False
        Me.TbxINV_NO.Properties.MaxLength = 15
        Me.TbxINV_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxINV_NO.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(8, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "ADDRESS2"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(472, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "ADDRESS1"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(8, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "THAI-NAME"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(456, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 23)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "CUST-NAME "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(32, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "INV NO."
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(240, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 23)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "CUST-CODE "
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(16, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "VAT-RATE"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(480, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "INV-DATE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(264, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "VAT NO "
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.Appearance.Options.UseFont = True
        Me.BtnUpdate.Image = CType(resources.GetObject("BtnUpdate.Image"), System.Drawing.Image)
        Me.BtnUpdate.Location = New System.Drawing.Point(704, 576)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(112, 48)
        Me.BtnUpdate.TabIndex = 3
        Me.BtnUpdate.Text = "SAVE"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.chkSalePart)
        Me.PanelControl2.Controls.Add(Me.CbxScrap)
        Me.PanelControl2.Controls.Add(Me.TbxORDER_NO)
        Me.PanelControl2.Controls.Add(Me.Label19)
        Me.PanelControl2.Controls.Add(Me.TbxRemark)
        Me.PanelControl2.Controls.Add(Me.Label5)
        Me.PanelControl2.Controls.Add(Me.Hidden_InvDate)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS2)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS1)
        Me.PanelControl2.Controls.Add(Me.TbxTNAME)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl2.Controls.Add(Me.TbxVAT_RATE)
        Me.PanelControl2.Controls.Add(Me.TbxINV_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxVAT_NO)
        Me.PanelControl2.Controls.Add(Me.TbxINV_NO)
        Me.PanelControl2.Controls.Add(Me.Label12)
        Me.PanelControl2.Controls.Add(Me.Label11)
        Me.PanelControl2.Controls.Add(Me.Label10)
        Me.PanelControl2.Controls.Add(Me.Label9)
        Me.PanelControl2.Controls.Add(Me.Label8)
        Me.PanelControl2.Controls.Add(Me.Label7)
        Me.PanelControl2.Controls.Add(Me.Label4)
        Me.PanelControl2.Controls.Add(Me.Label3)
        Me.PanelControl2.Controls.Add(Me.Label1)
        Me.PanelControl2.Controls.Add(Me.CbxCOMMISSION)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 8)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(952, 168)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'CbxScrap
        '
        Me.CbxScrap.Location = New System.Drawing.Point(328, 136)
        Me.CbxScrap.Name = "CbxScrap"
        Me.CbxScrap.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxScrap.Properties.Appearance.Options.UseFont = True
        Me.CbxScrap.Properties.Caption = "SCRAP"
        Me.CbxScrap.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxScrap.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxScrap.Size = New System.Drawing.Size(120, 28)
        Me.CbxScrap.TabIndex = 24
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.EditValue = ""
        Me.TbxORDER_NO.EnterMoveNextControl = True
        Me.TbxORDER_NO.Location = New System.Drawing.Point(800, 8)
        Me.TbxORDER_NO.Name = "TbxORDER_NO"
        Me.TbxORDER_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxORDER_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxORDER_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxORDER_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxORDER_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxORDER_NO.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(712, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 23)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "ORDER-NO"
        '
        'TbxRemark
        '
        Me.TbxRemark.EditValue = ""
        Me.TbxRemark.EnterMoveNextControl = True
        Me.TbxRemark.Location = New System.Drawing.Point(560, 104)
        Me.TbxRemark.Name = "TbxRemark"
        Me.TbxRemark.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxRemark.Properties.Appearance.Options.UseFont = True
        Me.TbxRemark.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxRemark.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxRemark.Size = New System.Drawing.Size(376, 26)
        Me.TbxRemark.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(472, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "REMARK"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Hidden_InvDate
        '
        Me.Hidden_InvDate.Location = New System.Drawing.Point(704, 16)
        Me.Hidden_InvDate.Name = "Hidden_InvDate"
        Me.Hidden_InvDate.Size = New System.Drawing.Size(8, 16)
        Me.Hidden_InvDate.TabIndex = 6
        Me.Hidden_InvDate.Visible = False
        '
        'CbxCOMMISSION
        '
        Me.CbxCOMMISSION.Location = New System.Drawing.Point(96, 136)
        Me.CbxCOMMISSION.Name = "CbxCOMMISSION"
        Me.CbxCOMMISSION.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCOMMISSION.Properties.Appearance.Options.UseFont = True
        Me.CbxCOMMISSION.Properties.Caption = "COMMISSION"
        Me.CbxCOMMISSION.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCOMMISSION.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCOMMISSION.Size = New System.Drawing.Size(120, 28)
        Me.CbxCOMMISSION.TabIndex = 23
        '
        'BtnClear
        '
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Image = CType(resources.GetObject("BtnClear.Image"), System.Drawing.Image)
        Me.BtnClear.Location = New System.Drawing.Point(832, 576)
        Me.BtnClear.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnClear.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(112, 48)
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
        Me.PanelControl4.Location = New System.Drawing.Point(8, 584)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(592, 40)
        Me.PanelControl4.TabIndex = 2
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = ""
        Me.TbxUpdateTime.Location = New System.Drawing.Point(376, 8)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(192, 22)
        Me.TbxUpdateTime.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label27.Location = New System.Drawing.Point(272, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(96, 24)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "UPDATE TIME"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = ""
        Me.TbxUpdateUser.Location = New System.Drawing.Point(128, 8)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(104, 22)
        Me.TbxUpdateUser.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label31.Location = New System.Drawing.Point(24, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 24)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "UPDATE USER"
        '
        'sqlconn
        '
        Me.sqlconn.ConnectionString = "workstation id=ws01.example;packet size=4096;data source" & _
            "=dbserver.example;persist security info=False;initial catalog=CS_ACCOUNT"
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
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
        Me.XtraTabControl1.Location = New System.Drawing.Point(24, 40)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(968, 656)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl4)
        Me.XtraTabPage1.Controls.Add(Me.BtnClear)
        Me.XtraTabPage1.Controls.Add(Me.BtnUpdate)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(959, 622)
        Me.XtraTabPage1.Text = "  Page 1  "
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage2.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(959, 622)
        Me.XtraTabPage2.Text = "  Page 2  "
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(959, 591)
        Me.ReportViewerMini1.TabIndex = 6
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(804, 595)
        Me.SimpleButton1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(152, 24)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "View Report"
        '
        'chkSalePart
        '
        Me.chkSalePart.Location = New System.Drawing.Point(472, 136)
        Me.chkSalePart.Name = "chkSalePart"
        Me.chkSalePart.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.chkSalePart.Properties.Appearance.Options.UseFont = True
        Me.chkSalePart.Properties.Caption = "SALE PART"
        Me.chkSalePart.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.chkSalePart.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.chkSalePart.Size = New System.Drawing.Size(120, 28)
        Me.chkSalePart.TabIndex = 25
        '
        'PELNODEX18
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1016, 702)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PELNODEX18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX18 - CREATE GENERAL INVOICE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TBXBfCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxInvCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBXOLDINVAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCreditLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDeposit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotal_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTTOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA10_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA09_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA08_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA07_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA06_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA05_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA04_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA03_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA02_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxA01_DESCRPT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINV_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINV_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.CbxScrap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCOMMISSION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.chkSalePart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
