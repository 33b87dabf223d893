<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RF004
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TbxCANCEL_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_THICK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_SPEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_KIND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMARKS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxCANCEL_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BtnNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_ABV As DevExpress.XtraEditors.TextEdit

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RF004))
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TbxCANCEL_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxREMARKS = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_THICK = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_ABV = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_SPEC = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_TYPE = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_KIND = New DevExpress.XtraEditors.TextEdit
        Me.TbxMAT_CODE = New DevExpress.XtraEditors.TextEdit
        Me.CbxCANCEL_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.BtnNew = New DevExpress.XtraEditors.SimpleButton
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxCANCEL_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARKS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_THICK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_ABV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_KIND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.PanelControl5.Location = New System.Drawing.Point(16, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(880, 56)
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
        Me.Label2.Size = New System.Drawing.Size(472, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "RF004  Material Code"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.Controls.Add(Me.Label16)
        Me.PanelControl1.Controls.Add(Me.Label15)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.Label11)
        Me.PanelControl1.Controls.Add(Me.Label9)
        Me.PanelControl1.Controls.Add(Me.TbxCANCEL_DATE)
        Me.PanelControl1.Controls.Add(Me.TbxREMARKS)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_THICK)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_ABV)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_SPEC)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_TYPE)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_KIND)
        Me.PanelControl1.Controls.Add(Me.TbxMAT_CODE)
        Me.PanelControl1.Controls.Add(Me.CbxCANCEL_FLAG)
        Me.PanelControl1.Controls.Add(Me.Label10)
        Me.PanelControl1.Controls.Add(Me.Label8)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.Label5)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Location = New System.Drawing.Point(16, 80)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(880, 344)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(480, 96)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 23)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "ชื่อย่อ"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(272, 136)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 23)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "{0.7, 0.8, 1.2, 1.25 ...}"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(512, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(224, 23)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "{HOT ROLLED หรือ COLD ROLLED}"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(672, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(208, 23)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "{FERROUS หรือ NON-FERROUS}"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label9.Location = New System.Drawing.Point(272, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 23)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "{XXX-XXXX}"
        '
        'TbxCANCEL_DATE
        '
        Me.TbxCANCEL_DATE.EditValue = "01/01/2005"
        Me.TbxCANCEL_DATE.Location = New System.Drawing.Point(528, 136)
        Me.TbxCANCEL_DATE.Name = "TbxCANCEL_DATE"
        Me.TbxCANCEL_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCANCEL_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxCANCEL_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCANCEL_DATE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxCANCEL_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCANCEL_DATE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxCANCEL_DATE.Size = New System.Drawing.Size(144, 26)
        Me.TbxCANCEL_DATE.TabIndex = 6
        '
        'TbxREMARKS
        '
        Me.TbxREMARKS.EditValue = ""
        Me.TbxREMARKS.Location = New System.Drawing.Point(96, 176)
        Me.TbxREMARKS.Name = "TbxREMARKS"
        Me.TbxREMARKS.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxREMARKS.Properties.Appearance.Options.UseFont = True
        Me.TbxREMARKS.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxREMARKS.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxREMARKS.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxREMARKS.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxREMARKS.Size = New System.Drawing.Size(576, 26)
        Me.TbxREMARKS.TabIndex = 8
        '
        'TbxMAT_THICK
        '
        Me.TbxMAT_THICK.EditValue = ""
        Me.TbxMAT_THICK.Location = New System.Drawing.Point(96, 136)
        Me.TbxMAT_THICK.Name = "TbxMAT_THICK"
        Me.TbxMAT_THICK.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_THICK.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_THICK.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_THICK.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_THICK.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_THICK.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_THICK.Properties.Mask.EditMask = "f"
        Me.TbxMAT_THICK.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMAT_THICK.Size = New System.Drawing.Size(168, 26)
        Me.TbxMAT_THICK.TabIndex = 5
        '
        'TbxMAT_ABV
        '
        Me.TbxMAT_ABV.EditValue = ""
        Me.TbxMAT_ABV.Location = New System.Drawing.Point(528, 97)
        Me.TbxMAT_ABV.Name = "TbxMAT_ABV"
        Me.TbxMAT_ABV.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_ABV.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_ABV.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_ABV.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_ABV.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_ABV.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_ABV.Size = New System.Drawing.Size(144, 26)
        Me.TbxMAT_ABV.TabIndex = 4
        '
        'TbxMAT_SPEC
        '
        Me.TbxMAT_SPEC.EditValue = ""
        Me.TbxMAT_SPEC.Location = New System.Drawing.Point(96, 96)
        Me.TbxMAT_SPEC.Name = "TbxMAT_SPEC"
        Me.TbxMAT_SPEC.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_SPEC.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_SPEC.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_SPEC.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_SPEC.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_SPEC.Size = New System.Drawing.Size(296, 26)
        Me.TbxMAT_SPEC.TabIndex = 3
        '
        'TbxMAT_TYPE
        '
        Me.TbxMAT_TYPE.EditValue = ""
        Me.TbxMAT_TYPE.Location = New System.Drawing.Point(96, 56)
        Me.TbxMAT_TYPE.Name = "TbxMAT_TYPE"
        Me.TbxMAT_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_TYPE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_TYPE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_TYPE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_TYPE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_TYPE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_TYPE.Properties.Mask.EditMask = "HOT ROLLED|COLD ROLLED"
        Me.TbxMAT_TYPE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxMAT_TYPE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMAT_TYPE.Size = New System.Drawing.Size(416, 26)
        Me.TbxMAT_TYPE.TabIndex = 2
        '
        'TbxMAT_KIND
        '
        Me.TbxMAT_KIND.EditValue = ""
        Me.TbxMAT_KIND.Location = New System.Drawing.Point(528, 16)
        Me.TbxMAT_KIND.Name = "TbxMAT_KIND"
        Me.TbxMAT_KIND.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_KIND.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_KIND.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_KIND.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_KIND.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_KIND.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_KIND.Properties.Mask.EditMask = "FERROUS|NON-FERROUS"
        Me.TbxMAT_KIND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxMAT_KIND.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMAT_KIND.Size = New System.Drawing.Size(144, 26)
        Me.TbxMAT_KIND.TabIndex = 1
        '
        'TbxMAT_CODE
        '
        Me.TbxMAT_CODE.EditValue = ""
        Me.TbxMAT_CODE.Location = New System.Drawing.Point(96, 16)
        Me.TbxMAT_CODE.Name = "TbxMAT_CODE"
        Me.TbxMAT_CODE.Properties.Appearance.BackColor = System.Drawing.Color.AliceBlue
        Me.TbxMAT_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxMAT_CODE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxMAT_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxMAT_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxMAT_CODE.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxMAT_CODE.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxMAT_CODE.Size = New System.Drawing.Size(168, 26)
        Me.TbxMAT_CODE.TabIndex = 0
        '
        'CbxCANCEL_FLAG
        '
        Me.CbxCANCEL_FLAG.Location = New System.Drawing.Point(696, 136)
        Me.CbxCANCEL_FLAG.Name = "CbxCANCEL_FLAG"
        Me.CbxCANCEL_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCANCEL_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCANCEL_FLAG.Properties.Caption = "CANCEL-FLAG"
        Me.CbxCANCEL_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCANCEL_FLAG.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CbxCANCEL_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCANCEL_FLAG.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.CbxCANCEL_FLAG.Size = New System.Drawing.Size(112, 28)
        Me.CbxCANCEL_FLAG.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(424, 136)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "CANCEL-DATE"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label8.Location = New System.Drawing.Point(16, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 23)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "หมายเหตุ"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label7.Location = New System.Drawing.Point(24, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 23)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "ความหนา"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label5.Location = New System.Drawing.Point(40, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "SPEC"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label4.Location = New System.Drawing.Point(24, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "ประเภท"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label3.Location = New System.Drawing.Point(488, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "ชนิด"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "รหัสวัสดุ"
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl2.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl2.Controls.Add(Me.Label17)
        Me.PanelControl2.Controls.Add(Me.Label6)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 440)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(592, 48)
        Me.PanelControl2.TabIndex = 32
        Me.PanelControl2.Text = "PanelControl2"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EditValue = "TbxUpdateTime"
        Me.TbxUpdateTime.Location = New System.Drawing.Point(336, 16)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.TbxUpdateTime.Properties.Appearance.Options.UseFont = True
        Me.TbxUpdateTime.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxUpdateTime.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TbxUpdateTime.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxUpdateTime.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.TbxUpdateTime.Size = New System.Drawing.Size(136, 22)
        Me.TbxUpdateTime.TabIndex = 11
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
        Me.TbxUpdateUser.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(272, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 23)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "วันที่ เวลา"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label6.Location = New System.Drawing.Point(24, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "แก้ไขล่าสุดโดย"
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(760, 440)
        Me.BtnNew.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnNew.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnNew.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnNew.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(136, 40)
        Me.BtnNew.TabIndex = 2
        Me.BtnNew.Text = "CLEAR"
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.DeleteCommand = Me.SqlDeleteCommand1
        Me.SqlDataAdapter1.InsertCommand = Me.SqlInsertCommand1
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CS_MATERIAL", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("MAT_CODE", "MAT_CODE"), New System.Data.Common.DataColumnMapping("MAT_ABV", "MAT_ABV"), New System.Data.Common.DataColumnMapping("MAT_KIND", "MAT_KIND"), New System.Data.Common.DataColumnMapping("MAT_TYPE", "MAT_TYPE"), New System.Data.Common.DataColumnMapping("MAT_SPEC", "MAT_SPEC"), New System.Data.Common.DataColumnMapping("MAT_THICK", "MAT_THICK"), New System.Data.Common.DataColumnMapping("REMARKS", "REMARKS"), New System.Data.Common.DataColumnMapping("USER_ID", "USER_ID"), New System.Data.Common.DataColumnMapping("UPDATE_TIME", "UPDATE_TIME"), New System.Data.Common.DataColumnMapping("CANCEL_FLAG", "CANCEL_FLAG"), New System.Data.Common.DataColumnMapping("CANCEL_DATE", "CANCEL_DATE")})})
        Me.SqlDataAdapter1.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "[RF004_DELETE]"
        Me.SqlDeleteCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlDeleteCommand1.Connection = Me.SqlConnection1
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_CODE", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_CODE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_CANCEL_DATE", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CANCEL_DATE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_CANCEL_FLAG", System.Data.SqlDbType.VarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CANCEL_FLAG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_ABV", System.Data.SqlDbType.VarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_ABV", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_KIND", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_KIND", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_SPEC", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_SPEC", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_THICK", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_THICK", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_TYPE", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_REMARKS", System.Data.SqlDbType.VarChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMARKS", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UPDATE_TIME", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UPDATE_TIME", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_USER_ID", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "USER_ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=ws01.example;packet size=4096;data source" & _
            "=dbserver.example;persist security info=False;initial catalog=InventoryDb"
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "[RF004_INSERT]"
        Me.SqlInsertCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlInsertCommand1.Connection = Me.SqlConnection1
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_CODE", System.Data.SqlDbType.VarChar, 10, "MAT_CODE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_ABV", System.Data.SqlDbType.VarChar, 5, "MAT_ABV"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_KIND", System.Data.SqlDbType.VarChar, 50, "MAT_KIND"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_TYPE", System.Data.SqlDbType.VarChar, 50, "MAT_TYPE"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_SPEC", System.Data.SqlDbType.VarChar, 50, "MAT_SPEC"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_THICK", System.Data.SqlDbType.VarChar, 10, "MAT_THICK"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@REMARKS", System.Data.SqlDbType.VarChar, 255, "REMARKS"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@USER_ID", System.Data.SqlDbType.VarChar, 50, "USER_ID"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UPDATE_TIME", System.Data.SqlDbType.DateTime, 8, "UPDATE_TIME"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CANCEL_FLAG", System.Data.SqlDbType.VarChar, 1, "CANCEL_FLAG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CANCEL_DATE", System.Data.SqlDbType.DateTime, 8, "CANCEL_DATE"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "[RF004_SELECT]"
        Me.SqlSelectCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "[RF004_UPDATE]"
        Me.SqlUpdateCommand1.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlUpdateCommand1.Connection = Me.SqlConnection1
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_CODE", System.Data.SqlDbType.VarChar, 10, "MAT_CODE"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_ABV", System.Data.SqlDbType.VarChar, 5, "MAT_ABV"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_KIND", System.Data.SqlDbType.VarChar, 50, "MAT_KIND"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_TYPE", System.Data.SqlDbType.VarChar, 50, "MAT_TYPE"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_SPEC", System.Data.SqlDbType.VarChar, 50, "MAT_SPEC"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MAT_THICK", System.Data.SqlDbType.VarChar, 10, "MAT_THICK"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@REMARKS", System.Data.SqlDbType.VarChar, 255, "REMARKS"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@USER_ID", System.Data.SqlDbType.VarChar, 50, "USER_ID"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UPDATE_TIME", System.Data.SqlDbType.DateTime, 8, "UPDATE_TIME"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CANCEL_FLAG", System.Data.SqlDbType.VarChar, 1, "CANCEL_FLAG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@CANCEL_DATE", System.Data.SqlDbType.DateTime, 8, "CANCEL_DATE"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_CODE", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_CODE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_CANCEL_DATE", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CANCEL_DATE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_CANCEL_FLAG", System.Data.SqlDbType.VarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CANCEL_FLAG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_ABV", System.Data.SqlDbType.VarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_ABV", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_KIND", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_KIND", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_SPEC", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_SPEC", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_THICK", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_THICK", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MAT_TYPE", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MAT_TYPE", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_REMARKS", System.Data.SqlDbType.VarChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "REMARKS", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UPDATE_TIME", System.Data.SqlDbType.DateTime, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UPDATE_TIME", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_USER_ID", System.Data.SqlDbType.VarChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "USER_ID", System.Data.DataRowVersion.Original, Nothing))
        '
        'RF004
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(912, 502)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Name = "RF004"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RF004 - MATERIAL CODE"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxCANCEL_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREMARKS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_THICK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_ABV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_SPEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_KIND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMAT_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CbxCANCEL_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
