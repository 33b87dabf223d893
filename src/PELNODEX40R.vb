' Cancels a receipt by number in two stages against the CS_RECEIVE table through the shared
' sqlconn connection. Leaving the receipt-number box asks for confirmation and runs two count
' queries, and the execute button is enabled only when the receipt exists, is not cancelled and
' has no RCV_FLAG. Clicking execute asks again and passes the number and LoginUser to the stored
' procedure PELNODEX40R_DELETE. Each handler opens and closes sqlconn itself, and its connection
' string is set when the form loads.
Imports System.Data.SqlClient
Public Class PELNODEX40R

    ''' <summary>
    ''' Turns off the execute button first, so an empty box, a declined prompt, a failed check or an
    ''' error all leave it disabled.
    ''' </summary>
    Private Sub TbxRCV_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxRCV_NO.Leave
        BtnExecute.Enabled = False
        LblMessage.Text = ""
        If TbxRCV_NO.Text = "" Then Return

        If MessageBox.Show("คุณต้องการยกเลิกข้อมูลใบเสร็จนี้ [" & TbxRCV_NO.Text & "] ใช่หรือไม่ ?", "ยืนยันการดำเนินการ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                sqlconn.Open()
                Dim command As SqlCommand = sqlconn.CreateCommand
                command.CommandText = " SELECT COUNT(*) NCOUNT " & _
                                      " FROM CS_RECEIVE  WHERE RCV_NO = @RCV_NO AND CANCEL_FLAG IS NULL "
                command.Parameters.AddWithValue("@RCV_NO", TbxRCV_NO.Text)
                Dim reader As SqlDataReader = command.ExecuteReader
                If reader.Read Then
                    ' A count of 0 means no uncancelled row has this number, so a receipt that was
                    ' already cancelled gets the same not-found message; Exit Sub inside Try still
                    ' runs the Finally block that closes the connection.
                    If CInt(reader("NCOUNT")) = 0 Then
                        MsgBox("ไม่มีใบเสร็จหมายเลขนี้")
                        TbxRCV_NO.Focus()
                        Exit Sub
                    End If
                End If
                reader.Close()

                command = sqlconn.CreateCommand
                ' Adds RCV_FLAG IS NULL to the first query, so once that query has passed, a count
                ' of 0 here means the receipt has RCV_FLAG set, which the message treats as
                ' already paid.
                command.CommandText = " SELECT COUNT(*) NCOUNT " & _
                                      " FROM CS_RECEIVE  WHERE RCV_NO = @RCV_NO2 " & _
                                      " AND RCV_FLAG IS NULL " & _
                                      " AND CANCEL_FLAG IS NULL "
                command.Parameters.AddWithValue("@RCV_NO2", TbxRCV_NO.Text)
                reader = command.ExecuteReader
                If reader.Read Then
                    If CInt(reader("NCOUNT")) = 0 Then
                        MsgBox("ใบเสร็จนี้ มีการรับชำระเงินแล้ว" & vbCrLf & _
                               "ไม่สามารถยกเลิกใบเสร็จนี้ได้" & vbCrLf & _
                               "ต้องยกเลิกการรับชำระเงินก่อน ที่โปรแกรม PELNODEX36")
                        BtnExecute.Enabled = False
                        TbxRCV_NO.Focus()
                        Exit Sub
                    End If
                End If

                '----- ACTIVE Execute Button
                BtnExecute.Enabled = True

            Catch ex As Exception
                ' A database error shows its message and leaves execute disabled, because the
                ' button is only enabled after both checks pass.
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                sqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        If MessageBox.Show("ต้องการยกเลิกใบเสร็จเลขที่ " & TbxRCV_NO.Text & " หรือไม่?", "ยืนยันการยกเลิกข้อมูล", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                sqlconn.Open()
                Dim command As SqlCommand = sqlconn.CreateCommand
                command.CommandType = CommandType.StoredProcedure
                command.CommandText = "[PELNODEX40R_DELETE]"
                ' Allows the procedure up to 200 seconds.
                command.CommandTimeout = 200
                command.Parameters.AddWithValue("@P_RCV_NO", TbxRCV_NO.Text)
                command.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                command.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                LblMessage.Text = "ยกเลิกข้อมูลใบเสร็จเลขที่ " & TbxRCV_NO.Text & " เรียบร้อยแล้ว"
                ' Disables execute after success, so the receipt must pass the checks again before
                ' it can be submitted again.
                BtnExecute.Enabled = False
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Resetting the cursor here as well means an exception does not leave the wait
                ' cursor showing.
                Me.Cursor = Cursors.Default
                sqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TbxRCV_NO.Text = ""
        LblMessage.Text = "----"
        BtnExecute.Enabled = False
    End Sub

    Private Sub PELNODEX40R_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the connection string before any handler opens sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
        TbxRCV_NO.Focus()
    End Sub
End Class
