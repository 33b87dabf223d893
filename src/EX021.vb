' Loads a year and month report from the database into DataTable1 through a stored procedure,
' shows it in a grouped grid, and can export that grid to an Excel file. One connection field gets
' its string when the form loads and is opened and closed around each query. Closing the form
' re-enables this form's entry on the main menu.
Imports System.Data.SqlClient
Public Class EX021

    ''' <summary>
    ''' Has no connection string until the Load handler assigns one.
    ''' </summary>
    Dim sqlconn As New SqlConnection

#Region "Function"
    Private Sub clearControl()
        DataTable1.Clear()
    End Sub
#End Region

#Region "Handles"

    Private Sub EX021_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavEX021.Enabled = True
    End Sub

    Private Sub EX021_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        clearControl()
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Only empty text is rejected here, so a value of spaces passes and is sent trimmed to an
        ' empty string.
        If TbxYear.Text = "" Then
            MsgBox("Please input [YEAR]")
            TbxYear.Focus()
            Exit Sub
        End If
        If TbxMonth.Text = "" Then
            MsgBox("Please input [MONTH]")
            TbxMonth.Focus()
            Exit Sub
        End If
        Try
            sqlconn.Open()

            Dim _DataAdapter As New SqlDataAdapter
            _DataAdapter.SelectCommand = sqlconn.CreateCommand
            _DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure
            ' The timeout is in seconds, so 6000 allows up to 100 minutes.
            _DataAdapter.SelectCommand.CommandTimeout = 6000
            _DataAdapter.SelectCommand.CommandText = "[EX021_SELECT]"
            _DataAdapter.SelectCommand.Parameters.AddWithValue("@YEAR", TbxYear.Text.Trim)
            _DataAdapter.SelectCommand.Parameters.AddWithValue("@MONTH", TbxMonth.Text.Trim)
            ' Clearing first keeps rows from an earlier view out of the new result.
            DataTable1.Clear()
            _DataAdapter.Fill(DataTable1)

            GridView1.ExpandAllGroups()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs after success or failure, so the connection is closed even when Fill throws.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnToExcel.Click
        ' Cancelling the dialog skips both the export and the message.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            GridView1.ExportToXls(SaveFileDialog1.FileName)
            MsgBox("Export Completed.")
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        clearControl()
    End Sub

#End Region

End Class
