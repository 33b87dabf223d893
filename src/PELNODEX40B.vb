' Form that cancels one billing document by its number. Leaving the bill-number box runs the
' checks. It confirms with the user, requires an active billing row and rejects a bill with an
' active receipt. It then shows how many linked invoice rows can still be cleared and enables the
' execute button. Execute calls a stored procedure and reports its output count. The shared
' sqlconn is opened and closed inside each handler, so it must be closed whenever a handler
' starts.
Imports System.Data.SqlClient
 
Public Class PELNODEX40B

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        ' This is the second confirmation. The button is only enabled after the Leave handler's
        ' checks pass.
        If MessageBox.Show("ต้องการยกเลิกใบวางบิลเลขที่ " & TbxBILL_NO.Text & " หรือไม่?", "ยืนยันการยกเลิกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor

                ' Finally closes the connection on both success and exception, leaving it closed
                ' for the next handler.
                sqlconn.Open()
                Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
                sqlcomm.CommandType = CommandType.StoredProcedure
                sqlcomm.CommandText = "[PELNODEX40B_DELETE]"
                sqlcomm.CommandTimeout = 200

                sqlcomm.Parameters.AddWithValue("@P_BILL_NO", TbxBILL_NO.Text)
                sqlcomm.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)

                ' The output parameter is read only after ExecuteNonQuery. The label reports its
                ' value as the number of invoice rows the bill number was removed from.
                sqlcomm.Parameters.AddWithValue("@OUT_RECORD", SqlDbType.Int)
                sqlcomm.Parameters("@OUT_RECORD").Direction = ParameterDirection.Output

                sqlcomm.ExecuteNonQuery()

                Me.Cursor = Cursors.Default

                LblMessage.Text = "ยกเลิกข้อมูลใบวางบิล  " & TbxBILL_NO.Text & " เรียบร้อยแล้ว" & vbCrLf & _
                    "ลบหมายเลขใบวางบิลจาก INVOICE ไป " & sqlcomm.Parameters("@OUT_RECORD").Value.ToString & " รายการ"
                ' Disabling the button stops the same bill being cancelled twice until it passes
                ' the Leave checks again.
                BtnExecute.Enabled = False
                MsgBox("ยกเลิกข้อมูลใบวางบิลเรียบร้อยแล้ว")

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
                sqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TbxBILL_NO.Text = ""
        LblMessage.Text = "----"
        ' A cleared form must be revalidated through the Leave handler before Execute is usable.
        BtnExecute.Enabled = False
    End Sub

    Private Sub TbxBILL_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBILL_NO.Leave
        ' Resetting on every leave keeps an earlier number's validation from carrying over to an
        ' edited one.
        BtnExecute.Enabled = False
        LblMessage.Text = ""

        ' An empty box ends silently, without a prompt or any query.
        If TbxBILL_NO.Text = "" Then
            Exit Sub
        End If

        ' MessageBoxDefaultButton.Button2 makes No the default answer.
        If MessageBox.Show("คุณต้องการยกเลิกข้อมูลใบวางบิลนี้ [" & TbxBILL_NO.Text & "] ใช่หรือไม่ ?", "ยืนยันการดำเนินการ", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                sqlconn.Open()
                Dim sqlcomm1 As SqlCommand = sqlconn.CreateCommand
                ' Only billing rows with a null CANCEL_FLAG count, so a bill that is already
                ' cancelled reads as missing.
                sqlcomm1.CommandText = " SELECT COUNT(*) NCOUNT " & _
                                " FROM CS_BILLING " & _
                                " WHERE BILL_NO = @BILL_NO AND CANCEL_FLAG IS NULL "
                sqlcomm1.Parameters.AddWithValue("@BILL_NO", TbxBILL_NO.Text)

                Dim str_reader As SqlDataReader = sqlcomm1.ExecuteReader

                If str_reader.Read Then
                    If CInt(str_reader("NCOUNT")) = 0 Then
                        MsgBox("ไม่มีข้อมูลใบวางบิลนี้")
                        TbxBILL_NO.Focus()
                        ' Exit Sub inside Try still runs Finally, so the connection is closed.
                        Exit Sub
                    End If
                End If

                str_reader.Close()

                ' The command is reused. The first parameter stays in its collection, so the
                ' second one is added under a different name.
                sqlcomm1.CommandText = " SELECT COUNT(*) NCOUNT " & _
                                " FROM CS_RECEIVE " & _
                                " WHERE BILL_NO = @BILL_NO2 AND CANCEL_FLAG IS NULL "
                sqlcomm1.Parameters.AddWithValue("@BILL_NO2", TbxBILL_NO.Text)

                str_reader = sqlcomm1.ExecuteReader

                If str_reader.Read Then
                    ' Even one active receipt blocks cancellation. The message directs the user to
                    ' cancel the receipt first.
                    If CInt(str_reader("NCOUNT")) > 0 Then
                        MsgBox("ใบวางบิลนี้ มีข้อมูลใบเสร็จรับเงินแล้ว" & vbCrLf & _
                               "ไม่สามารถยกเลิกใบวางบิลนี้ได้" & vbCrLf & _
                               "ต้องยกเลิกใบเสร็จรับเงินก่อน ที่โปรแกรม PELNODEX40R")
                        TbxBILL_NO.Focus()
                        Exit Sub
                    End If
                End If

                str_reader.Close()

                Dim sqlcomm As SqlCommand = sqlconn.CreateCommand
                ' Counts invoice rows linked to this bill that are neither received nor cancelled.
                sqlcomm.CommandText = " SELECT COUNT(*) NCOUNT " & _
                                " FROM CS_INVOICE_NEW_ALL " & _
                                " WHERE BILL_NO = @BILL_NO " & _
                                " AND RCV_FLAG IS NULL " & _
                                " AND CANCEL_FLAG IS NULL "
                sqlcomm.Parameters.AddWithValue("@BILL_NO", TbxBILL_NO.Text)

                str_reader = sqlcomm.ExecuteReader

                ' COUNT(*) always returns one row, so the button is enabled even when the count is
                ' 0.
                If str_reader.Read Then
                    LblMessage.Text = "มีรายการ INVOICE ที่มีใบวางบิลนี้และลบได้อยู่ " & str_reader("NCOUNT").ToString & " รายการ"
                    BtnExecute.Enabled = True
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                sqlconn.Close()
            End Try

        End If
    End Sub

    Private Sub PELNODEX40B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is set once here, before any handler opens the connection.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        TbxBILL_NO.Focus()
    End Sub
End Class
