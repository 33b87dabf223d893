<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PC001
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PC001))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TbxMonth = New DevExpress.XtraEditors.TextEdit
        Me.BtnProcess = New DevExpress.XtraEditors.SimpleButton
        Me.TbxYear = New DevExpress.XtraEditors.TextEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New TALRAZO.ReportViewerMini
        Me.BtnViewReport = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TbxMonthView = New DevExpress.XtraEditors.TextEdit
        Me.TbxYearview = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TbxMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TbxMonthView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYearview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(8, 11)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(993, 56)
        Me.PanelControl5.TabIndex = 3
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(588, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PC001 MACHINE COST PROCESSING"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.Appearance.Options.UseFont = True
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
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.ForeColor = System.Drawing.Color.Silver
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderDisabled.Options.UseForeColor = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.ForeColor = System.Drawing.Color.White
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.HeaderHotTracked.Options.UseForeColor = True
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.True
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 73)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(993, 603)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.PageClient.BackColor = System.Drawing.Color.GhostWhite
        Me.XtraTabPage1.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage1.Controls.Add(Me.GroupBox1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(984, 569)
        Me.XtraTabPage1.Text = "  Page 1  "
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.TbxMonth)
        Me.GroupBox1.Controls.Add(Me.BtnProcess)
        Me.GroupBox1.Controls.Add(Me.TbxYear)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnClear)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(227, 123)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(534, 219)
        Me.GroupBox1.TabIndex = 51
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parameter"
        '
        'TbxMonth
        '
        Me.TbxMonth.EnterMoveNextControl = True
        Me.TbxMonth.Location = New System.Drawing.Point(235, 87)
        Me.TbxMonth.Name = "TbxMonth"
        Me.TbxMonth.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxMonth.Properties.Appearance.Options.UseBackColor = True
        Me.TbxMonth.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TbxMonth.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMonth.Size = New System.Drawing.Size(116, 20)
        Me.TbxMonth.TabIndex = 3
        '
        'BtnProcess
        '
        Me.BtnProcess.Location = New System.Drawing.Point(235, 140)
        Me.BtnProcess.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnProcess.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnProcess.Name = "BtnProcess"
        Me.BtnProcess.Size = New System.Drawing.Size(120, 48)
        Me.BtnProcess.TabIndex = 3
        Me.BtnProcess.Text = "PROCESS"
        '
        'TbxYear
        '
        Me.TbxYear.EnterMoveNextControl = True
        Me.TbxYear.Location = New System.Drawing.Point(235, 30)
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
        Me.Label1.Location = New System.Drawing.Point(126, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MONTH"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(126, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "YEAR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'XtraTabPage2
        '
        Me.XtraTabPage2.Appearance.PageClient.BackColor = System.Drawing.Color.GhostWhite
        Me.XtraTabPage2.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPage2.Controls.Add(Me.GroupBox2)
        Me.XtraTabPage2.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(984, 569)
        Me.XtraTabPage2.Text = "  Page 2  "
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(3, 52)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(978, 505)
        Me.ReportViewerMini1.TabIndex = 7
        '
        'BtnViewReport
        '
        Me.BtnViewReport.Location = New System.Drawing.Point(677, 14)
        Me.BtnViewReport.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnViewReport.Name = "BtnViewReport"
        Me.BtnViewReport.Size = New System.Drawing.Size(128, 24)
        Me.BtnViewReport.TabIndex = 4
        Me.BtnViewReport.Text = "VIEW REPORT"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.TbxMonthView)
        Me.GroupBox2.Controls.Add(Me.TbxYearview)
        Me.GroupBox2.Controls.Add(Me.BtnViewReport)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(978, 43)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Parameter"
        '
        'TbxMonthView
        '
        Me.TbxMonthView.EnterMoveNextControl = True
        Me.TbxMonthView.Location = New System.Drawing.Point(362, 16)
        Me.TbxMonthView.Name = "TbxMonthView"
        Me.TbxMonthView.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxMonthView.Properties.Appearance.Options.UseBackColor = True
        Me.TbxMonthView.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TbxMonthView.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMonthView.Size = New System.Drawing.Size(116, 20)
        Me.TbxMonthView.TabIndex = 3
        '
        'TbxYearview
        '
        Me.TbxYearview.EnterMoveNextControl = True
        Me.TbxYearview.Location = New System.Drawing.Point(129, 16)
        Me.TbxYearview.Name = "TbxYearview"
        Me.TbxYearview.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxYearview.Properties.Appearance.Options.UseBackColor = True
        Me.TbxYearview.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.TbxYearview.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYearview.Size = New System.Drawing.Size(116, 20)
        Me.TbxYearview.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(253, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "MONTH"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "YEAR"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PC001
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg2
        Me.ClientSize = New System.Drawing.Size(1016, 679)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "PC001"
        Me.Text = "PC001"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TbxMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.TbxMonthView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYearview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ReportViewerMini1 As TALRAZO.ReportViewerMini
    Friend WithEvents BtnViewReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnProcess As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TbxMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TbxMonthView As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxYearview As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
