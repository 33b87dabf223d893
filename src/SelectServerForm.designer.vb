<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectServerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ServerListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnExit As DevExpress.XtraEditors.SimpleButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SelectServerForm))
        Me.ServerListBox = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnSelect = New DevExpress.XtraEditors.SimpleButton
        Me.BtnExit = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'ServerListBox
        '
        Me.ServerListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ServerListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.ServerListBox.ItemHeight = 24
        Me.ServerListBox.Location = New System.Drawing.Point(48, 112)
        Me.ServerListBox.Name = "ServerListBox"
        Me.ServerListBox.Size = New System.Drawing.Size(392, 146)
        Me.ServerListBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(48, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Please Select Server  :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSelect
        '
        Me.BtnSelect.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSelect.Appearance.Options.UseFont = True
        Me.BtnSelect.Location = New System.Drawing.Point(448, 112)
        Me.BtnSelect.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnSelect.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnSelect.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnSelect.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(88, 40)
        Me.BtnSelect.TabIndex = 3
        Me.BtnSelect.Text = "OK"
        '
        'BtnExit
        '
        Me.BtnExit.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.Appearance.Options.UseFont = True
        Me.BtnExit.Location = New System.Drawing.Point(448, 160)
        Me.BtnExit.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnExit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.BtnExit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnExit.LookAndFeel.UseWindowsXPTheme = False
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(88, 40)
        Me.BtnExit.TabIndex = 4
        Me.BtnExit.Text = "EXIT"
        '
        'SelectServerForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(590, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnSelect)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ServerListBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(590, 291)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(590, 291)
        Me.Name = "SelectServerForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Server"
        Me.ResumeLayout(False)

    End Sub

End Class
