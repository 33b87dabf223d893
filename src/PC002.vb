''' <summary>
''' Runs the stored procedure MACHINE_PROCESS_COST_EXEC for a month and year entered by the user.
''' Load sets the connection string and clears both boxes, then the button checks the inputs and
''' executes the procedure on the form's one connection. Closing the form re-enables NavPC002 on
''' MainMenu.
''' </summary>
Public Class PC002

    ''' <summary>
    ''' One connection is reused for every click. Its string is set on Load, so processing depends
    ''' on Load having run first.
    ''' </summary>
    Private sqlconn As New SqlClient.SqlConnection

    Private Sub clearControl()
        TbxMonth.Text = ""
        TbxYear.Text = ""
    End Sub

    Private Sub PC002_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPC002.Enabled = True
    End Sub

    Private Sub PC002_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        clearControl()
    End Sub

    Private Sub BtnProcess_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnProcess.Click

        ' Only emptiness is checked. The trimmed text goes to the procedure unchanged, so a value
        ' such as "13" still reaches the server.
        If TbxMonth.Text.Trim = "" Then
            MsgBox("กรุณาระบุ [เดือน] ที่ต้องการประมวลผล")
            TbxMonth.Focus()
            Exit Sub
        End If

        If TbxYear.Text.Trim = "" Then
            MsgBox("กรุณาระบุ [ปี] ที่ต้องการประมวลผล")
            TbxYear.Focus()
            Exit Sub
        End If

        Try
            ' Finally closes the connection even when Open or the execution throws, so a later
            ' click can open it again.
            sqlconn.Open()
            Dim sqlcomm As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlcomm.CommandType = CommandType.StoredProcedure
            sqlcomm.CommandText = "[MACHINE_PROCESS_COST_EXEC]"
            sqlcomm.Parameters.AddWithValue("@YEAR", TbxYear.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@MONTH", TbxMonth.Text.Trim)
            sqlcomm.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)

            sqlcomm.ExecuteNonQuery()
            MsgBox("ประมวลผลเรียบร้อยแล้ว")
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
End Class
