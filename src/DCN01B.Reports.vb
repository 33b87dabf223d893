' Loads the DCN01B_FORM report for the number typed in TbxDC_NO into the embedded viewer. The
' button handler only calls ViewReport once that box is filled, and ViewReportPrint renders the
' same report and sends it straight to the printer.
Imports System.Data.SqlClient

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Sub ViewReport()
        Me.ReportViewerMini1.InitReport(New DCN01B_FORM)
        Me.ReportViewerMini1.AddParameterWithValue("DCNo", TbxDC_NO.Text)
        Me.ReportViewerMini1.ViewReport()

        ' Only these logins get the viewer toolbar and refresh button; every other user sees the
        ' report without them.
        If Configuration.LoginUser = "90001" Or Configuration.LoginUser = "jdoe" Or Configuration.LoginUser = "90002" Or Configuration.LoginUser = "90003" Then
            Me.ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = True
            Me.ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = True
        Else
            Me.ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = False
            Me.ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False
        End If

        ' Switches to the tab page holding the viewer so the rendered report is visible.
        Me.XtraTabControl1.SelectedTabPage = XtraTabPage3
    End Sub
    Private Sub ViewReportPrint()
        Me.ReportViewerMini1.InitReport(New DCN01B_FORM)
        Me.ReportViewerMini1.AddParameterWithValue("DCNo", TbxDC_NO.Text)
        Me.ReportViewerMini1.ViewReport()

        ' Prints only after ViewReport has rendered; the toolbar is then hidden for every login.
        Me.ReportViewerMini1.PrintReport()
        Me.ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = False
        Me.ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' A blank number stops the report from running with an empty parameter.
        If TbxDC_NO.Text = "" Then
            MessageBox.Show("Please Input [DC-NO]")
        Else
            ViewReport()
        End If
    End Sub
End Class
