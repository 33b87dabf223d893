' Handles the form's load and the leave events of its header fields for an invoice tied to a
' delivery order (DO). Leaving the invoice number first checks that a usable DO exists. It then
' loads either a saved invoice with its item lines or, if there is none, item lines priced from
' the DO. Both paths fill the header boxes, set the shared flags NEWINVOICE,
' Have_to_check_credit_line and Have_CPO_FLAG, and enable or disable BtnUpdate. Leaving the date
' keeps its month and year tied to the DO date and recomputes the due date. Each Try block opens
' the shared sqlconn, and its Finally closes it.
Imports TALRAZO.Configuration
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    Private Sub PELNODEX10D_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is set once here, before any leave handler opens sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        ' The en-US culture makes the year Gregorian whatever the machine's culture is. The
        ' dd/MM/yyyy layout is what TbxINV_DATE_Leave slices with Substring(3, 2) for the month
        ' and Substring(6, 4) for the year.
        Me.TbxINV_DATE.Text = System.DateTime.Now.ToString("dd/MM/yyyy", New CultureInfo("en-US"))
        ' Starting in the invoice number box means its Leave handler runs as soon as the user
        ' moves on.
        Me.TbxINV_NO.Focus()
        Me.TbxINV_NO.Focus()
    End Sub

    Private Sub TbxINV_NO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxINV_NO.Leave
        'Original Invoice : Get Total_Amt from Invoice_Item 
        'New Invoice : Get Total_Amt from DO_ITEM

        Dim SQLStr As String
        ' The screen is cleared before anything else, so values from the previously shown invoice
        ' never remain, even when the box is now empty.
        ClearScreen()

        ' With an empty number the screen stays cleared and no query runs.
        If Me.TbxINV_NO.Text = "" Then Exit Sub

        'STEP 1 : Check DO_NO from CS_DO: DO_TYPE in ('1','5')
        Try
            sqlconn.Open()
            Dim sqlcomm As SqlClient.SqlCommand = sqlconn.CreateCommand()
            ' The LEFT JOIN makes DO_DATE the saved invoice date when an invoice row exists, and
            ' the DO date otherwise. The due date comes from CAL_DUEDATE on that same date, and
            ' style 103 turns both into dd/mm/yyyy strings.
            sqlcomm.CommandText = " SELECT D.DO_NO, CONVERT(VARCHAR(10),ISNULL(I.INV_DATE, D.DO_DATE),103) DO_DATE, CONVERT(VARCHAR(10),D.OUT_DATE,103) OUT_DATE " & _
                                " , D.CONTRACT_NO, D.ORDER_NO, D.CUST_PO_NO, C.CUST_DATA1, C.CREDIT, CONVERT(VARCHAR(10),CONVERT(DATETIME,dbo.CAL_DUEDATE(D.CUST_CODE," & _
                                "ISNULL(I.INV_DATE, D.DO_DATE),'D'),120),103) DUE_DATE " & _
                                " , D.CUST_CODE, C.CUST_NAME, C.VAT_RATE        , D.REMARKS [REMARK] " & _
                                " , D.CONSIGN_FLAG, D.CANCEL_FLAG " & _
                                " , D.USER_ID, CONVERT(VARCHAR(20),D.UPDATE_TIME,13) UPDATE_DATE " & _
                                " FROM CS_DO D LEFT JOIN CS_INVOICE I ON D.DO_NO = I.INV_NO, CS_CUSTOMER C " & _
                                " WHERE D.CUST_CODE = C.CUST_CODE " & _
                                " AND D.DO_TYPE IN ('1','5') " & _
                                " AND D.DO_NO = @P_DO_NO"
            sqlcomm.Parameters.AddWithValue("@P_DO_NO", Me.TbxINV_NO.Text)
            Dim sqlreader As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
            If sqlreader.Read Then
                ' Before this, Don't forget to clear all text values from all fields in screen (Sub Clearscreen)
                If Not IsDBNull(sqlreader.Item("CANCEL_FLAG")) Then
                    MsgBox("DO-NO นี้ได้ถูกยกเลิกแล้ว")
                    Have_to_check_credit_line = False
                    Me.TbxINV_NO.Focus()
                    Exit Sub
                End If
                ' The year-month lock is checked only when the invoice itself is not locked.
                ' Either lock disables BtnUpdate and clears the credit-line flag.
                ' IS_YEARMONTH_LOCKED receives the dd/mm/yyyy DO_DATE string.
                If IsInvoiceLocked(Me.TbxINV_NO.Text) Then
                    MsgBox("Invoice Lock แล้ว ไม่สามารถ Print หรือ Save ได้")
                    Me.BtnUpdate.Enabled = False
                    Have_to_check_credit_line = False
                Else
                    Me.BtnUpdate.Enabled = True
                    Have_to_check_credit_line = True
                    If IS_YEARMONTH_LOCKED(CStr(sqlreader.Item("DO_DATE"))) Then
                        MsgBox("LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้")
                        Me.BtnUpdate.Enabled = False
                        Have_to_check_credit_line = False
                    Else
                        Me.BtnUpdate.Enabled = True
                        Have_to_check_credit_line = True
                    End If
                End If
                ' Each column that is DBNull becomes an empty string, so the text boxes never
                ' receive DBNull.
                Me.TbxINV_NO.Text = IIf(IsDBNull(sqlreader.Item("DO_NO")) = True, "", sqlreader.Item("DO_NO"))
                ' Hidden_InvDate and the DO_DATE field keep this date. TbxINV_DATE_Leave later
                ' compares the entered month and year against them.
                Me.TbxINV_DATE.Text = IIf(IsDBNull(sqlreader.Item("DO_DATE")) = True, "", sqlreader.Item("DO_DATE"))
                Me.Hidden_InvDate.Text = IIf(IsDBNull(sqlreader.Item("DO_DATE")) = True, "", sqlreader.Item("DO_DATE"))
                DO_DATE = IIf(IsDBNull(sqlreader.Item("DO_DATE")) = True, "", sqlreader.Item("DO_DATE"))
                Me.TbxCONTRACT_NO.Text = IIf(IsDBNull(sqlreader.Item("CONTRACT_NO")) = True, "", sqlreader.Item("CONTRACT_NO"))
                Me.TbxORDER_NO.Text = IIf(IsDBNull(sqlreader.Item("ORDER_NO")) = True, "", sqlreader.Item("ORDER_NO"))
                Me.TbxCPO_NO.Text = IIf(IsDBNull(sqlreader.Item("CUST_PO_NO")) = True, "", sqlreader.Item("CUST_PO_NO"))
                Me.TbxCUST_DATA.Text = IIf(IsDBNull(sqlreader.Item("CUST_DATA1")) = True, "", sqlreader.Item("CUST_DATA1"))
                Me.TbxCREDIT.Text = IIf(IsDBNull(sqlreader.Item("CREDIT")) = True, "", sqlreader.Item("CREDIT"))
                Me.TbxDUE_DATE.Text = IIf(IsDBNull(sqlreader.Item("DUE_DATE")) = True, "", sqlreader.Item("DUE_DATE"))
                Me.TbxCUST_CODE.Text = IIf(IsDBNull(sqlreader.Item("CUST_CODE")) = True, "", sqlreader.Item("CUST_CODE"))
                Me.TbxCUST_NAME.Text = IIf(IsDBNull(sqlreader.Item("CUST_NAME")) = True, "", sqlreader.Item("CUST_NAME"))
                Me.TbxVAT_RATE.Text = IIf(IsDBNull(sqlreader.Item("VAT_RATE")) = True, "", sqlreader.Item("VAT_RATE"))
                ' TbxRUNNING is blanked here. It is filled from BOI only when a saved invoice is
                ' found in the second step.
                Me.TbxRUNNING.Text = ""
                ' The box is ticked for any non-null CONSIGN_FLAG value, whatever that value is.
                Me.CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(sqlreader.Item("CONSIGN_FLAG")) = True, False, True)
                Me.TbxREMARK.Text = IIf(IsDBNull(sqlreader.Item("REMARK")) = True, "", sqlreader.Item("REMARK"))
                Me.TbxUpdateUser.Text = IIf(IsDBNull(sqlreader.Item("USER_ID")) = True, "", sqlreader.Item("USER_ID"))
                Me.TbxUpdateTime.Text = IIf(IsDBNull(sqlreader.Item("UPDATE_DATE")) = True, "", sqlreader.Item("UPDATE_DATE"))
                sqlreader.Close()
                ' This is provisional. The second step sets NEWINVOICE again, depending on whether
                ' a saved invoice exists.
                NEWINVOICE = True
            Else
                ' Without a DO the handler stops here, so LoadCredit is never reached.
                NEWINVOICE = False
                MsgBox("เลขที่ INVOICE-NO นี้ใช้ไม่ได้ ไม่มี D/O อ้างอิง")
                Have_to_check_credit_line = False
                Me.TbxINV_NO.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ' Any database error shows its message and leaves a cleared screen with focus back on
            ' the invoice number.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ClearScreen()
            Me.TbxINV_NO.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        Try
            sqlconn.Open()
            Dim sqlcomm As SqlClient.SqlCommand = sqlconn.CreateCommand()
            ' The same number is looked up as a saved invoice joined to its DO and customer.
            ' BILL_NO is taken from CS_INVOICE_NEW rows with TRANS_TYPE '1'.
            sqlcomm.CommandText = " SELECT I.INV_NO, CONVERT(VARCHAR(10),I.INV_DATE,103) INV_DATE, D.CONTRACT_NO " & _
                                " , D.ORDER_NO, D.CUST_PO_NO, C.CUST_DATA1, C.CREDIT, CONVERT(VARCHAR(10),I.DUE_DATE,103) DUE_DATE " & _
                                " , D.CUST_CODE, C.CUST_NAME, C.VAT_RATE, I.BOI " & _
                                " , I.VAT_PCT, I.REMARK " & _
                                " , I.CONSIGN_FLAG, I.CANCEL_FLAG " & _
                                " , I.USER_ID, CONVERT(VARCHAR(20),I.UPDATE_DATE,13) UPDATE_DATE " & _
                                " , (SELECT IW.BILL_NO FROM CS_INVOICE_NEW IW WHERE IW.TRANS_TYPE='1' AND IW.TRANS_NO=I.INV_NO) BILL_NO " & _
                                " FROM CS_INVOICE I, CS_DO D, CS_CUSTOMER C " & _
                                " WHERE I.INV_NO = D.DO_NO " & _
                                " AND D.CUST_CODE = C.CUST_CODE " & _
                                " AND I.INV_NO = @P_INV_NO"
            sqlcomm.Parameters.AddWithValue("@P_INV_NO", Me.TbxINV_NO.Text)
            Dim sqlreader As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
            If sqlreader.Read Then
                ' A cancelled invoice disables saving, but its data is still loaded for viewing.
                If Not IsDBNull(sqlreader.Item("CANCEL_FLAG")) Then                         ' If INVOICE CANCEL
                    MsgBox("Invoice นี้ถูกยกเลิกไปแล้ว" & Chr(13) & Chr(10) & "โปรดตรวจสอบว่าข้อมูลใบส่งของ ต้องยกเลิกด้วย")
                    Me.BtnUpdate.Enabled = False
                    Have_to_check_credit_line = False
                Else
                    Have_to_check_credit_line = True
                End If

                ' This check assigns Have_to_check_credit_line again, so the flag's final value
                ' follows the bill number. BtnUpdate, once disabled by either check, stays
                ' disabled in this block.
                If IIf(IsDBNull(sqlreader.Item("BILL_NO")) = True, "", sqlreader.Item("BILL_NO")) <> "" Then     'หากมีใบวางบิลแล้วจะบันทึกไม่ได้
                    MsgBox("Invoice มีเลขที่ใบวางบิลแล้ว  ไม่สามารถ Print หรือ Save ได้")
                    Me.BtnUpdate.Enabled = False
                    Have_to_check_credit_line = False
                Else
                    Have_to_check_credit_line = True
                End If

                Me.TbxINV_NO.Text = IIf(IsDBNull(sqlreader.Item("INV_NO")) = True, "", sqlreader.Item("INV_NO"))
                Me.TbxINV_DATE.Text = IIf(IsDBNull(sqlreader.Item("INV_DATE")) = True, "", sqlreader.Item("INV_DATE"))
                Me.TbxCONTRACT_NO.Text = IIf(IsDBNull(sqlreader.Item("CONTRACT_NO")) = True, "", sqlreader.Item("CONTRACT_NO"))
                Me.TbxORDER_NO.Text = IIf(IsDBNull(sqlreader.Item("ORDER_NO")) = True, "", sqlreader.Item("ORDER_NO"))
                Me.TbxCPO_NO.Text = IIf(IsDBNull(sqlreader.Item("CUST_PO_NO")) = True, "", sqlreader.Item("CUST_PO_NO"))
                Me.TbxCUST_DATA.Text = IIf(IsDBNull(sqlreader.Item("CUST_DATA1")) = True, "", sqlreader.Item("CUST_DATA1"))
                Me.TbxCREDIT.Text = IIf(IsDBNull(sqlreader.Item("CREDIT")) = True, "", sqlreader.Item("CREDIT"))
                Me.TbxDUE_DATE.Text = IIf(IsDBNull(sqlreader.Item("DUE_DATE")) = True, "", sqlreader.Item("DUE_DATE"))
                Me.TbxCUST_CODE.Text = IIf(IsDBNull(sqlreader.Item("CUST_CODE")) = True, "", sqlreader.Item("CUST_CODE"))
                Me.TbxCUST_NAME.Text = IIf(IsDBNull(sqlreader.Item("CUST_NAME")) = True, "", sqlreader.Item("CUST_NAME"))
                ' For a saved invoice the BOI column is shown in TbxRUNNING.
                Me.TbxRUNNING.Text = IIf(IsDBNull(sqlreader.Item("BOI")) = True, "", sqlreader.Item("BOI"))
                ' The VAT percentage stored on the invoice replaces the customer rate loaded in
                ' step 1, with two decimals; 7 shows as 7.00.
                Me.TbxVAT_RATE.Text = IIf(IsDBNull(sqlreader.Item("VAT_PCT")) = True, "", Format(sqlreader.Item("VAT_PCT"), "0.00"))
                Me.CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(sqlreader.Item("CONSIGN_FLAG")) = True, False, True)
                Me.TbxREMARK.Text = IIf(IsDBNull(sqlreader.Item("REMARK")) = True, "", sqlreader.Item("REMARK"))
                Me.TbxUpdateUser.Text = IIf(IsDBNull(sqlreader.Item("USER_ID")) = True, "", sqlreader.Item("USER_ID"))
                Me.TbxUpdateTime.Text = IIf(IsDBNull(sqlreader.Item("UPDATE_DATE")) = True, "", sqlreader.Item("UPDATE_DATE"))

                ' The reader must be closed before ShowTable uses the same connection, because a
                ' connection allows only one open reader unless multiple active result sets are
                ' enabled.
                sqlreader.Close()

                ' Invoice lines are matched to DO lines on number and item, and lines cancelled on
                ' either side are dropped. The PRC_TYPE code maps to a unit: 1 is PCS, 2 is KGS, 3
                ' is LOT, and any other code gives NULL. Single quotes in the number are doubled
                ' before it is embedded in the SQL text.
                SQLStr = " SELECT II.INV_NO   , II.ITEM   , II.PACK_NO PACKING_NO   , II.MAT_NO " & _
                        "  , ISNULL(II.DO_QTY, 0) [DO_QTY] " & _
                        "  , ISNULL(II.DO_WT, 0) [DO_WT] " & _
                        "  , ISNULL(II.INV_QTY, 0) [INV_QTY] " & _
                        "  , ISNULL(II.INV_WT, 0) [INV_WT] " & _
                        "  , ISNULL(II.PRICE, 0) [PRICE] " & _
                        "  , ISNULL(II.INV_AMT, 0) [INV_AMT] " & _
                        " , II.MAT_CODE   , II.PRC_TYPE " & _
                        "  , (SELECT M.MAT_SPEC FROM CS_MATERIAL M WHERE M.MAT_CODE=II.MAT_CODE) MAT_SPEC " & _
                        " , II.SIZE   , (CASE II.PRC_TYPE WHEN '1' THEN 'PCS' WHEN '2' THEN 'KGS' WHEN '3' THEN 'LOT' ELSE NULL END) PRICE_UNIT " & _
                        "  FROM CS_INVOICE_ITEM II, CS_DO_ITEM DI " & _
                        "  WHERE II.INV_NO = DI.DO_NO " & _
                        "  AND II.ITEM = DI.ITEM " & _
                        "  AND II.INV_NO = '" & Replace(Me.TbxINV_NO.Text, "'", "''") & "'  AND II.CANCEL_FLAG IS NULL " & _
                        "  AND DI.CANCEL_FLAG IS NULL " & _
                        "  ORDER BY II.INV_NO, II.ITEM "

                ' The grid is filled from the saved lines, then CalInvAmount_VAT runs on them. No
                ' DO-based pricing is applied on this path.
                ShowTable(SQLStr, sqlconn)
                CalInvAmount_VAT()
                Have_CPO_FLAG = True
                NEWINVOICE = False
            Else
                ' With no saved invoice, the lines are built from the DO items. When the
                ' customer's ROUNDWT_FLAG is '*', weight is rounded to whole units, so 12.6
                ' becomes 13.00. Amount depends on the unit price type: PCS is quantity × price,
                ' KGS is weight × price (10 at 25 gives 250.00), and LOT is the price itself. The
                ' type maps back to PRC_TYPE 1, 2 or 3, and any other value falls to 2.
                sqlreader.Close()
                '================ NEW INV , No INV in CS_INVOICE
                SQLStr = " SELECT DI.DO_NO INV_NO " & _
                                    " , DI.ITEM  , DI.PACK_NO PACKING_NO  , DI.MAT_NO " & _
                                    " , DI.DO_QTY " & _
                                    " , CASE WHEN C.ROUNDWT_FLAG='*' THEN CONVERT(DECIMAL(18,2),ROUND(DI.DO_WT,0)) ELSE CONVERT(DECIMAL(18,2),DI.DO_WT) END [DO_WT] " & _
                                    " , ISNULL(DI.DO_QTY, 0) [INV_QTY] " & _
                                    " , CASE WHEN C.ROUNDWT_FLAG='*' THEN CONVERT(DECIMAL(18,2),ROUND(DI.DO_WT,0)) ELSE CONVERT(DECIMAL(18,2),DI.DO_WT) END [INV_WT] " & _
                                    " , ISNULL(DI.UNIT_PRICE, 0) [PRICE] " & _
                                    " , CASE DI.UNIT_PRICE_TYPE " & _
                                    "  WHEN 'PCS' THEN CONVERT(DECIMAL(18, 2), ISNULL(DI.DO_QTY, 0)*ISNULL(DI.UNIT_PRICE, 0)) " & _
                                    "  WHEN 'KGS' THEN CONVERT(DECIMAL(18, 2), (CASE WHEN C.ROUNDWT_FLAG='*' THEN CONVERT(DECIMAL(18,2),ROUND(DI.DO_WT,0)) ELSE CONVERT(DECIMAL(18,2),DI.DO_WT) END)*ISNULL(DI.UNIT_PRICE, 0)) " & _
                                    "  WHEN 'LOT' THEN ISNULL(DI.UNIT_PRICE, 0) " & _
                                    "  ELSE NULL " & _
                                    "  END [INV_AMT] " & _
                                    " , DI.MAT_CODE  , (CASE DI.UNIT_PRICE_TYPE WHEN 'PCS' THEN '1' WHEN 'KGS' THEN '2' WHEN 'LOT' THEN '3' ELSE '2' END) [PRC_TYPE] " & _
                                    " , (SELECT M.MAT_SPEC FROM CS_MATERIAL M WHERE M.MAT_CODE=DI.MAT_CODE) [MAT_SPEC] " & _
                                    " , DI.SIZE  , (DI.UNIT_PRICE_TYPE) [PRICE_UNIT] " & _
                                    "  FROM CS_DO_ITEM DI, CS_DO D, CS_CUSTOMER C " & _
                                    " WHERE DI.DO_NO = '" & Replace(Me.TbxINV_NO.Text, "'", "''") & "' " & _
                                    " AND D.CANCEL_FLAG IS NULL  " & _
                                    " AND DI.CANCEL_FLAG IS NULL  " & _
                                    " AND D.DO_NO = DI.DO_NO  " & _
                                    " AND D.CUST_CODE = C.CUST_CODE  " & _
                                    " ORDER BY DI.DO_NO, DI.ITEM "

                ' Quantity and weight totals are computed first, and the amount boxes are zeroed.
                ' UpdateTableData then runs on the still-open connection, and CalInvAmount_VAT
                ' runs after it.
                ShowTable(SQLStr, sqlconn)
                CalTotalInvQty()
                CalTotalInvWt()
                Me.TbxINV_AMT.Text = "0.00"
                Me.TbxVAT_AMT.Text = "0.00"
                Me.TbxTOTAL_AMT.Text = "0.00"
                Have_CPO_FLAG = True

                UpdateTableData(sqlconn)
                CalInvAmount_VAT()

                ' The invoice is new because no CS_INVOICE row exists, even though the DO was
                ' found.
                NEWINVOICE = True
            End If

        Catch ex As Exception
            ' An error in either branch leaves the screen cleared and skips LoadCredit.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ClearScreen()
            Me.TbxINV_NO.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        ' The total as first loaded is kept in TBXOLDINVAMT, whichever branch produced it.
        Me.TBXOLDINVAMT.Text = TbxTOTAL_AMT.Text
        ' Credit is loaded only after both steps succeed, using the trimmed customer code and the
        ' final NEWINVOICE value.
        LoadCredit(TbxCUST_CODE.Text.Trim, NEWINVOICE)

    End Sub

    Private Sub TbxINV_DATE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxINV_DATE.Leave
        ' Hidden_InvDate is non-empty only after a DO was found. The entered date must then be at
        ' least 10 characters long and keep the month (characters 4–5) and year (characters 7–10)
        ' of that date. Otherwise the original date is restored.
        If Hidden_InvDate.Text <> "" Then
            If Me.TbxINV_DATE.Text.Length < 10 OrElse _
               Me.TbxINV_DATE.Text.Substring(3, 2) <> Hidden_InvDate.Text.Substring(3, 2) OrElse _
               Me.TbxINV_DATE.Text.Substring(6, 4) <> Hidden_InvDate.Text.Substring(6, 4) Then
                MsgBox("ห้ามเปลี่ยนแปลงเดือนหรือปีของ INV DATE")
                Me.TbxINV_DATE.Text = Hidden_InvDate.Text
                Me.TbxINV_DATE.Focus()
                Exit Sub
            End If
        End If
        ' The month and year are compared again against the DO_DATE field, which step 1 fills from
        ' the same column as Hidden_InvDate. The handler stops before the due-date query on any
        ' mismatch.
        If Me.TbxINV_DATE.Text <> "" And DO_DATE <> "" Then
            Dim INVMM As String = Me.TbxINV_DATE.Text.Substring(3, 2)
            Dim DOMM As String = DO_DATE.Substring(3, 2)
            If INVMM <> DOMM Then
                MsgBox("กรอกเดือนไม่ถูกต้อง")
                Me.TbxINV_DATE.Focus()
                Exit Sub
            End If

            Dim INVYY As String = Me.TbxINV_DATE.Text.Substring(6, 4)
            Dim DOYY As String = DO_DATE.Substring(6, 4)
            If INVYY <> DOYY Then
                MsgBox("กรอกปีไม่ถูกต้อง")
                Me.TbxINV_DATE.Focus()
                Exit Sub
            End If
        End If

        Try
            sqlconn.Open()
            Dim sqlcomm As SqlClient.SqlCommand = sqlconn.CreateCommand()
            ' The due date is recomputed for the customer from the entered date, which
            ' ThaiDate2DBDate converts first. Style 120 then 103 gives dd/mm/yyyy, matching the
            ' format step 1 loaded.
            sqlcomm.CommandText = " SELECT CONVERT(VARCHAR(10),CONVERT(DATETIME,dbo.CAL_DUEDATE(@P_CUST_CODE,@P_INV_DATE,'D'),120),103) DUE_DATE "
            sqlcomm.Parameters.AddWithValue("@P_CUST_CODE", Me.TbxCUST_CODE.Text)
            sqlcomm.Parameters.AddWithValue("@P_INV_DATE", ThaiDate2DBDate(Me.TbxINV_DATE.Text))
            Dim sqlreader As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
            ' If no row comes back, the previous due date stays in the box.
            If sqlreader.Read Then
                Me.TbxDUE_DATE.Text = IIf(IsDBNull(sqlreader.Item("DUE_DATE")) = True, "", sqlreader.Item("DUE_DATE"))
            End If
            sqlreader.Close()

            ' Closing here and again in Finally does no harm, because closing an already closed
            ' SqlConnection has no effect.
            sqlconn.Close()

        Catch ex As Exception
            ' A failure here clears the whole screen, not only the due date.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ClearScreen()
            Me.TbxINV_NO.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub TbxVAT_RATE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxVAT_RATE.Leave
        ' All recalculation after a VAT rate change is left to rateChanged.
        rateChanged()
    End Sub

    Private Sub TbxIPRICE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
