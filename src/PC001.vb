' Runs a monthly machine-cost processing step in the database and shows a report, each for its own
' year and month typed by the user. Load gives the shared connection its connection string and
' clears all four inputs. The process button opens that connection only around a single
' stored-procedure call. Closing the form turns the main menu's NavPC001 entry back on.
Imports System.Data.SqlClient

Public Class PC001

    ''' <summary>
    ''' Shared by both buttons; it has a connection string only after Load has run.
    ''' </summary>
    Dim sqlconn As New SqlConnection

#Region "Subroutine for this Form."

    Private Sub clearControl()

        TbxMonth.Text = ""
        TbxYear.Text = ""
        TbxMonthView.Text = ""
        TbxYearview.Text = ""

    End Sub

#End Region
    Private Sub PC001_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPC001.Enabled = True
    End Sub

    Private Sub PC001_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        clearControl()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click

        ' Trimmed, so whitespace-only input counts as empty here, unlike the untrimmed checks on
        ' the view inputs.
        If TbxMonth.Text.Trim() = "" Then
            MsgBox("กรุณาระบุ [เดือน] ที่ต้องการประมวลผล")
            TbxMonth.Focus()
            Exit Sub
        End If

        If TbxYear.Text.Trim() = "" Then
            MsgBox("กรุณาระบุ [ปี] ที่ต้องการประมวลผล")
            TbxYear.Focus()
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Dim objcmd As SqlCommand = sqlconn.CreateCommand
            objcmd.CommandType = CommandType.StoredProcedure
            objcmd.CommandText = "[CS_MACHINE_COST_EXEC]"
            ' Year and month are sent as text, not numbers, so any typed value reaches the
            ' procedure and its errors surface through the Catch.
            objcmd.Parameters.AddWithValue("@YEAR", TbxYear.Text.Trim)
            objcmd.Parameters.AddWithValue("@MONTH", TbxMonth.Text.Trim)
            objcmd.Parameters.AddWithValue("@USER_ID", LoginUser)
            objcmd.ExecuteNonQuery()
            MsgBox("ประมวลผลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally, even after a failure, lets the next click call Open again on the
            ' same connection.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click
        If TbxYearview.Text = "" Then
            MsgBox("Please input [YEAR]")
            TbxYearview.Focus()
            Exit Sub
        End If

        If TbxMonthView.Text = "" Then
            MsgBox("Please input [MONTH]")
            TbxMonthView.Focus()
            Exit Sub
        End If

        ReportViewerMini1.InitReport(New TALRAZO.CSR075)
        ReportViewerMini1.AddParameterWithValue("YEAR", TbxYearview.Text)
        ReportViewerMini1.AddParameterWithValue("MONTH", TbxMonthView.Text)
        ReportViewerMini1.ViewReport()

        ' Switches to the tab page that shows the report.
        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

End Class
