''' <summary>
''' Loads the VAT rate from CS_LOV_MASTER into a text box when the form opens, and saves an edited
''' rate through the FSYSP_SAVE stored procedure. Both handlers share sqlconn, and each one closes
''' it in Finally so the next call can open it again. The update checks the text box before any
''' database work.
''' </summary>
Public Class FSYSP
    Private Sub FSYSP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sqlconn.ConnectionString = TALRAZO.Configuration.GetSqlConnString

        Try
            sqlconn.Open()
            Dim cmd5 As SqlClient.SqlCommand = sqlconn.CreateCommand
            cmd5.CommandText = " SELECT VALUE FROM CS_LOV_MASTER WHERE PARAM='VAT_RATE' "
            Dim reader As SqlClient.SqlDataReader
            reader = cmd5.ExecuteReader()
            ' Only the first row is read. If no VAT_RATE row exists, the box keeps its designer
            ' text.
            If reader.Read Then
                Me.TbxVAT_RATE.Text = reader("VALUE").ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        Dim Trans As SqlClient.SqlTransaction = Nothing
        If Me.TbxVAT_RATE.Text.Trim = "" Then
            MsgBox("โปรดกรอก Vat Rate")
            TbxVAT_RATE.Focus()
            Exit Sub
        End If

        ' Val reads only the leading number, so "7.5%" gives 7.5 and text with no leading digits
        ' gives 0, which passes this check.
        If Val(TbxVAT_RATE.Text) < 0 Then
            MsgBox("Vat Rate ต้องมากกว่าหรือเท่ากับศูนย์")
            TbxVAT_RATE.Focus()
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Trans = sqlconn.BeginTransaction(IsolationLevel.Serializable)    ' Start Transaction

            Dim cmdup As SqlClient.SqlCommand
            cmdup = sqlconn.CreateCommand
            cmdup.Transaction = Trans
            cmdup.CommandType = CommandType.StoredProcedure
            cmdup.CommandText = "[FSYSP_SAVE]"

            ' The raw text is sent, not the Val result, so the procedure does the conversion.
            cmdup.Parameters.AddWithValue("@P_VAT_RATE", TbxVAT_RATE.Text)
            cmdup.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)

            cmdup.ExecuteNonQuery()

            Trans.Commit()

            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

        Catch ex As Exception
            ' Trans is still Nothing if Open or BeginTransaction failed, so only a transaction
            ' that was started gets rolled back.
            If Trans IsNot Nothing Then
                Trans.Rollback()
            End If
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        Finally
            sqlconn.Close()
        End Try
    End Sub
End Class
