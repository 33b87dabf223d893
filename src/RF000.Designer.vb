Partial Class RF000
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnUNLOCK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChkJan As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFeb As System.Windows.Forms.CheckBox
    Friend WithEvents ChkApr As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMar As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJun As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMay As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDec As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNov As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOct As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSep As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAug As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJul As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkDecFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNovFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOctFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSepFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAprFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMarFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJunFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMayFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJanFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFebFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAugFac As System.Windows.Forms.CheckBox
    Friend WithEvents ChkJulFac As System.Windows.Forms.CheckBox
    Friend WithEvents BtnUnlockFac As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnLock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TbxYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TbxYearFac As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents BtnLockFac As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents CboMonthFac As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboMonth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboYearFac As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboYear As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RF000))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TbxYearFac = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CboMonthFac = New DevExpress.XtraEditors.ComboBoxEdit
        Me.BtnLockFac = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TbxYear = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CboMonth = New DevExpress.XtraEditors.ComboBoxEdit
        Me.BtnLock = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CboYearFac = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ChkDecFac = New System.Windows.Forms.CheckBox
        Me.ChkNovFac = New System.Windows.Forms.CheckBox
        Me.ChkOctFac = New System.Windows.Forms.CheckBox
        Me.ChkSepFac = New System.Windows.Forms.CheckBox
        Me.ChkAprFac = New System.Windows.Forms.CheckBox
        Me.ChkMarFac = New System.Windows.Forms.CheckBox
        Me.ChkJunFac = New System.Windows.Forms.CheckBox
        Me.ChkMayFac = New System.Windows.Forms.CheckBox
        Me.ChkJanFac = New System.Windows.Forms.CheckBox
        Me.ChkFebFac = New System.Windows.Forms.CheckBox
        Me.ChkAugFac = New System.Windows.Forms.CheckBox
        Me.ChkJulFac = New System.Windows.Forms.CheckBox
        Me.BtnUnlockFac = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CboYear = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ChkDec = New System.Windows.Forms.CheckBox
        Me.ChkNov = New System.Windows.Forms.CheckBox
        Me.ChkOct = New System.Windows.Forms.CheckBox
        Me.ChkSep = New System.Windows.Forms.CheckBox
        Me.ChkApr = New System.Windows.Forms.CheckBox
        Me.ChkMar = New System.Windows.Forms.CheckBox
        Me.ChkJun = New System.Windows.Forms.CheckBox
        Me.ChkMay = New System.Windows.Forms.CheckBox
        Me.ChkJan = New System.Windows.Forms.CheckBox
        Me.ChkFeb = New System.Windows.Forms.CheckBox
        Me.ChkAug = New System.Windows.Forms.CheckBox
        Me.ChkJul = New System.Windows.Forms.CheckBox
        Me.BtnUNLOCK = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TbxYearFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMonthFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CboYearFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CboYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(24, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(800, 56)
        Me.PanelControl5.TabIndex = 20
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(856, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "LOCK-UNLOCK  LOCK UNLOCK FACTORY - ACCOUNT"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.GroupBox4)
        Me.PanelControl1.Controls.Add(Me.GroupBox3)
        Me.PanelControl1.Controls.Add(Me.GroupBox2)
        Me.PanelControl1.Controls.Add(Me.GroupBox1)
        Me.PanelControl1.Location = New System.Drawing.Point(24, 72)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(800, 280)
        Me.PanelControl1.TabIndex = 21
        Me.PanelControl1.Text = "PanelControl1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TbxYearFac)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.CboMonthFac)
        Me.GroupBox4.Controls.Add(Me.BtnLockFac)
        Me.GroupBox4.Location = New System.Drawing.Point(416, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Factory lock"
        '
        'TbxYearFac
        '
        Me.TbxYearFac.EditValue = ""
        Me.TbxYearFac.Location = New System.Drawing.Point(96, 16)
        Me.TbxYearFac.Name = "TbxYearFac"
        Me.TbxYearFac.Size = New System.Drawing.Size(75, 20)
        Me.TbxYearFac.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(40, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 28)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Month :"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(48, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 28)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Year :"
        '
        'CboMonthFac
        '
        Me.CboMonthFac.EditValue = ""
        Me.CboMonthFac.Location = New System.Drawing.Point(96, 48)
        Me.CboMonthFac.Name = "CboMonthFac"
        Me.CboMonthFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboMonthFac.Size = New System.Drawing.Size(75, 20)
        Me.CboMonthFac.TabIndex = 40
        '
        'BtnLockFac
        '
        Me.BtnLockFac.Location = New System.Drawing.Point(216, 24)
        Me.BtnLockFac.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnLockFac.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnLockFac.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnLockFac.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnLockFac.Name = "BtnLockFac"
        Me.BtnLockFac.Size = New System.Drawing.Size(120, 40)
        Me.BtnLockFac.TabIndex = 6
        Me.BtnLockFac.Text = "LOCK"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TbxYear)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.CboMonth)
        Me.GroupBox3.Controls.Add(Me.BtnLock)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 80)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Account lock"
        '
        'TbxYear
        '
        Me.TbxYear.EditValue = ""
        Me.TbxYear.Location = New System.Drawing.Point(96, 16)
        Me.TbxYear.Name = "TbxYear"
        Me.TbxYear.Size = New System.Drawing.Size(75, 20)
        Me.TbxYear.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(40, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 28)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Month :"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(48, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 28)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Year :"
        '
        'CboMonth
        '
        Me.CboMonth.EditValue = ""
        Me.CboMonth.Location = New System.Drawing.Point(96, 48)
        Me.CboMonth.Name = "CboMonth"
        Me.CboMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboMonth.Size = New System.Drawing.Size(75, 20)
        Me.CboMonth.TabIndex = 40
        '
        'BtnLock
        '
        Me.BtnLock.Location = New System.Drawing.Point(216, 24)
        Me.BtnLock.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnLock.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnLock.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnLock.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.Size = New System.Drawing.Size(120, 40)
        Me.BtnLock.TabIndex = 6
        Me.BtnLock.Text = "LOCK"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.CboYearFac)
        Me.GroupBox2.Controls.Add(Me.ChkDecFac)
        Me.GroupBox2.Controls.Add(Me.ChkNovFac)
        Me.GroupBox2.Controls.Add(Me.ChkOctFac)
        Me.GroupBox2.Controls.Add(Me.ChkSepFac)
        Me.GroupBox2.Controls.Add(Me.ChkAprFac)
        Me.GroupBox2.Controls.Add(Me.ChkMarFac)
        Me.GroupBox2.Controls.Add(Me.ChkJunFac)
        Me.GroupBox2.Controls.Add(Me.ChkMayFac)
        Me.GroupBox2.Controls.Add(Me.ChkJanFac)
        Me.GroupBox2.Controls.Add(Me.ChkFebFac)
        Me.GroupBox2.Controls.Add(Me.ChkAugFac)
        Me.GroupBox2.Controls.Add(Me.ChkJulFac)
        Me.GroupBox2.Controls.Add(Me.BtnUnlockFac)
        Me.GroupBox2.Location = New System.Drawing.Point(416, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 160)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Factory Unlock"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(48, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 28)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Year :"
        '
        'CboYearFac
        '
        Me.CboYearFac.EditValue = ""
        Me.CboYearFac.Location = New System.Drawing.Point(96, 24)
        Me.CboYearFac.Name = "CboYearFac"
        Me.CboYearFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboYearFac.Size = New System.Drawing.Size(75, 20)
        Me.CboYearFac.TabIndex = 40
        '
        'ChkDecFac
        '
        Me.ChkDecFac.Location = New System.Drawing.Point(288, 112)
        Me.ChkDecFac.Name = "ChkDecFac"
        Me.ChkDecFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkDecFac.TabIndex = 39
        Me.ChkDecFac.Text = "DEC"
        '
        'ChkNovFac
        '
        Me.ChkNovFac.Location = New System.Drawing.Point(232, 112)
        Me.ChkNovFac.Name = "ChkNovFac"
        Me.ChkNovFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkNovFac.TabIndex = 38
        Me.ChkNovFac.Text = "NOV"
        '
        'ChkOctFac
        '
        Me.ChkOctFac.Location = New System.Drawing.Point(184, 112)
        Me.ChkOctFac.Name = "ChkOctFac"
        Me.ChkOctFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkOctFac.TabIndex = 37
        Me.ChkOctFac.Text = "OCT"
        '
        'ChkSepFac
        '
        Me.ChkSepFac.Location = New System.Drawing.Point(128, 112)
        Me.ChkSepFac.Name = "ChkSepFac"
        Me.ChkSepFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkSepFac.TabIndex = 36
        Me.ChkSepFac.Text = "SEP"
        '
        'ChkAprFac
        '
        Me.ChkAprFac.Location = New System.Drawing.Point(184, 80)
        Me.ChkAprFac.Name = "ChkAprFac"
        Me.ChkAprFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkAprFac.TabIndex = 31
        Me.ChkAprFac.Text = "APR"
        '
        'ChkMarFac
        '
        Me.ChkMarFac.Location = New System.Drawing.Point(128, 80)
        Me.ChkMarFac.Name = "ChkMarFac"
        Me.ChkMarFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkMarFac.TabIndex = 30
        Me.ChkMarFac.Text = "MAR"
        '
        'ChkJunFac
        '
        Me.ChkJunFac.Location = New System.Drawing.Point(288, 80)
        Me.ChkJunFac.Name = "ChkJunFac"
        Me.ChkJunFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkJunFac.TabIndex = 33
        Me.ChkJunFac.Text = "JUN"
        '
        'ChkMayFac
        '
        Me.ChkMayFac.Location = New System.Drawing.Point(232, 80)
        Me.ChkMayFac.Name = "ChkMayFac"
        Me.ChkMayFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkMayFac.TabIndex = 32
        Me.ChkMayFac.Text = "MAY"
        '
        'ChkJanFac
        '
        Me.ChkJanFac.Location = New System.Drawing.Point(24, 80)
        Me.ChkJanFac.Name = "ChkJanFac"
        Me.ChkJanFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkJanFac.TabIndex = 28
        Me.ChkJanFac.Text = "JAN"
        '
        'ChkFebFac
        '
        Me.ChkFebFac.Location = New System.Drawing.Point(80, 80)
        Me.ChkFebFac.Name = "ChkFebFac"
        Me.ChkFebFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkFebFac.TabIndex = 29
        Me.ChkFebFac.Text = "FEB"
        '
        'ChkAugFac
        '
        Me.ChkAugFac.Location = New System.Drawing.Point(80, 112)
        Me.ChkAugFac.Name = "ChkAugFac"
        Me.ChkAugFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkAugFac.TabIndex = 35
        Me.ChkAugFac.Text = "AUG"
        '
        'ChkJulFac
        '
        Me.ChkJulFac.Location = New System.Drawing.Point(24, 112)
        Me.ChkJulFac.Name = "ChkJulFac"
        Me.ChkJulFac.Size = New System.Drawing.Size(48, 24)
        Me.ChkJulFac.TabIndex = 34
        Me.ChkJulFac.Text = "JUL"
        '
        'BtnUnlockFac
        '
        Me.BtnUnlockFac.Location = New System.Drawing.Point(216, 16)
        Me.BtnUnlockFac.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUnlockFac.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnUnlockFac.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUnlockFac.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnUnlockFac.Name = "BtnUnlockFac"
        Me.BtnUnlockFac.Size = New System.Drawing.Size(120, 40)
        Me.BtnUnlockFac.TabIndex = 6
        Me.BtnUnlockFac.Text = "UNLOCK"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CboYear)
        Me.GroupBox1.Controls.Add(Me.ChkDec)
        Me.GroupBox1.Controls.Add(Me.ChkNov)
        Me.GroupBox1.Controls.Add(Me.ChkOct)
        Me.GroupBox1.Controls.Add(Me.ChkSep)
        Me.GroupBox1.Controls.Add(Me.ChkApr)
        Me.GroupBox1.Controls.Add(Me.ChkMar)
        Me.GroupBox1.Controls.Add(Me.ChkJun)
        Me.GroupBox1.Controls.Add(Me.ChkMay)
        Me.GroupBox1.Controls.Add(Me.ChkJan)
        Me.GroupBox1.Controls.Add(Me.ChkFeb)
        Me.GroupBox1.Controls.Add(Me.ChkAug)
        Me.GroupBox1.Controls.Add(Me.ChkJul)
        Me.GroupBox1.Controls.Add(Me.BtnUNLOCK)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 160)
        Me.GroupBox1.TabIndex = 41
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Account Unlock"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(48, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 28)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Year :"
        '
        'CboYear
        '
        Me.CboYear.EditValue = ""
        Me.CboYear.Location = New System.Drawing.Point(96, 24)
        Me.CboYear.Name = "CboYear"
        Me.CboYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CboYear.Size = New System.Drawing.Size(75, 20)
        Me.CboYear.TabIndex = 40
        '
        'ChkDec
        '
        Me.ChkDec.Location = New System.Drawing.Point(288, 112)
        Me.ChkDec.Name = "ChkDec"
        Me.ChkDec.Size = New System.Drawing.Size(48, 24)
        Me.ChkDec.TabIndex = 39
        Me.ChkDec.Text = "DEC"
        '
        'ChkNov
        '
        Me.ChkNov.Location = New System.Drawing.Point(232, 112)
        Me.ChkNov.Name = "ChkNov"
        Me.ChkNov.Size = New System.Drawing.Size(48, 24)
        Me.ChkNov.TabIndex = 38
        Me.ChkNov.Text = "NOV"
        '
        'ChkOct
        '
        Me.ChkOct.Location = New System.Drawing.Point(184, 112)
        Me.ChkOct.Name = "ChkOct"
        Me.ChkOct.Size = New System.Drawing.Size(48, 24)
        Me.ChkOct.TabIndex = 37
        Me.ChkOct.Text = "OCT"
        '
        'ChkSep
        '
        Me.ChkSep.Location = New System.Drawing.Point(128, 112)
        Me.ChkSep.Name = "ChkSep"
        Me.ChkSep.Size = New System.Drawing.Size(48, 24)
        Me.ChkSep.TabIndex = 36
        Me.ChkSep.Text = "SEP"
        '
        'ChkApr
        '
        Me.ChkApr.Location = New System.Drawing.Point(184, 80)
        Me.ChkApr.Name = "ChkApr"
        Me.ChkApr.Size = New System.Drawing.Size(48, 24)
        Me.ChkApr.TabIndex = 31
        Me.ChkApr.Text = "APR"
        '
        'ChkMar
        '
        Me.ChkMar.Location = New System.Drawing.Point(128, 80)
        Me.ChkMar.Name = "ChkMar"
        Me.ChkMar.Size = New System.Drawing.Size(48, 24)
        Me.ChkMar.TabIndex = 30
        Me.ChkMar.Text = "MAR"
        '
        'ChkJun
        '
        Me.ChkJun.Location = New System.Drawing.Point(288, 80)
        Me.ChkJun.Name = "ChkJun"
        Me.ChkJun.Size = New System.Drawing.Size(48, 24)
        Me.ChkJun.TabIndex = 33
        Me.ChkJun.Text = "JUN"
        '
        'ChkMay
        '
        Me.ChkMay.Location = New System.Drawing.Point(232, 80)
        Me.ChkMay.Name = "ChkMay"
        Me.ChkMay.Size = New System.Drawing.Size(48, 24)
        Me.ChkMay.TabIndex = 32
        Me.ChkMay.Text = "MAY"
        '
        'ChkJan
        '
        Me.ChkJan.Location = New System.Drawing.Point(24, 80)
        Me.ChkJan.Name = "ChkJan"
        Me.ChkJan.Size = New System.Drawing.Size(48, 24)
        Me.ChkJan.TabIndex = 28
        Me.ChkJan.Text = "JAN"
        '
        'ChkFeb
        '
        Me.ChkFeb.Location = New System.Drawing.Point(80, 80)
        Me.ChkFeb.Name = "ChkFeb"
        Me.ChkFeb.Size = New System.Drawing.Size(48, 24)
        Me.ChkFeb.TabIndex = 29
        Me.ChkFeb.Text = "FEB"
        '
        'ChkAug
        '
        Me.ChkAug.Location = New System.Drawing.Point(80, 112)
        Me.ChkAug.Name = "ChkAug"
        Me.ChkAug.Size = New System.Drawing.Size(48, 24)
        Me.ChkAug.TabIndex = 35
        Me.ChkAug.Text = "AUG"
        '
        'ChkJul
        '
        Me.ChkJul.Location = New System.Drawing.Point(24, 112)
        Me.ChkJul.Name = "ChkJul"
        Me.ChkJul.Size = New System.Drawing.Size(48, 24)
        Me.ChkJul.TabIndex = 34
        Me.ChkJul.Text = "JUL"
        '
        'BtnUNLOCK
        '
        Me.BtnUNLOCK.Location = New System.Drawing.Point(216, 16)
        Me.BtnUNLOCK.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUNLOCK.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnUNLOCK.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUNLOCK.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnUNLOCK.Name = "BtnUNLOCK"
        Me.BtnUNLOCK.Size = New System.Drawing.Size(120, 40)
        Me.BtnUNLOCK.TabIndex = 6
        Me.BtnUNLOCK.Text = "UNLOCK"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl2.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl2.Controls.Add(Me.Label20)
        Me.PanelControl2.Controls.Add(Me.Label21)
        Me.PanelControl2.Location = New System.Drawing.Point(24, 360)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl2.TabIndex = 34
        Me.PanelControl2.Text = "PanelControl2"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = "TbxUpdateTime"
        Me.TbxUpdateTime.Location = New System.Drawing.Point(400, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(136, 22)
        Me.TbxUpdateTime.TabIndex = 19
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EditValue = "TbxUpdateUser"
        Me.TbxUpdateUser.Location = New System.Drawing.Point(120, 16)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TbxUpdateUser.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateUser.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateUser.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateUser.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxUpdateUser.Size = New System.Drawing.Size(128, 22)
        Me.TbxUpdateUser.TabIndex = 18
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label20.Location = New System.Drawing.Point(288, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 23)
        Me.Label20.TabIndex = 40
        Me.Label20.Text = "Updated Datetime"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(24, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Updated User"
        '
        'RF000
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(848, 422)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "RF000"
        Me.Text = "RF000"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.TbxYearFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMonthFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.TbxYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.CboYearFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.CboYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
