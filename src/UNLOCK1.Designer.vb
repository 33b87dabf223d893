<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UNLOCK1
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TbxInvNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents BtnUnlock As DevExpress.XtraEditors.SimpleButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxInvNo = New DevExpress.XtraEditors.TextEdit
        Me.BtnCheck = New DevExpress.XtraEditors.SimpleButton
        Me.LblStatus = New System.Windows.Forms.Label
        Me.BtnUnlock = New DevExpress.XtraEditors.SimpleButton
        CType(Me.TbxInvNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "INVOICE NO."
        '
        'TbxInvNo
        '
        Me.TbxInvNo.Location = New System.Drawing.Point(128, 24)
        Me.TbxInvNo.Name = "TbxInvNo"
        Me.TbxInvNo.Size = New System.Drawing.Size(160, 20)
        Me.TbxInvNo.TabIndex = 1
        '
        'BtnCheck
        '
        Me.BtnCheck.Location = New System.Drawing.Point(296, 22)
        Me.BtnCheck.Name = "BtnCheck"
        Me.BtnCheck.Size = New System.Drawing.Size(75, 24)
        Me.BtnCheck.TabIndex = 2
        Me.BtnCheck.Text = "CHECK"
        '
        'LblStatus
        '
        Me.LblStatus.Location = New System.Drawing.Point(128, 56)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.Size = New System.Drawing.Size(160, 20)
        Me.LblStatus.TabIndex = 3
        '
        'BtnUnlock
        '
        Me.BtnUnlock.Enabled = False
        Me.BtnUnlock.Location = New System.Drawing.Point(296, 54)
        Me.BtnUnlock.Name = "BtnUnlock"
        Me.BtnUnlock.Size = New System.Drawing.Size(75, 24)
        Me.BtnUnlock.TabIndex = 4
        Me.BtnUnlock.Text = "UNLOCK"
        '
        'UNLOCK1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(400, 100)
        Me.Controls.Add(Me.BtnUnlock)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.BtnCheck)
        Me.Controls.Add(Me.TbxInvNo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "UNLOCK1"
        Me.Text = "UNLOCK1"
        CType(Me.TbxInvNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
