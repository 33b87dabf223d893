Imports System.Data.SqlClient

''' <summary>
''' Unlocks an invoice that LockInvoice locked: shows its lock state through IsInvoiceLocked and
''' clears its LOCK_FLAG, so that its screen can save it again.
''' </summary>
Public Class UNLOCK1

    Private Sub ShowLockState()
        If [Global].IsInvoiceLocked(TbxInvNo.Text.Trim) Then
            LblStatus.Text = "LOCKED"
            BtnUnlock.Enabled = True
        Else
            LblStatus.Text = "NOT LOCKED"
            BtnUnlock.Enabled = False
        End If
    End Sub

    Private Sub BtnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCheck.Click
        ShowLockState()
    End Sub

    Private Sub BtnUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlock.Click
        Dim sqlconn As New SqlConnection(Configuration.GetSqlConnString())
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "UPDATE CS_INVOICE_NEW SET LOCK_FLAG = NULL WHERE TRANS_NO = @INVOICE_NO"
            cmd.Parameters.AddWithValue("@INVOICE_NO", TbxInvNo.Text.Trim)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        ShowLockState()
    End Sub

End Class
