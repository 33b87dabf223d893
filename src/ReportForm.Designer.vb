Partial Class ReportForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ShowBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SqlDataAdapter1 As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents ReportDS1 As TALRAZO.ReportDS
    Friend WithEvents colParam_Name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colParam_desc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDefault As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents SeqDa As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents ClearDa As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents V2Da As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlConnection2 As System.Data.SqlClient.SqlConnection
    Friend WithEvents PELNODEX44Da As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand5 As System.Data.SqlClient.SqlCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ReportForm))
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.ReportDS1 = New TALRAZO.ReportDS
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colParam_Name = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDefault = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colParam_desc = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ShowBtn = New DevExpress.XtraEditors.SimpleButton
        Me.SqlDataAdapter1 = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SeqDa = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection2 = New System.Data.SqlClient.SqlConnection
        Me.ClearDa = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.V2Da = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand4 = New System.Data.SqlClient.SqlCommand
        Me.PELNODEX44Da = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand5 = New System.Data.SqlClient.SqlCommand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.ReportDS1.CS_Report_Param
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(16, 8)
        Me.GridControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.GridControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.GridControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GridControl1.LookAndFeel.UseWindowsXPTheme = False
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(864, 128)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ReportDS1
        '
        Me.ReportDS1.DataSetName = "ReportDS"
        Me.ReportDS1.Locale = New System.Globalization.CultureInfo("en-US")
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colParam_Name, Me.colDefault, Me.colParam_desc})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colParam_Name
        '
        Me.colParam_Name.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colParam_Name.AppearanceCell.Options.UseFont = True
        Me.colParam_Name.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colParam_Name.AppearanceHeader.Options.UseFont = True
        Me.colParam_Name.Caption = "Condition"
        Me.colParam_Name.FieldName = "Param_Name"
        Me.colParam_Name.Name = "colParam_Name"
        Me.colParam_Name.OptionsColumn.AllowEdit = False
        Me.colParam_Name.OptionsColumn.AllowFocus = False
        Me.colParam_Name.OptionsColumn.ReadOnly = True
        Me.colParam_Name.Visible = True
        Me.colParam_Name.VisibleIndex = 0
        Me.colParam_Name.Width = 168
        '
        'colDefault
        '
        Me.colDefault.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDefault.AppearanceCell.Options.UseFont = True
        Me.colDefault.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colDefault.AppearanceHeader.Options.UseFont = True
        Me.colDefault.Caption = "Value"
        Me.colDefault.FieldName = "Default"
        Me.colDefault.Name = "colDefault"
        Me.colDefault.Visible = True
        Me.colDefault.VisibleIndex = 1
        Me.colDefault.Width = 150
        '
        'colParam_desc
        '
        Me.colParam_desc.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colParam_desc.AppearanceCell.Options.UseFont = True
        Me.colParam_desc.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colParam_desc.AppearanceHeader.Options.UseFont = True
        Me.colParam_desc.Caption = "Description"
        Me.colParam_desc.FieldName = "Param_desc"
        Me.colParam_desc.Name = "colParam_desc"
        Me.colParam_desc.OptionsColumn.AllowFocus = False
        Me.colParam_desc.OptionsColumn.ReadOnly = True
        Me.colParam_desc.Visible = True
        Me.colParam_desc.VisibleIndex = 2
        Me.colParam_desc.Width = 1000
        '
        'ShowBtn
        '
        Me.ShowBtn.Location = New System.Drawing.Point(888, 96)
        Me.ShowBtn.LookAndFeel.SkinName = "Liquid Sky"
        Me.ShowBtn.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.ShowBtn.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ShowBtn.LookAndFeel.UseWindowsXPTheme = False
        Me.ShowBtn.Name = "ShowBtn"
        Me.ShowBtn.Size = New System.Drawing.Size(104, 40)
        Me.ShowBtn.TabIndex = 1
        Me.ShowBtn.Text = "VIEW REPORT"
        '
        'SqlDataAdapter1
        '
        Me.SqlDataAdapter1.SelectCommand = Me.SqlSelectCommand1
        Me.SqlDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CS_Report_Param", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Report_id", "Report_id"), New System.Data.Common.DataColumnMapping("Param_id", "Param_id"), New System.Data.Common.DataColumnMapping("Param_Name", "Param_Name"), New System.Data.Common.DataColumnMapping("Param_desc", "Param_desc"), New System.Data.Common.DataColumnMapping("Param_no", "Param_no"), New System.Data.Common.DataColumnMapping("Require_Valid", "Require_Valid"), New System.Data.Common.DataColumnMapping("Cal_Pattern", "Cal_Pattern"), New System.Data.Common.DataColumnMapping("Default", "Default"), New System.Data.Common.DataColumnMapping("Range_Valid_From", "Range_Valid_From"), New System.Data.Common.DataColumnMapping("Range_Valid_To", "Range_Valid_To")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT Report_id, Param_id, Param_Name, Param_desc, Param_no, Require_Valid, Cal" & _
        "_Pattern, [Default], Range_Valid_From, Range_Valid_To FROM CS_Report_Param"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=ws01.example;packet size=4096;data source=dbserver.example;persist " & _
        "security info=True;initial catalog=AccountingDB"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(16, 144)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Nothing
        Me.CrystalReportViewer1.ShowRefreshButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(976, 576)
        Me.CrystalReportViewer1.TabIndex = 2
        '
        'SeqDa
        '
        Me.SeqDa.SelectCommand = Me.SqlSelectCommand2
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "[SEQ__CSR038_SEQNO]"
        Me.SqlSelectCommand2.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand2.Connection = Me.SqlConnection2
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_seqNo", System.Data.SqlDbType.VarChar, 255, System.Data.ParameterDirection.Output, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        '
        'SqlConnection2
        '
        Me.SqlConnection2.ConnectionString = "workstation id=ws01.example;packet size=4096;data source=dbserver.example;persist " & _
        "security info=True;initial catalog=AccountingDB;timeout=300"
        '
        'ClearDa
        '
        Me.ClearDa.SelectCommand = Me.SqlSelectCommand3
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "[UP_CSR038_CLEAR]"
        Me.SqlSelectCommand3.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand3.Connection = Me.SqlConnection2
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_seqNo", System.Data.SqlDbType.VarChar, 255))
        '
        'V2Da
        '
        Me.V2Da.SelectCommand = Me.SqlSelectCommand4
        '
        'SqlSelectCommand4
        '
        Me.SqlSelectCommand4.CommandText = "[UP_CSR038_V2]"
        Me.SqlSelectCommand4.CommandTimeout = 300
        Me.SqlSelectCommand4.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand4.Connection = Me.SqlConnection2
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_seqNo", System.Data.SqlDbType.VarChar, 255))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_matNoFrom", System.Data.SqlDbType.VarChar, 255))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_matNoTo", System.Data.SqlDbType.VarChar, 255))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_invNo", System.Data.SqlDbType.VarChar, 255))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@p_userId", System.Data.SqlDbType.VarChar, 255))
        '
        'PELNODEX44Da
        '
        Me.PELNODEX44Da.SelectCommand = Me.SqlSelectCommand5
        '
        'SqlSelectCommand5
        '
        Me.SqlSelectCommand5.CommandText = "[PELNODEX44_EXEC]"
        Me.SqlSelectCommand5.CommandTimeout = 300
        Me.SqlSelectCommand5.CommandType = System.Data.CommandType.StoredProcedure
        Me.SqlSelectCommand5.Connection = Me.SqlConnection1
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, Nothing))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@P_YEAR", System.Data.SqlDbType.Int, 4))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@P_MONTH", System.Data.SqlDbType.Int, 4))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@P_USER_ID", System.Data.SqlDbType.VarChar, 255))
        '
        'ReportForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.ShowBtn)
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "ReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ReportForm"
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
