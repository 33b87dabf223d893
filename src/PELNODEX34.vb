''' <summary>
''' Edits the invoice lines of an existing bill: leaving the bill-number box loads the bill header
''' and its items, the invoice type and number boxes look up a candidate invoice, and the add and
''' delete buttons call stored procedures and then reload the item grid. Every database step shares
''' the form-level sqlconn, which each handler opens and closes in its own Try/Finally. The
''' connection string is set once on Load before anything else uses it. The row buttons stay
''' disabled until a bill is found that is neither cancelled nor already received. ShowTable is the
''' one place where DataTable1 and the total are refreshed.
''' </summary>
Public Class PELNODEX34

    ''' <summary>
    ''' Resets every field except the bill number and disables both row buttons. A new bill lookup
    ''' must then enable them again before items can be changed.
    ''' </summary>
    Private Sub ClearScreen()
        TbxBILL_DATE.Text = ""
        TbxBILL_TYPE.Text = ""
        TbxBILL_REM.Text = ""
        TbxCUST_CODE.Text = ""
        TbxCUST_NAME.Text = ""
        TbxTransType.Text = ""
        TbxTransNo.Text = ""
        TbxAmount.Text = ""
        TbxTotalAMT.Text = ""
        ' Empties the loaded item rows so that a later failed lookup cannot leave the previous
        ' bill's items on screen.
        DataSet1.Clear()

        BtnRowDel.Enabled = False
        BtnRowAdd.Enabled = False
    End Sub

    Private Sub ShowTable(ByVal sqytext As String, ByVal sqlconn As SqlClient.SqlConnection, ByVal billNo As String)
        Dim da As New SqlClient.SqlDataAdapter
        Dim cmd As SqlClient.SqlCommand
        cmd = sqlconn.CreateCommand
        cmd.CommandText = sqytext
        cmd.Parameters.AddWithValue("@BILL_NO", billNo)
        da.SelectCommand = cmd

        ' Fill appends rows, so the old rows are cleared first. Without this, each refresh would
        ' duplicate the grid and inflate the total.
        DataSet1.Clear()
        da.Fill(DataTable1)

        Dim i As Integer, sumAmt As Double = 0
        If DataTable1.Rows.Count > 0 Then
            For i = 0 To DataTable1.Rows.Count - 1
                ' A null AMOUNT gives an empty string and counts as zero. For example, the amounts
                ' 100.5, null and 200 give 300.5, which is shown as "300.50".
                sumAmt = sumAmt + Double.Parse(IIf(DataTable1.Rows(i).Item("AMOUNT").ToString = "", "0", DataTable1.Rows(i).Item("AMOUNT")))
            Next
            TbxTotalAMT.Text = sumAmt.ToString("0.00")
        Else
            TbxTotalAMT.Text = "0.00"
        End If
    End Sub

    Private Sub PELNODEX34_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The shared connection gets its string here, so every handler below depends on Load
        ' having run first.
        sqlconn.ConnectionString = GetSqlConnString()
        Call ClearScreen()
        TbxBILL_NO.Focus()
    End Sub

    Private Sub TbxBILL_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBILL_NO.Leave
        ' Clearing comes first, so an empty or unknown bill number leaves the form blank with both
        ' row buttons disabled.
        Call ClearScreen()
        If TbxBILL_NO.Text = "" Then
            Exit Sub
        End If

        Try
            sqlconn.Open()

            '-- Check BILL-NO
            Dim sqlstr As String
            Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand

            ' Joins the bill to its type and customer and formats the date as dd/mm/yyyy (style
            ' 103). The subquery returns the number of a non-cancelled receipt for the bill. It
            ' yields NULL when there is none, and an error, caught below, if there is more than
            ' one.
            sqlcmd.CommandText = " SELECT B.BILL_NO, CONVERT(VARCHAR(10),B.BILL_DATE,103) BILL_DATE " & _
                                 " , B.BILL_TYPE, BT.BILL_REM " & _
                                 " , B.CUST_CODE, C.CUST_NAME " & _
                                 " , B.CANCEL_FLAG " & _
                                 " , (SELECT R.RCV_NO FROM CS_RECEIVE R WHERE R.BILL_NO=B.BILL_NO AND R.CANCEL_FLAG IS NULL) RCV_NO " & _
                                 " FROM CS_BILLING B, CS_BILL_TYPE BT, CS_CUSTOMER C " & _
                                 " WHERE B.BILL_TYPE = BT.BILL_TYPE " & _
                                 " AND B.CUST_CODE = C.CUST_CODE " & _
                                 " AND B.BILL_NO = @BILL_NO "

            sqlcmd.Parameters.AddWithValue("@BILL_NO", TbxBILL_NO.Text)

            Dim rd As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            ' A bill that is found enables both buttons. The cancel and receipt checks that follow
            ' may disable them again.
            If rd.Read = True Then
                BtnRowAdd.Enabled = True
                BtnRowDel.Enabled = True

                ' A cancelled bill shows a warning and locks editing, but there is no Exit Sub, so
                ' its header and items still load for viewing. If the bill is also received, a
                ' second message follows.
                If Not IsDBNull(rd!CANCEL_FLAG) Then
                    MsgBox("ใบวางบิลนี้ ถูกยกเลิกแล้ว" & vbCrLf & "ไม่สามารถแก้ไขได้")
                    BtnRowAdd.Enabled = False
                    BtnRowDel.Enabled = False
                    TbxBILL_NO.Focus()
                End If

                If Not IsDBNull(rd!RCV_NO) Then
                    MsgBox("ใบวางบิลนี้ มีข้อมูลใบเสร็จแล้ว" & vbCrLf & "ไม่สามารถแก้ไขได้")
                    BtnRowAdd.Enabled = False
                    BtnRowDel.Enabled = False
                    TbxBILL_NO.Focus()
                End If

                ' The bill number is rewritten with the stored value, so later saves use the
                ' database form of the number.
                TbxBILL_NO.Text = rd!BILL_NO.ToString
                TbxBILL_DATE.Text = rd!BILL_DATE.ToString
                TbxBILL_TYPE.Text = rd!BILL_TYPE.ToString
                TbxBILL_REM.Text = rd!BILL_REM.ToString
                TbxCUST_CODE.Text = rd!CUST_CODE.ToString
                TbxCUST_NAME.Text = rd!CUST_NAME.ToString
                ' The reader must be closed before ShowTable runs. A SqlConnection without
                ' multiple active result sets allows only one open reader.
                rd.Close()

                ' Lists only items whose invoice is not cancelled, matched on bill, branch, type
                ' and number, in item order. The add and delete handlers use this same query to
                ' refresh the grid.
                sqlstr = " SELECT B.BILL_NO, BI.BILL_ITEM " & _
                    " , IW.TRANS_NO, IW.TRANS_TYPE " & _
                    " , (IW.TRANS_AMT+IW.VAT_AMT) AMOUNT " & _
                    " FROM CS_BILLING B, CS_BILL_ITEM BI, CS_INVOICE_NEW_ALL IW " & _
                    " WHERE B.BILL_NO = BI.BILL_NO " & _
                    " AND BI.BILL_NO = IW.BILL_NO " & _
                    " AND BI.BRANCH_CODE = IW.BRANCH_CODE " & _
                    " AND BI.TRANS_TYPE = IW.TRANS_TYPE " & _
                    " AND BI.TRANS_NO = IW.TRANS_NO " & _
                    " AND IW.CANCEL_FLAG IS NULL " & _
                    " AND B.BILL_NO = @BILL_NO " & _
                    "ORDER BY BI.BILL_ITEM "

                Call ShowTable(sqlstr, sqlconn, TbxBILL_NO.Text)
            Else
                ' An unknown bill number leaves the screen cleared, and the Finally block still
                ' closes the connection.
                MsgBox("ไม่มีเลขที่ใบวางบิลนี้")
                TbxBILL_NO.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            TbxBILL_NO.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any change of invoice type invalidates the number and amount that were looked up before.
    ''' They are cleared on every exit from the box.
    ''' </summary>
    Private Sub TbxTransType_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxTransType.Leave
        TbxTransNo.Text = ""
        TbxAmount.Text = ""
    End Sub

    Private Sub TbxTransNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxTransNo.Leave
        ' The control that raised the event keeps focus on each failed check, so the user stays on
        ' the field being corrected.
        Dim thisCtl As DevExpress.XtraEditors.TextEdit = sender
        TbxAmount.Text = ""

        ' The lookup runs only when both type and number are filled. TbxAmount was already cleared
        ' above, so it stays empty unless every check below passes.
        If TbxTransType.Text <> "" And TbxTransNo.Text <> "" Then
            Try
                sqlconn.Open()

                Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand

                sqlcmd.CommandText = " SELECT I.TRANS_NO, I.TRANS_TYPE " & _
                                     " , (I.TRANS_AMT+I.VAT_AMT) AMOUNT " & _
                                     " , I.CANCEL_FLAG, I.BRANCH_CODE, I.CUST_CODE " & _
                                     " , I.BILL_NO, I.RCV_FLAG " & _
                                     " FROM CS_INVOICE_NEW_ALL I " & _
                                     " WHERE I.TRANS_TYPE = @TRANS_TYPE " & _
                                     " AND I.TRANS_NO = @TRANS_NO "

                sqlcmd.Parameters.AddWithValue("@TRANS_TYPE", TbxTransType.Text)
                sqlcmd.Parameters.AddWithValue("@TRANS_NO", TbxTransNo.Text)

                Dim rd As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
                If rd.Read = True Then
                    ' The checks run in order: cancelled ("*"), customer different from the loaded
                    ' bill, already paid ("*"), and already on any bill. The first that fails
                    ' shows its message and exits, and the Finally block closes the connection.
                    If rd!CANCEL_FLAG.ToString = "*" Then
                        MsgBox("ข้อมูลใบกำกับภาษีนี้ ได้ยกเลิกไปแล้ว")
                        thisCtl.Focus()
                        Exit Sub
                    End If

                    If rd!CUST_CODE.ToString <> TbxCUST_CODE.Text Then
                        MsgBox("ข้อมูลใบกำกับภาษีนี้ รหัสลูกค้าไม่ตรงกัน")
                        thisCtl.Focus()
                        Exit Sub
                    End If

                    If rd!RCV_FLAG.ToString = "*" Then
                        MsgBox("ข้อมูลใบกำกับภาษีนี้ ได้รับการชำระเงินแล้ว")
                        thisCtl.Focus()
                        Exit Sub
                    End If

                    ' Any non-empty BILL_NO rejects the invoice, including one already on this
                    ' same bill, so the same line cannot be added twice.
                    If rd!BILL_NO.ToString <> "" Then
                        MsgBox("ข้อมูลใบกำกับภาษีนี้ ได้ทำใบวางบิลแล้ว")
                        thisCtl.Focus()
                        Exit Sub
                    End If

                    ' Type and number are replaced with the stored values, and the amount shown is
                    ' TRANS_AMT plus VAT_AMT.
                    TbxTransType.Text = rd!TRANS_TYPE.ToString
                    TbxTransNo.Text = rd!TRANS_NO.ToString
                    TbxAmount.Text = rd!AMOUNT.ToString
                Else
                    MsgBox("ไม่มีข้อมูลใบกำกับภาษีนี้")
                    thisCtl.Focus()
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                thisCtl.Focus()
                Exit Sub
            Finally
                sqlconn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Requires the bill number, invoice type and invoice number to be filled. It then saves the
    ''' line through PELNODEX34_SAVE and reloads the grid and total.
    ''' </summary>
    Private Sub BtnRowAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRowAdd.Click
        If TbxBILL_NO.Text = "" Then
            MsgBox("โปรดระบุหมายเลขใบวางบิล BILL-NO")
            TbxBILL_NO.Focus()
            Exit Sub
        End If

        If TbxTransType.Text = "" Then
            MsgBox("โปรดระบุ INVOICE-TYPE")
            TbxTransType.Focus()
            Exit Sub
        End If

        If TbxTransNo.Text = "" Then
            MsgBox("โปรดระบุ INVOICE-NO")
            TbxTransNo.Focus()
            Exit Sub
        End If

        Try

            sqlconn.Open()

            Dim cmd As SqlClient.SqlCommand
            cmd = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[PELNODEX34_SAVE]"
            cmd.Connection = sqlconn

            cmd.Parameters.AddWithValue("@P_BILL_NO", TbxBILL_NO.Text)
            ' The date text holds the dd/mm/yyyy value loaded with the bill and is converted by
            ' ThaiDate2DBDate before being sent.
            cmd.Parameters.AddWithValue("@P_BILL_DATE", ThaiDate2DBDate(TbxBILL_DATE.Text))
            cmd.Parameters.AddWithValue("@P_BILL_TYPE", TbxBILL_TYPE.Text)
            ' An empty customer code is sent as DBNull instead of an empty string.
            cmd.Parameters.AddWithValue("@P_CUST_CODE", IIf(TbxCUST_CODE.Text = "", DBNull.Value, TbxCUST_CODE.Text))
            cmd.Parameters.AddWithValue("@P_TRANS_TYPE", TbxTransType.Text)
            cmd.Parameters.AddWithValue("@P_TRANS_NO", TbxTransNo.Text)
            cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)

            cmd.ExecuteNonQuery()


            Dim sqlstr As String
            ' The grid is refreshed from the database rather than by adding a row locally, so the
            ' total reflects what the procedure stored.
            sqlstr = " SELECT B.BILL_NO, BI.BILL_ITEM " & _
                    " , IW.TRANS_NO, IW.TRANS_TYPE " & _
                    " , (IW.TRANS_AMT+IW.VAT_AMT) AMOUNT " & _
                    " FROM CS_BILLING B, CS_BILL_ITEM BI, CS_INVOICE_NEW_ALL IW " & _
                    " WHERE B.BILL_NO = BI.BILL_NO " & _
                    " AND BI.BILL_NO = IW.BILL_NO " & _
                    " AND BI.BRANCH_CODE = IW.BRANCH_CODE " & _
                    " AND BI.TRANS_TYPE = IW.TRANS_TYPE " & _
                    " AND BI.TRANS_NO = IW.TRANS_NO " & _
                    " AND IW.CANCEL_FLAG IS NULL " & _
                    " AND B.BILL_NO = @BILL_NO " & _
                    "ORDER BY BI.BILL_ITEM "

            Call ShowTable(sqlstr, sqlconn, TbxBILL_NO.Text)

            MsgBox("เพิ่มข้อมูลเรียบร้อยแล้ว")
            ' Focus returns to the invoice type so that the next line can be entered at once.
            TbxTransType.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused grid row's invoice from the bill through PELNODEX34_DELETE. It first
    ''' refuses if that invoice is already paid, and does nothing when the grid is empty or no row
    ''' is selected.
    ''' </summary>
    Private Sub BtnRowDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRowDel.Click
        If DataTable1.Rows.Count = 0 Then
            Exit Sub
        End If

        If Me.GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        If Me.GridView1.GetFocusedRowCellValue("TRANS_NO") <> Nothing Then

            ' Type and number are captured before any refresh, because ShowTable replaces the rows
            ' and the focused row with them.
            Dim OldTransType As String = Me.GridView1.GetFocusedRowCellValue("TRANS_TYPE").ToString
            Dim OldTransNo As String = Me.GridView1.GetFocusedRowCellValue("TRANS_NO").ToString

            Try
                sqlconn.Open()

                '-- Check RCV_FLAG
                Dim sqlcmd As SqlClient.SqlCommand = sqlconn.CreateCommand

                sqlcmd.CommandText = " SELECT I.TRANS_NO, I.TRANS_TYPE, I.RCV_FLAG " & _
                                     " FROM CS_INVOICE_NEW_ALL I " & _
                                     " WHERE I.TRANS_TYPE = @TRANS_TYPE " & _
                                     " AND I.TRANS_NO = @TRANS_NO "

                sqlcmd.Parameters.AddWithValue("@TRANS_TYPE", OldTransType)
                sqlcmd.Parameters.AddWithValue("@TRANS_NO", OldTransNo)

                Dim rd As SqlClient.SqlDataReader = sqlcmd.ExecuteReader
                ' A paid invoice ("*") blocks the delete. If the invoice is not found, the delete
                ' still goes ahead.
                If rd.Read = True Then
                    If rd!RCV_FLAG.ToString = "*" Then
                        MsgBox("ข้อมูลใบกำกับภาษีนี้ ได้รับการชำระเงินแล้ว ยกเลิกไม่ได้")
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ' An error in the check exits before the delete step. The Finally block still
                ' closes the connection.
                Exit Sub
            Finally
                sqlconn.Close()
            End Try

            ' A second Try reopens the connection, which the check's Finally block had closed.
            Try
                sqlconn.Open()

                Dim cmd As SqlClient.SqlCommand
                cmd = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[PELNODEX34_DELETE]"
                cmd.Connection = sqlconn

                cmd.Parameters.AddWithValue("@P_BILL_NO", TbxBILL_NO.Text)
                cmd.Parameters.AddWithValue("@P_BILL_DATE", ThaiDate2DBDate(TbxBILL_DATE.Text))
                cmd.Parameters.AddWithValue("@P_BILL_TYPE", TbxBILL_TYPE.Text)
                cmd.Parameters.AddWithValue("@P_CUST_CODE", IIf(TbxCUST_CODE.Text = "", DBNull.Value, TbxCUST_CODE.Text))
                ' The invoice comes from the grid row captured above, not from the entry boxes, so
                ' whatever the user has typed there is ignored.
                cmd.Parameters.AddWithValue("@P_TRANS_TYPE", OldTransType)
                cmd.Parameters.AddWithValue("@P_TRANS_NO", OldTransNo)
                cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)

                cmd.ExecuteNonQuery()


                Dim sqlstr As String
                sqlstr = " SELECT B.BILL_NO, BI.BILL_ITEM " & _
                        " , IW.TRANS_NO, IW.TRANS_TYPE " & _
                        " , (IW.TRANS_AMT+IW.VAT_AMT) AMOUNT " & _
                        " FROM CS_BILLING B, CS_BILL_ITEM BI, CS_INVOICE_NEW_ALL IW " & _
                        " WHERE B.BILL_NO = BI.BILL_NO " & _
                        " AND BI.BILL_NO = IW.BILL_NO " & _
                        " AND BI.BRANCH_CODE = IW.BRANCH_CODE " & _
                        " AND BI.TRANS_TYPE = IW.TRANS_TYPE " & _
                        " AND BI.TRANS_NO = IW.TRANS_NO " & _
                        " AND IW.CANCEL_FLAG IS NULL " & _
                        " AND B.BILL_NO = @BILL_NO " & _
                        "ORDER BY BI.BILL_ITEM "

                Call ShowTable(sqlstr, sqlconn, TbxBILL_NO.Text)

                MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
                TbxTransType.Focus()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                sqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Call ClearScreen()
        ' ClearScreen leaves the bill number as it is, so it is cleared here to start a fresh
        ' lookup.
        TbxBILL_NO.Text = ""
        TbxBILL_NO.Focus()
    End Sub
End Class
