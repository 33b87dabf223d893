Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX10D))
        '
        'TbxORDER_NO
        '
        Me.TbxORDER_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxORDER_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxORDER_NO.TabIndex = 4
        '
        'TbxCONTRACT_NO
        '
        Me.TbxCONTRACT_NO.EditValue = ""
        Me.TbxCONTRACT_NO.Enabled = False
        Me.TbxCONTRACT_NO.EnterMoveNextControl = True
        Me.TbxCONTRACT_NO.Location = New System.Drawing.Point(128, 40)
        Me.TbxCONTRACT_NO.Name = "TbxCONTRACT_NO"
        Me.TbxCONTRACT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCONTRACT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCONTRACT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCONTRACT_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxCONTRACT_NO.TabIndex = 3
        '
        'TbxINV_DATE
        '
        Me.TbxINV_DATE.EditValue = ""
        Me.TbxINV_DATE.EnterMoveNextControl = True
        Me.TbxINV_DATE.Location = New System.Drawing.Point(736, 8)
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
        Me.TbxINV_DATE.Size = New System.Drawing.Size(144, 26)
        Me.TbxINV_DATE.TabIndex = 2
        '
        'TbxINV_NO
        '
        Me.TbxINV_NO.EditValue = ""
        Me.TbxINV_NO.EnterMoveNextControl = True
        Me.TbxINV_NO.Location = New System.Drawing.Point(128, 8)
        Me.TbxINV_NO.Name = "TbxINV_NO"
        Me.TbxINV_NO.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxINV_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxINV_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxINV_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxINV_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxINV_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxINV_NO.Properties.MaxLength = 15
        Me.TbxINV_NO.Size = New System.Drawing.Size(144, 26)
        Me.TbxINV_NO.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.GhostWhite
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(336, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = " VAT NO"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.GhostWhite
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(32, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 23)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "CUST CODE"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.GhostWhite
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(640, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 23)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "DUE DATE"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.GhostWhite
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(216, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 23)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "DAYS"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.GhostWhite
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(24, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "CREDIT TERM "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.GhostWhite
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(336, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 23)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "ORDER NO."
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.GhostWhite
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(8, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = " CONTRACT NO"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.GhostWhite
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(656, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 23)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = " INV DATE"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.GhostWhite
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(64, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 23)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "INV NO. "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.Enabled = False
        Me.TbxCUST_NAME.EnterMoveNextControl = True
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(216, 72)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(424, 26)
        Me.TbxCUST_NAME.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Label16.BackColor = System.Drawing.Color.GhostWhite
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(16, 514)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 23)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "VAT AMT"
        '
        'TbxVAT_AMT
        '
        Me.TbxVAT_AMT.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TbxVAT_AMT.EditValue = ""
        Me.TbxVAT_AMT.EnterMoveNextControl = True
        Me.TbxVAT_AMT.Location = New System.Drawing.Point(88, 514)
        Me.TbxVAT_AMT.Name = "TbxVAT_AMT"
        Me.TbxVAT_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.TbxVAT_AMT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.TbxVAT_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_AMT.Size = New System.Drawing.Size(96, 26)
        Me.TbxVAT_AMT.TabIndex = 108
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.Label11.BackColor = System.Drawing.Color.GhostWhite
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(735, 514)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 23)
        Me.Label11.TabIndex = 156
        Me.Label11.Text = "INC-VAT AMT"
        '
        'TbxTOTAL_AMT
        '
        Me.TbxTOTAL_AMT.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.TbxTOTAL_AMT.EditValue = ""
        Me.TbxTOTAL_AMT.EnterMoveNextControl = True
        Me.TbxTOTAL_AMT.Location = New System.Drawing.Point(831, 514)
        Me.TbxTOTAL_AMT.Name = "TbxTOTAL_AMT"
        Me.TbxTOTAL_AMT.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTOTAL_AMT.Properties.Appearance.Options.UseFont = True
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.Options.UseFont = True
        Me.TbxTOTAL_AMT.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.TbxTOTAL_AMT.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTOTAL_AMT.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTOTAL_AMT.Size = New System.Drawing.Size(160, 26)
        Me.TbxTOTAL_AMT.TabIndex = 155
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.PageClient.BackColor = System.Drawing.Color.GhostWhite
        Me.XtraTabPage2.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage2.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage2.Controls.Add(Me.BtnViewReport)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(995, 550)
        Me.XtraTabPage2.Text = "  Page 2  "
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(3, 3)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(989, 511)
        Me.ReportViewerMini1.TabIndex = 7
        '
        'BtnViewReport
        '
        Me.BtnViewReport.Location = New System.Drawing.Point(800, 520)
        Me.BtnViewReport.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnViewReport.Name = "BtnViewReport"
        Me.BtnViewReport.Size = New System.Drawing.Size(128, 24)
        Me.BtnViewReport.TabIndex = 4
        Me.BtnViewReport.Text = "VIEW REPORT"
        '
        'Tbx_PRCUNIT12_O
        '
        Me.Tbx_PRCUNIT12_O.EditValue = ""
        Me.Tbx_PRCUNIT12_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT12_O.Location = New System.Drawing.Point(184, 104)
        Me.Tbx_PRCUNIT12_O.Name = "Tbx_PRCUNIT12_O"
        Me.Tbx_PRCUNIT12_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT12_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT12_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT12_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT12_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT12_O.TabIndex = 103
        '
        'Tbx_PRCUNIT11_O
        '
        Me.Tbx_PRCUNIT11_O.EditValue = ""
        Me.Tbx_PRCUNIT11_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT11_O.Location = New System.Drawing.Point(184, 72)
        Me.Tbx_PRCUNIT11_O.Name = "Tbx_PRCUNIT11_O"
        Me.Tbx_PRCUNIT11_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT11_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT11_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT11_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT11_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT11_O.TabIndex = 95
        '
        'Tbx_PRCUNIT10_O
        '
        Me.Tbx_PRCUNIT10_O.EditValue = ""
        Me.Tbx_PRCUNIT10_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT10_O.Location = New System.Drawing.Point(184, 40)
        Me.Tbx_PRCUNIT10_O.Name = "Tbx_PRCUNIT10_O"
        Me.Tbx_PRCUNIT10_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT10_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT10_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT10_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT10_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT10_O.TabIndex = 87
        '
        'Tbx_PRCUNIT09_O
        '
        Me.Tbx_PRCUNIT09_O.EditValue = ""
        Me.Tbx_PRCUNIT09_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT09_O.Location = New System.Drawing.Point(184, 8)
        Me.Tbx_PRCUNIT09_O.Name = "Tbx_PRCUNIT09_O"
        Me.Tbx_PRCUNIT09_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT09_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT09_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT09_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT09_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT09_O.TabIndex = 79
        '
        'Tbx_PRCUNIT08_O
        '
        Me.Tbx_PRCUNIT08_O.EditValue = ""
        Me.Tbx_PRCUNIT08_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT08_O.Location = New System.Drawing.Point(96, 104)
        Me.Tbx_PRCUNIT08_O.Name = "Tbx_PRCUNIT08_O"
        Me.Tbx_PRCUNIT08_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT08_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT08_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT08_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT08_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT08_O.TabIndex = 71
        '
        'Tbx_PRCUNIT07_O
        '
        Me.Tbx_PRCUNIT07_O.EditValue = ""
        Me.Tbx_PRCUNIT07_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT07_O.Location = New System.Drawing.Point(96, 72)
        Me.Tbx_PRCUNIT07_O.Name = "Tbx_PRCUNIT07_O"
        Me.Tbx_PRCUNIT07_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT07_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT07_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT07_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT07_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT07_O.TabIndex = 63
        '
        'Tbx_PRCUNIT05_O
        '
        Me.Tbx_PRCUNIT05_O.EditValue = ""
        Me.Tbx_PRCUNIT05_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT05_O.Location = New System.Drawing.Point(96, 8)
        Me.Tbx_PRCUNIT05_O.Name = "Tbx_PRCUNIT05_O"
        Me.Tbx_PRCUNIT05_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT05_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT05_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT05_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT05_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT05_O.TabIndex = 0
        '
        'Tbx_PRCUNIT04_O
        '
        Me.Tbx_PRCUNIT04_O.EditValue = ""
        Me.Tbx_PRCUNIT04_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT04_O.Location = New System.Drawing.Point(8, 104)
        Me.Tbx_PRCUNIT04_O.Name = "Tbx_PRCUNIT04_O"
        Me.Tbx_PRCUNIT04_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT04_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT04_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT04_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT04_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT04_O.TabIndex = 39
        '
        'Tbx_PRCUNIT03_O
        '
        Me.Tbx_PRCUNIT03_O.EditValue = ""
        Me.Tbx_PRCUNIT03_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT03_O.Location = New System.Drawing.Point(8, 72)
        Me.Tbx_PRCUNIT03_O.Name = "Tbx_PRCUNIT03_O"
        Me.Tbx_PRCUNIT03_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT03_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT03_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT03_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT03_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT03_O.TabIndex = 31
        '
        'Tbx_PRCUNIT02_O
        '
        Me.Tbx_PRCUNIT02_O.EditValue = ""
        Me.Tbx_PRCUNIT02_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT02_O.Location = New System.Drawing.Point(8, 40)
        Me.Tbx_PRCUNIT02_O.Name = "Tbx_PRCUNIT02_O"
        Me.Tbx_PRCUNIT02_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT02_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT02_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT02_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT02_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT02_O.TabIndex = 23
        '
        'Tbx_PRCUNIT01_O
        '
        Me.Tbx_PRCUNIT01_O.EditValue = ""
        Me.Tbx_PRCUNIT01_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT01_O.Location = New System.Drawing.Point(8, 8)
        Me.Tbx_PRCUNIT01_O.Name = "Tbx_PRCUNIT01_O"
        Me.Tbx_PRCUNIT01_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT01_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT01_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT01_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT01_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT01_O.TabIndex = 15
        '
        'Tbx_PRCUNIT06_O
        '
        Me.Tbx_PRCUNIT06_O.EditValue = ""
        Me.Tbx_PRCUNIT06_O.EnterMoveNextControl = True
        Me.Tbx_PRCUNIT06_O.Location = New System.Drawing.Point(96, 40)
        Me.Tbx_PRCUNIT06_O.Name = "Tbx_PRCUNIT06_O"
        Me.Tbx_PRCUNIT06_O.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRCUNIT06_O.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRCUNIT06_O.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRCUNIT06_O.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRCUNIT06_O.Size = New System.Drawing.Size(80, 26)
        Me.Tbx_PRCUNIT06_O.TabIndex = 55
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT01_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT02_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT03_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT04_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT05_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT06_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT07_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT08_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT09_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT10_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT11_O)
        Me.Panel1.Controls.Add(Me.Tbx_PRCUNIT12_O)
        Me.Panel1.Location = New System.Drawing.Point(624, 664)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(40, 32)
        Me.Panel1.TabIndex = 152
        Me.Panel1.Visible = False
        '
        'PELNODEX10D
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1028, 718)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.BtnUpdate)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.BtnClear)
        Me.Name = "PELNODEX10D"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PELNODEX10D - CREATE TAX INVOICE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.Tbx_PRC07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_QTY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxT_WT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRC08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_WT08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_INV_QTY08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_MATCODE08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_NO08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PACK08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_AMT07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TBXBfCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxInvCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBXOLDINVAMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCreditUse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCreditLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINV_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_DATA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCPO_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxRUNNING.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCREDIT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINV_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINV_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVAT_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTOTAL_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.Tbx_PRCUNIT12_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT11_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT10_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT09_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT08_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT07_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT05_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT04_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT03_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT02_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT01_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbx_PRCUNIT06_O.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
