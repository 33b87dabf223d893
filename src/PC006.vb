''' <summary>
''' Takes a year and month, runs the PC006_SELECT stored procedure with them, and shows the returned
''' rows in GridView1 through DataTable1. The form's one connection gets its string on load and is
''' opened and closed inside each view. The grid can then be exported to an Excel file or cleared.
''' </summary>
Public Class PC006

    ''' <summary>
    ''' Used by every View click; the Finally block closes it after each query.
    ''' </summary>
    Dim sqlconn As New SqlClient.SqlConnection

    Private Sub clearControl()
        DataTable1.Clear()
    End Sub

    Private Sub PC006_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPC006.Enabled = True
    End Sub

    Private Sub PC006_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        Me.clearControl()
    End Sub

    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click

        ' Only empty text is checked, so spaces or non-numeric text still reach the query, and any
        ' error it raises is shown by the Catch.
        If TbxYear.Text = "" Then
            MsgBox("Please input [Year]")
            TbxYear.Focus()
            Exit Sub
        End If
        If TbxMonth.Text = "" Then
            MsgBox("Please input [Month]")
            TbxMonth.Focus()
            Exit Sub
        End If


        Try
            sqlconn.Open()
            Dim sqlDA As New SqlClient.SqlDataAdapter
            sqlDA.SelectCommand = sqlconn.CreateCommand
            sqlDA.SelectCommand.CommandType = CommandType.StoredProcedure
            sqlDA.SelectCommand.CommandTimeout = 6000
            sqlDA.SelectCommand.CommandText = "[PC006_SELECT]"
            sqlDA.SelectCommand.Parameters.AddWithValue("@YEAR", TbxYear.Text.Trim)
            sqlDA.SelectCommand.Parameters.AddWithValue("@MONTH", TbxMonth.Text.Trim)

            ' Fill adds to what is already there, so the old rows are cleared first.
            DataTable1.Clear()
            sqlDA.Fill(DataTable1)

            GridView1.ExpandAllGroups()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnToExcel.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Exports what the grid shows, not DataTable1 directly.
            GridView1.ExportToXls(SaveFileDialog1.FileName)
            MsgBox("Export Completed.")
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Call clearControl()
    End Sub

End Class
