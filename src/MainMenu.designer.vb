<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl2 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl4 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl5 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl6 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl11 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl12 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl13 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl3 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl14 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarControl15 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup22 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup23 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup7 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup15 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup16 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup17 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup18 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup9 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup19 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup20 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavBarGroup8 = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavCSR54 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX91 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavEX021 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavEX022 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavEX023 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC001 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC002 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC004 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC005 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPCR001 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC006 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC007 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPC008 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR53EV = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRF000 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPFP010H = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPFP011H = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR41M = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47C = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX47E = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX47EA = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX47F = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX47FA = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47D = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47E = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47F = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX48 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPF007 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR008D_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR008E_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR008F_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavSUMP1_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavSUMP3_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR034_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR010_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR052_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR001_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR038_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX33C = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR061G = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX39 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX40R = New DevExpress.XtraNavBar.NavBarItem
        Me.NavFSYSP = New DevExpress.XtraNavBar.NavBarItem
        Me.NavUNLOCK1 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDELINV = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDELINV3 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDELINV4 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRF004 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPF001 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPF005 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPF006 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR39 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDCN03 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR060A = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR060B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR070A = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR070B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR070C = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR50 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR51 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR52 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR31 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR51_AP = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX90 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavREF016_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR53 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRFR004 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRFR002 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRFR003 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRFR002A = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRF002 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRF003 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLENG10D = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLENG16 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavKK = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPFP010 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPFP011 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDCN01B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR061 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR066 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR068 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX33 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavREF016 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX35 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX34 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX36 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX37 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX38 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX40B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX40 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR38 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR42 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX42 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX43 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX43B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX44 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR47 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX18 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR074B = New DevExpress.XtraNavBar.NavBarItem
        Me.NavPELNODEX10D = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLENG16_2 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR068D = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR068G = New DevExpress.XtraNavBar.NavBarItem
        Me.NavFCS_COPY = New DevExpress.XtraNavBar.NavBarItem
        Me.NavFCSP34 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavFCSP36 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavFCSR41 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavRFR016 = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR38C = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR38A = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCSR41R = New DevExpress.XtraNavBar.NavBarItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LblServer = New System.Windows.Forms.Label
        Me.LblDatabase = New System.Windows.Forms.Label
        Me.LblUserName = New System.Windows.Forms.Label
        Me.LblVersion = New System.Windows.Forms.Label
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage5.SuspendLayout()
        Me.XtraTabPage6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 70)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1000, 574)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage3, Me.XtraTabPage5, Me.XtraTabPage6})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl5)
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl4)
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl2)
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(994, 546)
        Me.XtraTabPage1.Text = "ACCOUNT"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavRF000, Me.NavRF002, Me.NavRF003, Me.NavRF004, Me.NavPF001, Me.NavPF005, Me.NavPF006, Me.NavPF007, Me.NavFSYSP, Me.NavUNLOCK1, Me.NavRFR002, Me.NavRFR002A, Me.NavRFR003, Me.NavRFR004, Me.NavRFR016, Me.NavLENG10D, Me.NavLENG16, Me.NavLENG16_2, Me.NavKK})
        Me.NavBarControl1.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl1.TabIndex = 0
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "REFERENCE"
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavRF000, Me.NavRF002, Me.NavRF003, Me.NavRF004, Me.NavPF001, Me.NavPF005, Me.NavPF006, Me.NavPF007, Me.NavFSYSP, Me.NavUNLOCK1, Me.NavRFR002, Me.NavRFR002A, Me.NavRFR003, Me.NavRFR004, Me.NavRFR016, Me.NavLENG10D, Me.NavLENG16, Me.NavLENG16_2, Me.NavKK})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavBarControl2
        '
        Me.NavBarControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl2.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup2, Me.NavBarGroup22})
        Me.NavBarControl2.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX10D, Me.NavPELNODEX18, Me.NavDCN01B, Me.NavPFP010, Me.NavPFP011, Me.NavPFP010H, Me.NavPFP011H, Me.NavDELINV, Me.NavDELINV3, Me.NavDELINV4})
        Me.NavBarControl2.Location = New System.Drawing.Point(245, 0)
        Me.NavBarControl2.Name = "NavBarControl2"
        Me.NavBarControl2.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl2.TabIndex = 1
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "INVOICE"
        Me.NavBarGroup2.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX10D, Me.NavPELNODEX18, Me.NavDCN01B, Me.NavPFP010, Me.NavPFP011, Me.NavPFP010H, Me.NavPFP011H})
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarGroup22
        '
        Me.NavBarGroup22.Caption = "CANCEL INVOICE"
        Me.NavBarGroup22.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavDELINV, Me.NavDELINV3, Me.NavDELINV4})
        Me.NavBarGroup22.Name = "NavBarGroup22"
        '
        'NavBarControl4
        '
        Me.NavBarControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl4.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup4, Me.NavBarGroup5})
        Me.NavBarControl4.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR061, Me.NavCSR061G, Me.NavCSR066, Me.NavCSR068, Me.NavCSR068D, Me.NavCSR068G, Me.NavCSR074B, Me.NavDCN03, Me.NavCSR39, Me.NavCSR060A, Me.NavCSR060B, Me.NavCSR070A, Me.NavCSR070B, Me.NavCSR070C, Me.NavCSR31})
        Me.NavBarControl4.Location = New System.Drawing.Point(490, 0)
        Me.NavBarControl4.Name = "NavBarControl4"
        Me.NavBarControl4.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl4.TabIndex = 2
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "INVOICE REPORTS"
        Me.NavBarGroup4.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR061, Me.NavCSR061G, Me.NavCSR066, Me.NavCSR068, Me.NavCSR068D, Me.NavCSR068G, Me.NavCSR074B, Me.NavDCN03, Me.NavCSR39})
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "TAX REPORTS"
        Me.NavBarGroup5.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR060A, Me.NavCSR060B, Me.NavCSR070A, Me.NavCSR070B, Me.NavCSR070C, Me.NavCSR31})
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'NavBarControl5
        '
        Me.NavBarControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl5.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup6, Me.NavBarGroup23})
        Me.NavBarControl5.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavREF016, Me.NavREF016_2, Me.NavCSR41R, Me.NavCSR41M, Me.NavFCSR41, Me.NavCSR008D_2, Me.NavCSR008E_2, Me.NavCSR008F_2})
        Me.NavBarControl5.Location = New System.Drawing.Point(735, 0)
        Me.NavBarControl5.Name = "NavBarControl5"
        Me.NavBarControl5.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl5.TabIndex = 3
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "CREDIT TERM"
        Me.NavBarGroup6.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavREF016, Me.NavREF016_2, Me.NavCSR41R, Me.NavCSR41M, Me.NavFCSR41})
        Me.NavBarGroup6.Name = "NavBarGroup6"
        '
        'NavBarGroup23
        '
        Me.NavBarGroup23.Caption = "CREDIT REPORTS"
        Me.NavBarGroup23.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR008D_2, Me.NavCSR008E_2, Me.NavCSR008F_2})
        Me.NavBarGroup23.Name = "NavBarGroup23"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl13)
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl12)
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl11)
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl6)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(994, 546)
        Me.XtraTabPage3.Text = "BILLING / RECEIPT"
        '
        'NavBarControl6
        '
        Me.NavBarControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl6.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup7})
        Me.NavBarControl6.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX33, Me.NavPELNODEX33C, Me.NavPELNODEX34, Me.NavPELNODEX35, Me.NavPELNODEX37, Me.NavPELNODEX38, Me.NavPELNODEX40, Me.NavPELNODEX40B})
        Me.NavBarControl6.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl6.Name = "NavBarControl6"
        Me.NavBarControl6.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl6.TabIndex = 0
        '
        'NavBarGroup7
        '
        Me.NavBarGroup7.Caption = "BILLING"
        Me.NavBarGroup7.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX33, Me.NavPELNODEX33C, Me.NavPELNODEX34, Me.NavPELNODEX35, Me.NavPELNODEX37, Me.NavPELNODEX38, Me.NavPELNODEX40, Me.NavPELNODEX40B})
        Me.NavBarGroup7.Name = "NavBarGroup7"
        '
        'NavBarControl11
        '
        Me.NavBarControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl11.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup15})
        Me.NavBarControl11.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX36, Me.NavPELNODEX39, Me.NavPELNODEX40R, Me.NavPELNODEX42, Me.NavPELNODEX43, Me.NavPELNODEX43B, Me.NavPELNODEX44, Me.NavPELNODEX90, Me.NavPELNODEX91})
        Me.NavBarControl11.Location = New System.Drawing.Point(245, 0)
        Me.NavBarControl11.Name = "NavBarControl11"
        Me.NavBarControl11.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl11.TabIndex = 1
        '
        'NavBarGroup15
        '
        Me.NavBarGroup15.Caption = "RECEIPT"
        Me.NavBarGroup15.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX36, Me.NavPELNODEX39, Me.NavPELNODEX40R, Me.NavPELNODEX42, Me.NavPELNODEX43, Me.NavPELNODEX43B, Me.NavPELNODEX44, Me.NavPELNODEX90, Me.NavPELNODEX91})
        Me.NavBarGroup15.Name = "NavBarGroup15"
        '
        'NavBarControl12
        '
        Me.NavBarControl12.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl12.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup16})
        Me.NavBarControl12.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR38, Me.NavCSR38A, Me.NavCSR38C, Me.NavCSR42, Me.NavCSR47, Me.NavCSR47B, Me.NavCSR47C, Me.NavCSR47D, Me.NavCSR47E, Me.NavCSR47F})
        Me.NavBarControl12.Location = New System.Drawing.Point(490, 0)
        Me.NavBarControl12.Name = "NavBarControl12"
        Me.NavBarControl12.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl12.TabIndex = 2
        '
        'NavBarGroup16
        '
        Me.NavBarGroup16.Caption = "BILLING REPORTS"
        Me.NavBarGroup16.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR38, Me.NavCSR38A, Me.NavCSR38C, Me.NavCSR42, Me.NavCSR47, Me.NavCSR47B, Me.NavCSR47C, Me.NavCSR47D, Me.NavCSR47E, Me.NavCSR47F})
        Me.NavBarGroup16.Name = "NavBarGroup16"
        '
        'NavBarControl13
        '
        Me.NavBarControl13.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl13.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup17, Me.NavBarGroup18})
        Me.NavBarControl13.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR50, Me.NavCSR51, Me.NavCSR51_AP, Me.NavCSR52, Me.NavCSR53, Me.NavCSR54, Me.NavPELNODEX47E, Me.NavPELNODEX47EA, Me.NavPELNODEX47F, Me.NavPELNODEX47FA, Me.NavPELNODEX48})
        Me.NavBarControl13.Location = New System.Drawing.Point(735, 0)
        Me.NavBarControl13.Name = "NavBarControl13"
        Me.NavBarControl13.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl13.TabIndex = 3
        '
        'NavBarGroup17
        '
        Me.NavBarGroup17.Caption = "RECEIPT REPORTS"
        Me.NavBarGroup17.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavCSR50, Me.NavCSR51, Me.NavCSR51_AP, Me.NavCSR52, Me.NavCSR53, Me.NavCSR54})
        Me.NavBarGroup17.Name = "NavBarGroup17"
        '
        'NavBarGroup18
        '
        Me.NavBarGroup18.Caption = "OTHERS"
        Me.NavBarGroup18.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPELNODEX47E, Me.NavPELNODEX47EA, Me.NavPELNODEX47F, Me.NavPELNODEX47FA, Me.NavPELNODEX48})
        Me.NavBarGroup18.Name = "NavBarGroup18"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl3)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(994, 546)
        Me.XtraTabPage5.Text = "HEAD OFFICE"
        '
        'NavBarControl3
        '
        Me.NavBarControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl3.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup3, Me.NavBarGroup9})
        Me.NavBarControl3.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavEX021, Me.NavEX022, Me.NavEX023, Me.NavPC001, Me.NavPC002, Me.NavPC004, Me.NavPC005, Me.NavPC006, Me.NavPC007, Me.NavPC008, Me.NavPCR001, Me.NavCSR53EV})
        Me.NavBarControl3.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl3.Name = "NavBarControl3"
        Me.NavBarControl3.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl3.TabIndex = 0
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "EXPORT"
        Me.NavBarGroup3.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavEX021, Me.NavEX022, Me.NavEX023})
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavBarGroup9
        '
        Me.NavBarGroup9.Caption = "COST"
        Me.NavBarGroup9.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPC001, Me.NavPC002, Me.NavPC004, Me.NavPC005, Me.NavPC006, Me.NavPC007, Me.NavPC008, Me.NavPCR001, Me.NavCSR53EV})
        Me.NavBarGroup9.Name = "NavBarGroup9"
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.NavBarControl15)
        Me.XtraTabPage6.Controls.Add(Me.NavBarControl14)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(994, 546)
        Me.XtraTabPage6.Text = "SUMMARY"
        '
        'NavBarControl14
        '
        Me.NavBarControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl14.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup19})
        Me.NavBarControl14.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavSUMP1_2, Me.NavSUMP3_2, Me.NavCSR034_2, Me.NavCSR010_2, Me.NavCSR052_2, Me.NavCSR001_2, Me.NavCSR038_2})
        Me.NavBarControl14.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControl14.Name = "NavBarControl14"
        Me.NavBarControl14.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl14.TabIndex = 0
        '
        'NavBarGroup19
        '
        Me.NavBarGroup19.Caption = "SUMMARY"
        Me.NavBarGroup19.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavSUMP1_2, Me.NavSUMP3_2, Me.NavCSR034_2, Me.NavCSR010_2, Me.NavCSR052_2, Me.NavCSR001_2, Me.NavCSR038_2})
        Me.NavBarGroup19.Name = "NavBarGroup19"
        '
        'NavBarControl15
        '
        Me.NavBarControl15.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl15.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup20, Me.NavBarGroup8})
        Me.NavBarControl15.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavFCSP34, Me.NavFCSP36, Me.NavFCS_COPY})
        Me.NavBarControl15.Location = New System.Drawing.Point(245, 0)
        Me.NavBarControl15.Name = "NavBarControl15"
        Me.NavBarControl15.Size = New System.Drawing.Size(245, 546)
        Me.NavBarControl15.TabIndex = 1
        '
        'NavBarGroup20
        '
        Me.NavBarGroup20.Caption = "FACTORY"
        Me.NavBarGroup20.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavFCSP34, Me.NavFCSP36})
        Me.NavBarGroup20.Name = "NavBarGroup20"
        '
        'NavBarGroup8
        '
        Me.NavBarGroup8.Caption = "COPY"
        Me.NavBarGroup8.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavFCS_COPY})
        Me.NavBarGroup8.Name = "NavBarGroup8"
        '
        'NavCSR54
        '
        Me.NavCSR54.Caption = "CSR54"
        Me.NavCSR54.Name = "NavCSR54"
        '
        'NavPELNODEX91
        '
        Me.NavPELNODEX91.Caption = "PELNODEX91"
        Me.NavPELNODEX91.Name = "NavPELNODEX91"
        '
        'NavEX021
        '
        Me.NavEX021.Caption = "EX021"
        Me.NavEX021.Name = "NavEX021"
        '
        'NavEX022
        '
        Me.NavEX022.Caption = "EX022"
        Me.NavEX022.Name = "NavEX022"
        '
        'NavEX023
        '
        Me.NavEX023.Caption = "EX023"
        Me.NavEX023.Name = "NavEX023"
        '
        'NavPC001
        '
        Me.NavPC001.Caption = "PC001"
        Me.NavPC001.Name = "NavPC001"
        '
        'NavPC002
        '
        Me.NavPC002.Caption = "PC002"
        Me.NavPC002.Name = "NavPC002"
        '
        'NavPC004
        '
        Me.NavPC004.Caption = "PC004"
        Me.NavPC004.Name = "NavPC004"
        '
        'NavPC005
        '
        Me.NavPC005.Caption = "PC005"
        Me.NavPC005.Name = "NavPC005"
        '
        'NavPCR001
        '
        Me.NavPCR001.Caption = "PCR001"
        Me.NavPCR001.Name = "NavPCR001"
        '
        'NavPC006
        '
        Me.NavPC006.Caption = "PC006"
        Me.NavPC006.Name = "NavPC006"
        '
        'NavPC007
        '
        Me.NavPC007.Caption = "PC007"
        Me.NavPC007.Name = "NavPC007"
        '
        'NavPC008
        '
        Me.NavPC008.Caption = "PC008"
        Me.NavPC008.Name = "NavPC008"
        '
        'NavCSR53EV
        '
        Me.NavCSR53EV.Caption = "CSR53EV"
        Me.NavCSR53EV.Name = "NavCSR53EV"
        '
        'NavRF000
        '
        Me.NavRF000.Caption = "RF000"
        Me.NavRF000.Name = "NavRF000"
        '
        'NavPFP010H
        '
        Me.NavPFP010H.Caption = "PFP010H"
        Me.NavPFP010H.Name = "NavPFP010H"
        '
        'NavPFP011H
        '
        Me.NavPFP011H.Caption = "PFP011H"
        Me.NavPFP011H.Name = "NavPFP011H"
        '
        'NavCSR41M
        '
        Me.NavCSR41M.Caption = "CSR41M"
        Me.NavCSR41M.Name = "NavCSR41M"
        '
        'NavCSR47C
        '
        Me.NavCSR47C.Caption = "CSR47C"
        Me.NavCSR47C.Name = "NavCSR47C"
        '
        'NavPELNODEX47E
        '
        Me.NavPELNODEX47E.Caption = "PELNODEX47E"
        Me.NavPELNODEX47E.Name = "NavPELNODEX47E"
        '
        'NavPELNODEX47EA
        '
        Me.NavPELNODEX47EA.Caption = "PELNODEX47EA"
        Me.NavPELNODEX47EA.Name = "NavPELNODEX47EA"
        '
        'NavPELNODEX47F
        '
        Me.NavPELNODEX47F.Caption = "PELNODEX47F"
        Me.NavPELNODEX47F.Name = "NavPELNODEX47F"
        '
        'NavPELNODEX47FA
        '
        Me.NavPELNODEX47FA.Caption = "PELNODEX47FA"
        Me.NavPELNODEX47FA.Name = "NavPELNODEX47FA"
        '
        'NavCSR47D
        '
        Me.NavCSR47D.Caption = "CSR47D"
        Me.NavCSR47D.Name = "NavCSR47D"
        '
        'NavCSR47E
        '
        Me.NavCSR47E.Caption = "CSR47E"
        Me.NavCSR47E.Name = "NavCSR47E"
        '
        'NavCSR47F
        '
        Me.NavCSR47F.Caption = "CSR47F"
        Me.NavCSR47F.Name = "NavCSR47F"
        '
        'NavPELNODEX48
        '
        Me.NavPELNODEX48.Caption = "PELNODEX48"
        Me.NavPELNODEX48.Name = "NavPELNODEX48"
        '
        'NavPF007
        '
        Me.NavPF007.Caption = "PF007"
        Me.NavPF007.Name = "NavPF007"
        '
        'NavCSR008D_2
        '
        Me.NavCSR008D_2.Caption = "CSR008D"
        Me.NavCSR008D_2.Name = "NavCSR008D_2"
        '
        'NavCSR008E_2
        '
        Me.NavCSR008E_2.Caption = "CSR008E"
        Me.NavCSR008E_2.Name = "NavCSR008E_2"
        '
        'NavCSR008F_2
        '
        Me.NavCSR008F_2.Caption = "CSR008F"
        Me.NavCSR008F_2.Name = "NavCSR008F_2"
        '
        'NavSUMP1_2
        '
        Me.NavSUMP1_2.Caption = "SUMP1"
        Me.NavSUMP1_2.Name = "NavSUMP1_2"
        '
        'NavSUMP3_2
        '
        Me.NavSUMP3_2.Caption = "SUMP3"
        Me.NavSUMP3_2.Name = "NavSUMP3_2"
        '
        'NavCSR034_2
        '
        Me.NavCSR034_2.Caption = "CSR034"
        Me.NavCSR034_2.Name = "NavCSR034_2"
        '
        'NavCSR010_2
        '
        Me.NavCSR010_2.Caption = "CSR010"
        Me.NavCSR010_2.Name = "NavCSR010_2"
        '
        'NavCSR052_2
        '
        Me.NavCSR052_2.Caption = "CSR052"
        Me.NavCSR052_2.Name = "NavCSR052_2"
        '
        'NavCSR001_2
        '
        Me.NavCSR001_2.Caption = "CSR001"
        Me.NavCSR001_2.Name = "NavCSR001_2"
        '
        'NavCSR038_2
        '
        Me.NavCSR038_2.Caption = "CSR038"
        Me.NavCSR038_2.Name = "NavCSR038_2"
        '
        'NavPELNODEX33C
        '
        Me.NavPELNODEX33C.Caption = "PELNODEX33C"
        Me.NavPELNODEX33C.Name = "NavPELNODEX33C"
        '
        'NavCSR061G
        '
        Me.NavCSR061G.Caption = "CSR061G"
        Me.NavCSR061G.Name = "NavCSR061G"
        '
        'NavPELNODEX39
        '
        Me.NavPELNODEX39.Caption = "PELNODEX39"
        Me.NavPELNODEX39.Name = "NavPELNODEX39"
        '
        'NavPELNODEX40R
        '
        Me.NavPELNODEX40R.Caption = "PELNODEX40R"
        Me.NavPELNODEX40R.Name = "NavPELNODEX40R"
        '
        'NavFSYSP
        '
        Me.NavFSYSP.Caption = "FSYSP"
        Me.NavFSYSP.Name = "NavFSYSP"
        '
        'NavUNLOCK1
        '
        Me.NavUNLOCK1.Caption = "UNLOCK1"
        Me.NavUNLOCK1.Name = "NavUNLOCK1"
        '
        'NavDELINV
        '
        Me.NavDELINV.Caption = "DELINV"
        Me.NavDELINV.Name = "NavDELINV"
        '
        'NavDELINV3
        '
        Me.NavDELINV3.Caption = "DELINV3"
        Me.NavDELINV3.Name = "NavDELINV3"
        '
        'NavDELINV4
        '
        Me.NavDELINV4.Caption = "DELINV4"
        Me.NavDELINV4.Name = "NavDELINV4"
        '
        'NavRF004
        '
        Me.NavRF004.Caption = "RF004"
        Me.NavRF004.Name = "NavRF004"
        '
        'NavPF001
        '
        Me.NavPF001.Caption = "PF001"
        Me.NavPF001.Name = "NavPF001"
        '
        'NavPF005
        '
        Me.NavPF005.Caption = "PF005"
        Me.NavPF005.Name = "NavPF005"
        '
        'NavPF006
        '
        Me.NavPF006.Caption = "PF006"
        Me.NavPF006.Name = "NavPF006"
        '
        'NavCSR39
        '
        Me.NavCSR39.Caption = "CSR39"
        Me.NavCSR39.Name = "NavCSR39"
        '
        'NavDCN03
        '
        Me.NavDCN03.Caption = "DCN03"
        Me.NavDCN03.Name = "NavDCN03"
        '
        'NavCSR060A
        '
        Me.NavCSR060A.Caption = "CSR060A"
        Me.NavCSR060A.Name = "NavCSR060A"
        '
        'NavCSR060B
        '
        Me.NavCSR060B.Caption = "CSR060B"
        Me.NavCSR060B.Name = "NavCSR060B"
        '
        'NavCSR070A
        '
        Me.NavCSR070A.Caption = "CSR070A"
        Me.NavCSR070A.Name = "NavCSR070A"
        '
        'NavCSR070B
        '
        Me.NavCSR070B.Caption = "CSR070B"
        Me.NavCSR070B.Name = "NavCSR070B"
        '
        'NavCSR070C
        '
        Me.NavCSR070C.Caption = "CSR070C"
        Me.NavCSR070C.Name = "NavCSR070C"
        '
        'NavCSR50
        '
        Me.NavCSR50.Caption = "CSR50"
        Me.NavCSR50.Name = "NavCSR50"
        '
        'NavCSR51
        '
        Me.NavCSR51.Caption = "CSR51"
        Me.NavCSR51.Name = "NavCSR51"
        '
        'NavCSR52
        '
        Me.NavCSR52.Caption = "CSR52"
        Me.NavCSR52.Name = "NavCSR52"
        '
        'NavCSR31
        '
        Me.NavCSR31.Caption = "CSR31"
        Me.NavCSR31.Name = "NavCSR31"
        '
        'NavCSR51_AP
        '
        Me.NavCSR51_AP.Caption = "CSR51_AP"
        Me.NavCSR51_AP.Name = "NavCSR51_AP"
        '
        'NavPELNODEX90
        '
        Me.NavPELNODEX90.Caption = "PELNODEX90"
        Me.NavPELNODEX90.Name = "NavPELNODEX90"
        '
        'NavREF016_2
        '
        Me.NavREF016_2.Caption = "REF016_2"
        Me.NavREF016_2.Name = "NavREF016_2"
        '
        'NavCSR53
        '
        Me.NavCSR53.Caption = "CSR53"
        Me.NavCSR53.Name = "NavCSR53"
        '
        'NavRFR004
        '
        Me.NavRFR004.Caption = "RFR004"
        Me.NavRFR004.Name = "NavRFR004"
        '
        'NavRFR002
        '
        Me.NavRFR002.Caption = "RFR002"
        Me.NavRFR002.Name = "NavRFR002"
        '
        'NavRFR003
        '
        Me.NavRFR003.Caption = "RFR003"
        Me.NavRFR003.Name = "NavRFR003"
        '
        'NavRFR002A
        '
        Me.NavRFR002A.Caption = "RFR002A"
        Me.NavRFR002A.Name = "NavRFR002A"
        '
        'NavRF002
        '
        Me.NavRF002.Caption = "RF002"
        Me.NavRF002.Name = "NavRF002"
        '
        'NavRF003
        '
        Me.NavRF003.Caption = "RF003"
        Me.NavRF003.Name = "NavRF003"
        '
        'NavLENG10D
        '
        Me.NavLENG10D.Caption = "LENG10D"
        Me.NavLENG10D.Name = "NavLENG10D"
        '
        'NavLENG16
        '
        Me.NavLENG16.Caption = "LENG16"
        Me.NavLENG16.Name = "NavLENG16"
        '
        'NavKK
        '
        Me.NavKK.Caption = "KK"
        Me.NavKK.Name = "NavKK"
        '
        'NavPFP010
        '
        Me.NavPFP010.Caption = "PFP010"
        Me.NavPFP010.Name = "NavPFP010"
        '
        'NavPFP011
        '
        Me.NavPFP011.Caption = "PFP011"
        Me.NavPFP011.Name = "NavPFP011"
        '
        'NavDCN01B
        '
        Me.NavDCN01B.Caption = "DCN01B"
        Me.NavDCN01B.Name = "NavDCN01B"
        '
        'NavCSR061
        '
        Me.NavCSR061.Caption = "CSR061"
        Me.NavCSR061.Name = "NavCSR061"
        '
        'NavCSR066
        '
        Me.NavCSR066.Caption = "CSR066"
        Me.NavCSR066.Name = "NavCSR066"
        '
        'NavCSR068
        '
        Me.NavCSR068.Caption = "CSR068"
        Me.NavCSR068.Name = "NavCSR068"
        '
        'NavPELNODEX33
        '
        Me.NavPELNODEX33.Caption = "PELNODEX33"
        Me.NavPELNODEX33.Name = "NavPELNODEX33"
        '
        'NavREF016
        '
        Me.NavREF016.Caption = "REF016"
        Me.NavREF016.Name = "NavREF016"
        '
        'NavPELNODEX35
        '
        Me.NavPELNODEX35.Caption = "PELNODEX35"
        Me.NavPELNODEX35.Name = "NavPELNODEX35"
        '
        'NavPELNODEX34
        '
        Me.NavPELNODEX34.Caption = "PELNODEX34"
        Me.NavPELNODEX34.Name = "NavPELNODEX34"
        '
        'NavPELNODEX36
        '
        Me.NavPELNODEX36.Caption = "PELNODEX36"
        Me.NavPELNODEX36.Name = "NavPELNODEX36"
        '
        'NavPELNODEX37
        '
        Me.NavPELNODEX37.Caption = "PELNODEX37"
        Me.NavPELNODEX37.Name = "NavPELNODEX37"
        '
        'NavPELNODEX38
        '
        Me.NavPELNODEX38.Caption = "PELNODEX38"
        Me.NavPELNODEX38.Name = "NavPELNODEX38"
        '
        'NavPELNODEX40B
        '
        Me.NavPELNODEX40B.Caption = "PELNODEX40B"
        Me.NavPELNODEX40B.Name = "NavPELNODEX40B"
        '
        'NavPELNODEX40
        '
        Me.NavPELNODEX40.Caption = "PELNODEX40"
        Me.NavPELNODEX40.Name = "NavPELNODEX40"
        '
        'NavCSR38
        '
        Me.NavCSR38.Caption = "CSR38"
        Me.NavCSR38.Name = "NavCSR38"
        '
        'NavCSR42
        '
        Me.NavCSR42.Caption = "CSR42"
        Me.NavCSR42.Name = "NavCSR42"
        '
        'NavPELNODEX42
        '
        Me.NavPELNODEX42.Caption = "PELNODEX42"
        Me.NavPELNODEX42.Name = "NavPELNODEX42"
        '
        'NavPELNODEX43
        '
        Me.NavPELNODEX43.Caption = "PELNODEX43"
        Me.NavPELNODEX43.Name = "NavPELNODEX43"
        '
        'NavPELNODEX43B
        '
        Me.NavPELNODEX43B.Caption = "PELNODEX43B"
        Me.NavPELNODEX43B.Name = "NavPELNODEX43B"
        '
        'NavPELNODEX44
        '
        Me.NavPELNODEX44.Caption = "PELNODEX44"
        Me.NavPELNODEX44.Name = "NavPELNODEX44"
        '
        'NavCSR47B
        '
        Me.NavCSR47B.Caption = "CSR47B"
        Me.NavCSR47B.Name = "NavCSR47B"
        '
        'NavCSR47
        '
        Me.NavCSR47.Caption = "CSR47"
        Me.NavCSR47.Name = "NavCSR47"
        '
        'NavPELNODEX18
        '
        Me.NavPELNODEX18.Caption = "PELNODEX18"
        Me.NavPELNODEX18.Name = "NavPELNODEX18"
        '
        'NavCSR074B
        '
        Me.NavCSR074B.Caption = "CSR074B"
        Me.NavCSR074B.Name = "NavCSR074B"
        '
        'NavPELNODEX10D
        '
        Me.NavPELNODEX10D.Caption = "PELNODEX10D"
        Me.NavPELNODEX10D.Name = "NavPELNODEX10D"
        '
        'NavLENG16_2
        '
        Me.NavLENG16_2.Caption = "LENG16_2"
        Me.NavLENG16_2.Name = "NavLENG16_2"
        '
        'NavCSR068D
        '
        Me.NavCSR068D.Caption = "CSR068D"
        Me.NavCSR068D.Name = "NavCSR068D"
        '
        'NavCSR068G
        '
        Me.NavCSR068G.Caption = "CSR068G"
        Me.NavCSR068G.Name = "NavCSR068G"
        '
        'NavFCS_COPY
        '
        Me.NavFCS_COPY.Caption = "FCS_COPY"
        Me.NavFCS_COPY.Name = "NavFCS_COPY"
        '
        'NavFCSP34
        '
        Me.NavFCSP34.Caption = "FCSP34"
        Me.NavFCSP34.Name = "NavFCSP34"
        '
        'NavFCSP36
        '
        Me.NavFCSP36.Caption = "FCSP36"
        Me.NavFCSP36.Name = "NavFCSP36"
        '
        'NavFCSR41
        '
        Me.NavFCSR41.Caption = "FCSR41"
        Me.NavFCSR41.Name = "NavFCSR41"
        '
        'NavRFR016
        '
        Me.NavRFR016.Caption = "RFR016"
        Me.NavRFR016.Name = "NavRFR016"
        '
        'NavCSR38C
        '
        Me.NavCSR38C.Caption = "CSR38C"
        Me.NavCSR38C.Name = "NavCSR38C"
        '
        'NavCSR38A
        '
        Me.NavCSR38A.Caption = "CSR38A"
        Me.NavCSR38A.Name = "NavCSR38A"
        '
        'NavCSR41R
        '
        Me.NavCSR41R.Caption = "CSR41R"
        Me.NavCSR41R.Name = "NavCSR41R"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.TALRAZO.My.Resources.Resources.headerLogo
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabStop = False
        '
        'LblUserName
        '
        Me.LblUserName.AutoSize = True
        Me.LblUserName.Location = New System.Drawing.Point(10, 10)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Text = "User :"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Location = New System.Drawing.Point(10, 40)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Text = "Version :"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LblVersion)
        Me.Panel3.Controls.Add(Me.LblUserName)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(700, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(300, 70)
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = Global.TALRAZO.My.Resources.Resources.Banner
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 70)
        '
        'LblServer
        '
        Me.LblServer.AutoSize = True
        Me.LblServer.Location = New System.Drawing.Point(10, 6)
        Me.LblServer.Name = "LblServer"
        Me.LblServer.Text = "Server :"
        '
        'LblDatabase
        '
        Me.LblDatabase.AutoSize = True
        Me.LblDatabase.Location = New System.Drawing.Point(300, 6)
        Me.LblDatabase.Name = "LblDatabase"
        Me.LblDatabase.Text = "Database :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LblDatabase)
        Me.Panel1.Controls.Add(Me.LblServer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 644)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 26)
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 670)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MAIN MENU"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage5.ResumeLayout(False)
        Me.XtraTabPage6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NavPFP010H As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPFP011H As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents NavCSR41M As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR47C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl14 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup19 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPELNODEX47E As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX47EA As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX47F As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX47FA As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl15 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup20 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavCSR47D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR47E As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR47F As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX48 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NavBarGroup22 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup23 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPF007 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR008D_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR008E_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR008F_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSUMP1_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSUMP3_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR034_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR010_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR052_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR001_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR038_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX33C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR061G As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX39 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX40R As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents LblServer As System.Windows.Forms.Label
    Friend WithEvents LblDatabase As System.Windows.Forms.Label
    Friend WithEvents NavFSYSP As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavUNLOCK1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDELINV As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDELINV3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDELINV4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRF004 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPF001 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPF005 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPF006 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR39 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDCN03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup8 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavCSR060A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR060B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR070A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR070B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR070C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR50 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR51 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR52 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR31 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR51_AP As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX90 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavREF016_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR53 As DevExpress.XtraNavBar.NavBarItem
End Class
