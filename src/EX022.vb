' Shows the results of the stored procedure EX022_SELECT for a begin/end date range in GridView1,
' and can export them to an Excel file. All clicks share one connection, whose connection string
' is set on Load, so Load must run before any View.
Imports System.Data.SqlClient

Public Class EX022

    Private Sub clearControl()
        Me.DataTable1.Clear()
    End Sub

    Private Sub EX022_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavEX022.Enabled = True
    End Sub

    ''' <summary>
    ''' Opened and closed within each View click rather than held open.
    ''' </summary>
    Dim sqlconn As New System.Data.SqlClient.SqlConnection

    Private Sub EX022_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString

        Call clearControl()
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Only empty text is rejected; other input goes to DateFunction.ThDate2DBDate after
        ' trimming.
        If TbxBDATE.Text = "" Then
            MsgBox("Please input [begin date]")
            TbxBDATE.Focus()
            Exit Sub
        ElseIf TbxEDATE.Text = "" Then
            MsgBox("Please input [end date]")
            TbxEDATE.Focus()
            Exit Sub
        End If
        Try

            sqlconn.Open()
            Dim adp As New SqlDataAdapter

            adp.SelectCommand = sqlconn.CreateCommand
            adp.SelectCommand.CommandType = CommandType.StoredProcedure
            ' The timeout is in seconds, so 6000 allows up to 100 minutes.
            adp.SelectCommand.CommandTimeout = 6000
            adp.SelectCommand.CommandText = "[EX022_SELECT]"
            adp.SelectCommand.Parameters.AddWithValue("@BDATE", DateFunction.ThDate2DBDate(Me.TbxBDATE.Text.Trim))
            adp.SelectCommand.Parameters.AddWithValue("@EDATE", DateFunction.ThDate2DBDate(Me.TbxEDATE.Text.Trim))

            ' Fill adds to existing rows, so clearing keeps earlier results out.
            Me.DataTable1.Clear()
            adp.Fill(Me.DataTable1)
            Me.GridView1.ExpandAllGroups()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing even after an error lets the next Open succeed.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnToExcel.Click
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.GridView1.ExportToXls(SaveFileDialog1.FileName)
            MsgBox("Export Completed.")
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Call clearControl()
    End Sub
End Class
