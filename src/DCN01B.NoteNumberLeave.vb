' Loads an existing debit or credit note into the form when the user leaves the note-number box,
' then decides which parts can still be edited. The handler clears the screen and reads the note
' header. It applies lock and billing checks that turn the update button on or off, and copies the
' header fields into controls. A second query fills up to ten item rows by item number, keeping
' each row's invoice, material, size and price-type values in local arrays. Totals and VAT are
' then worked out from the filled rows, and a last pass uses the arrays to set each row's spec and
' size lists and its editable inputs.
Imports System.Data.SqlClient
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every Leave of the note-number box, so leaving it again reloads the note from the
    ''' database and discards any edits still on screen.
    ''' </summary>
    Private Sub TbxDC_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxDC_NO.Leave
        Dim i As Integer
        ' These arrays hold ten slots each, index 0 for item 1 through index 9 for item 10. They
        ' outlive the item reader, so the per-row pass at the end can still use them after the
        ' connection is closed.
        Dim aItemCodeOldValue(9) As String
        Dim aMatSpecOldValue(9) As String
        Dim aMatSizeOldValue(9) As String
        Dim aInvoiceNOOldValue(9) As String
        Dim aPrcTypeValue(9) As String
        Dim svFLAG As Char
        ' Each slot starts as an empty string, so item rows the note does not have look blank to
        ' the final pass, which tests for "" rather than Nothing.
        For i = 0 To 9
            aItemCodeOldValue(i) = ""
            aMatSpecOldValue(i) = ""
            aMatSizeOldValue(i) = ""
            aInvoiceNOOldValue(i) = ""
            aPrcTypeValue(i) = ""
        Next
        ' The screen is cleared before the blank check, so leaving the box empty wipes any note
        ' shown earlier.
        ClearScreen()
        If TbxDC_NO.Text = "" Then
            Exit Sub
        End If

        ' Set only after the header row has been read and copied. It gates the item query, the
        ' totals and the locking of the note-type buttons.
        Dim FoundNote As Boolean = False
        Dim SqlCmd As SqlCommand
        Dim SqlRecord As SqlDataReader
        Try
            ' sqlconn is a form-level connection shared with the item query below. Finally closes
            ' it on every way out of this Try, including the Exit Sub statements inside it.
            sqlconn.Open()
            SqlCmd = sqlconn.CreateCommand
            ' DC_DATE comes back as text in style 103 (dd/mm/yyyy) and UPDATE_DATE as style 13
            ' text, so both can go straight into text boxes. BILL_NO is a correlated subquery on
            ' invoice rows of transaction type 3 or 4 for this note, and it is NULL when none
            ' match. If more than one row matches, SQL Server raises an error, which ends up in
            ' the Catch below.
            SqlCmd.CommandText = " SELECT DC.DC_NO, CONVERT(VARCHAR(10),DC.DC_DATE,103) DC_DATE " & _
                " , DC.VAT_NO, DC.VAT_PCT, DC.CONSIGN_FLAG " & _
                " , DC.FLAG, CASE WHEN DC.VAT_PCT=0.0 THEN '0' ELSE '1' END VAT_PROCESS " & _
                " , DC.CUST_CODE, DC.CUST_NAME " & _
                " , DC.TNAME, DC.ADDRESS1, DC.ADDRESS2 " & _
                " , DC.DESCRPT1, DC.DESCRPT2, DC.REM1, DC.REM2 " & _
                " , DC.TOTAL_CAMT, DC.VAT, DC.DC_AMT " & _
                " , DC.CANCEL_FLAG, DC.NIL_FLAG " & _
                " , DC.USER_ID, CONVERT(VARCHAR(20),DC.UPDATE_DATE,13) UPDATE_DATE " & _
                "       , (SELECT IW.BILL_NO FROM CS_INVOICE_NEW IW WHERE IW.TRANS_TYPE IN ('3','4') AND IW.TRANS_NO=DC.DC_NO) BILL_NO " & _
                " FROM CS_DN_CN DC " & _
                " WHERE DC.DC_NO = @DC_NO"
            ' The note number is passed as a parameter rather than joined into the SQL text.
            SqlCmd.Parameters.AddWithValue("@DC_NO", TbxDC_NO.Text)
            SqlRecord = SqlCmd.ExecuteReader
            ' DC_NO is treated as a single-row lookup; only the first returned row is read.
            If SqlRecord.Read Then
                ' A cancelled note shows a message and stops. FoundNote stays False, the cleared
                ' screen remains, and Finally still closes the connection.
                If SqlRecord.Item("CANCEL_FLAG").ToString = "*" Then
                    MsgBox("DC-NO นี้ได้ถูกยกเลิกแล้ว")
                    TbxDC_NO.Focus()
                    Exit Sub
                End If

                ' The update button is decided in steps: an invoice lock disables it; otherwise
                ' the year-month lock on the note date decides. The bill-number check below can
                ' only disable it further, so a note that passes both locks but already has a bill
                ' number still ends with the button off.
                If (IsInvoiceLocked(TbxDC_NO.Text)) Then
                    MsgBox("Invoice Lock แล้ว ไม่สามารถ Print หรือ Save ได้")
                    BtnUpdate.Enabled = False
                Else
                    BtnUpdate.Enabled = True
                    ' DC_DATE here is the dd/mm/yyyy text produced by the query, not a date value,
                    ' so that string is what IS_YEARMONTH_LOCKED receives.
                    If (IS_YEARMONTH_LOCKED(SqlRecord.Item("DC_DATE"))) Then
                        MsgBox("LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้")
                        BtnUpdate.Enabled = False
                    Else
                        BtnUpdate.Enabled = True
                    End If
                End If


                ' A NULL BILL_NO becomes "" and counts as not billed; any non-empty bill number
                ' blocks saving. Both IIf arguments are evaluated, but reading the column twice is
                ' harmless.
                If IIf(IsDBNull(SqlRecord("BILL_NO")), "", SqlRecord("BILL_NO")) <> "" Then
                    MsgBox("Debit/Credit Note มีหมายเลขใบวางบิลแล้ว ไม่สามารถ Print หรือ Save ได้")
                    BtnUpdate.Enabled = False
                End If

                ' The box is rewritten with the stored DC_NO, so the typed text is replaced by the
                ' value as the database holds it.
                TbxDC_NO.Text = SqlRecord.Item("DC_NO").ToString
                TbxDC_DATE.Text = SqlRecord.Item("DC_DATE").ToString
                TbxVAT_NO.Text = SqlRecord.Item("VAT_NO").ToString
                TbxVAT_RATE.Text = SqlRecord.Item("VAT_PCT").ToString
                ' These flags use "*" for set. Any other value, including NULL read as "", leaves
                ' the check box clear.
                CbxCONSIGN_FLAG.Checked = IIf(SqlRecord.Item("CONSIGN_FLAG").ToString = "*", True, False)
                CbxNIL.Checked = IIf(SqlRecord.Item("NIL_FLAG").ToString = "*", True, False)
                ' svFLAG is a Char, so only the first character of FLAG is kept.
                svFLAG = SqlRecord.Item("FLAG").ToString
                TbxCUST_CODE.Text = SqlRecord.Item("CUST_CODE").ToString
                TbxCUST_NAME.Text = SqlRecord.Item("CUST_NAME").ToString
                TbxTNAME.Text = SqlRecord.Item("TNAME").ToString
                TbxADDRESS1.Text = SqlRecord.Item("ADDRESS1").ToString
                TbxADDRESS2.Text = SqlRecord.Item("ADDRESS2").ToString
                TbxDESCRPT1.Text = SqlRecord.Item("DESCRPT1").ToString
                TbxDESCRPT2.Text = SqlRecord.Item("DESCRPT2").ToString
                TbxUpdateUser.Text = SqlRecord.Item("USER_ID").ToString
                TbxUpdateTime.Text = SqlRecord.Item("UPDATE_DATE").ToString
                ' FLAG "1" selects the debit-note option. Every other value, blank included,
                ' selects credit note, and the other option is always cleared so only one is on.
                If svFLAG = "1" Then
                    RdbDN.Checked = True
                    RdbCN.Checked = False
                Else
                    RdbCN.Checked = True
                    RdbDN.Checked = False
                End If
                ' Reached only when the header row was found and was not cancelled.
                FoundNote = True
            Else
                ' No matching note: show a message, put focus back on the box, and leave with the
                ' screen still cleared.
                MsgBox("ไม่พบ DC-NO นี้")
                TbxDC_NO.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ' After a header error FoundNote stays False, so no items load. Execution still falls
            ' through to the per-row pass, where every array slot is empty.
            MsgBox(ex.Message)
            TbxDC_NO.Focus()
        Finally
            sqlconn.Close()
        End Try

        ' The item query, the totals and the note-type lock run only for a note that loaded fully.
        If FoundNote = True Then
            Try
                sqlconn.Open()
                ' A new command on the reopened connection. The first reader ended when the
                ' connection was closed in the Finally above.
                SqlCmd = sqlconn.CreateCommand


                ' The LEFT JOIN keeps item rows whose material code has no CS_MATERIAL row; their
                ' MAT_SPEC is NULL and shows as "". QTY and WT are converted to DECIMAL(19,0),
                ' which rounds them to whole numbers for display. PRICE is given two decimals, and
                ' rows come in item order.
                SqlCmd.CommandText = " SELECT INV.DC_NO, INV.ITEM " & _
                                   " , INV.INV_NO, INV.VAT_NO, INV.MAT_CODE, MAT.MAT_SPEC, INV.SIZE" & _
                                   ", CONVERT(DECIMAL(19,0),INV.QTY) QTY, CONVERT(DECIMAL(19,0),INV.WT) WT" & _
                                   ", INV.PRC_TYPE, CONVERT(DECIMAL(19,2),INV.PRICE) PRICE, INV.OAMT, INV.NAMT, INV.CAMT " & _
                                   " FROM CS_DN_CN_ITEM INV LEFT JOIN CS_MATERIAL MAT on INV.MAT_CODE = MAT.MAT_CODE " & _
                                   " WHERE DC_NO = @DC_NO" & _
                                   " ORDER BY INV.DC_NO, INV.ITEM "
                SqlCmd.Parameters.AddWithValue("@DC_NO", TbxDC_NO.Text)
                SqlRecord = SqlCmd.ExecuteReader
                ' A note with no item rows leaves all ten rows blank, and the totals below then
                ' come from empty boxes.
                While SqlRecord.Read
                    ' Each row is routed by its ITEM value, compared as text: item n fills the
                    ' TbxA0n/TbxA10 controls and array slot n-1. For example, ITEM "3" fills the
                    ' TbxA03 boxes and index 2. An ITEM outside "1" to "10" matches no branch and
                    ' is dropped. A repeated ITEM overwrites the earlier row's values.
                    If SqlRecord.Item("ITEM").ToString = "1" Then
                        TbxA01_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        ' The invoice number, material code, spec, size and price type are kept in
                        ' the arrays because the row's spec, size and unit controls are filled
                        ' only in the final pass, after this reader is gone.
                        aInvoiceNOOldValue(0) = SqlRecord.Item("INV_NO").ToString
                        TbxA01_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(0) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(0) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(0) = SqlRecord.Item("SIZE").ToString
                        TbxA01_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA01_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(0) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA01_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA01_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA01_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA01_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "2" Then
                        TbxA02_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(1) = SqlRecord.Item("INV_NO").ToString
                        TbxA02_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(1) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(1) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(1) = SqlRecord.Item("SIZE").ToString
                        TbxA02_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA02_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(1) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA02_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA02_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA02_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA02_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "3" Then
                        TbxA03_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(2) = SqlRecord.Item("INV_NO").ToString
                        TbxA03_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(2) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(2) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(2) = SqlRecord.Item("SIZE").ToString
                        TbxA03_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA03_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(2) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA03_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA03_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA03_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA03_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "4" Then
                        TbxA04_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(3) = SqlRecord.Item("INV_NO").ToString
                        TbxA04_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(3) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(3) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(3) = SqlRecord.Item("SIZE").ToString
                        TbxA04_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA04_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(3) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA04_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA04_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA04_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA04_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "5" Then
                        TbxA05_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(4) = SqlRecord.Item("INV_NO").ToString
                        TbxA05_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(4) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(4) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(4) = SqlRecord.Item("SIZE").ToString
                        TbxA05_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA05_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(4) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA05_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA05_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA05_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA05_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "6" Then
                        TbxA06_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(5) = SqlRecord.Item("INV_NO").ToString
                        TbxA06_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(5) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(5) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(5) = SqlRecord.Item("SIZE").ToString
                        TbxA06_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA06_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(5) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA06_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA06_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA06_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA06_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "7" Then
                        TbxA07_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(6) = SqlRecord.Item("INV_NO").ToString
                        TbxA07_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(6) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(6) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(6) = SqlRecord.Item("SIZE").ToString
                        TbxA07_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA07_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(6) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA07_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA07_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA07_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA07_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "8" Then
                        TbxA08_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(7) = SqlRecord.Item("INV_NO").ToString
                        TbxA08_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(7) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(7) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(7) = SqlRecord.Item("SIZE").ToString
                        TbxA08_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA08_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(7) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA08_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA08_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA08_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA08_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "9" Then
                        TbxA09_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(8) = SqlRecord.Item("INV_NO").ToString
                        TbxA09_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(8) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(8) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(8) = SqlRecord.Item("SIZE").ToString
                        TbxA09_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA09_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(8) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA09_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA09_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA09_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA09_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    ElseIf SqlRecord.Item("ITEM").ToString = "10" Then
                        TbxA10_INVNO.Text = SqlRecord.Item("INV_NO").ToString
                        aInvoiceNOOldValue(9) = SqlRecord.Item("INV_NO").ToString
                        TbxA10_DONO.Text = SqlRecord.Item("VAT_NO").ToString
                        aItemCodeOldValue(9) = SqlRecord.Item("MAT_CODE").ToString
                        aMatSpecOldValue(9) = SqlRecord.Item("MAT_SPEC").ToString
                        aMatSizeOldValue(9) = SqlRecord.Item("SIZE").ToString
                        TbxA10_QTY.Text = SqlRecord.Item("QTY").ToString
                        TbxA10_WT.Text = SqlRecord.Item("WT").ToString
                        aPrcTypeValue(9) = SqlRecord.Item("PRC_TYPE").ToString
                        TbxA10_PRICE.Text = SqlRecord.Item("PRICE").ToString
                        TbxA10_OAMT.Text = SqlRecord.Item("OAMT").ToString
                        TbxA10_NAMT.Text = SqlRecord.Item("NAMT").ToString
                        TbxA10_CAMT.Text = SqlRecord.Item("CAMT").ToString
                    End If
                End While
                ' The total helpers run after the loop because they work from the row boxes just
                ' filled; calling them earlier would total an empty screen.
                CalTotalQty()
                CalTotalWt()
                Dim mTotalCAMT As Double
                Dim mVATAmt As Decimal
                mTotalCAMT = CalTotalChangeAmt()
                ' VAT is the change-amount total times the rate as a percentage. Val reads the
                ' leading number of the rate text and gives 0 for blank or non-numeric text, so
                ' such a rate gives zero VAT. Example: a total of 1000 at rate 7 gives 1000 * 7 /
                ' 100 = 70, shown as 70.00.
                mVATAmt = CDec(mTotalCAMT) * Val(TbxVAT_RATE.Text) / 100
                TbxVATAmt.Text = NumToString2Decimal(mVATAmt)
                ' The grand total is the change amount plus VAT with two decimals. Continuing the
                ' example, 1000 + 70 gives 1070.00.
                TbxTOTALAmt.Text = (mTotalCAMT + mVATAmt).ToString("0.00")
            Catch ex As Exception
                MsgBox(ex.Message)
                TbxDC_NO.Focus()
            Finally
                ' This second Finally closes the connection again, whether the item read succeeded
                ' or threw.
                sqlconn.Close()
            End Try
            '--- set condition fix button
            RdbDN.Enabled = False
            ' The debit/credit choice is fixed once a note has loaded. Both buttons are disabled
            ' only on this path, never after a failed or empty lookup.
            RdbCN.Enabled = False
        End If

        '----- disable-enable
        '---------- item 1 ----------
        If IsNotGenInvoice(aInvoiceNOOldValue(0)) Then      '---- not generated invoice
            ' This branch handles rows where IsNotGenInvoice is true for the row's invoice number.
            ' The stored price type maps to a unit: 1 is PCS, 2 is KGS, 3 is LOT. An empty or
            ' other value leaves the unit box as ClearScreen left it.
            If aPrcTypeValue(0) <> "" Then
                If aPrcTypeValue(0) = "1" Then
                    TbxA01_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(0) = "2" Then
                    TbxA01_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(0) = "3" Then
                    TbxA01_PRC.Text = "LOT"
                End If
            End If
            ' When there is an invoice number, the spec list is built for that invoice and the
            ' stored spec is shown. The size list is then built from the invoice and the stored
            ' spec taken from the array, not from the combo, and the stored size is shown. Each
            ' Text is set only after its list has been filled.
            If aInvoiceNOOldValue(0) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(0), CboA01_Spec)
                CboA01_Spec.Text = aMatSpecOldValue(0).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(0), aMatSpecOldValue(0), CboA01_Size)
                CboA01_Size.Text = aMatSizeOldValue(0).ToString
            End If
            ' Spec and weight stay editable in this branch, even for rows with no invoice number.
            CboA01_Spec.Enabled = True
            TbxA01_WT.Enabled = True
        Else
            ' In the other branch the unit is always PCS, whatever PRC_TYPE was stored. The size
            ' list comes from GenDescForGenInvoice for that invoice, and the spec list is not
            ' filled at all.
            TbxA01_PRC.Text = "PCS"
            If aInvoiceNOOldValue(0) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(0), CboA01_Size)
                CboA01_Size.Text = aMatSizeOldValue(0).ToString
            End If
            ' Spec and weight are locked for these rows, leaving size as the row's selectable
            ' field.
            CboA01_Spec.Enabled = False
            TbxA01_WT.Enabled = False
        End If
        '----------- Item 2 ---------------
        If IsNotGenInvoice(aInvoiceNOOldValue(1)) Then      '---- not generated invoice
            ' Same rules as item 1, applied to slot 1 and the A02 controls. Any change to one
            ' row's rules has to be repeated in all ten blocks.
            If aPrcTypeValue(1) <> "" Then
                If aPrcTypeValue(1) = "1" Then
                    TbxA02_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(1) = "2" Then
                    TbxA02_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(1) = "3" Then
                    TbxA02_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(1) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(1), CboA02_Spec)
                CboA02_Spec.Text = aMatSpecOldValue(1).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(1), aMatSpecOldValue(1), CboA02_Size)
                CboA02_Size.Text = aMatSizeOldValue(1).ToString
            End If
            CboA02_Spec.Enabled = True
            TbxA02_WT.Enabled = True
        Else
            TbxA02_PRC.Text = "PCS"
            If aInvoiceNOOldValue(1) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(1), CboA02_Size)
                CboA02_Size.Text = aMatSizeOldValue(1).ToString
            End If
            CboA02_Spec.Enabled = False
            TbxA02_WT.Enabled = False
        End If
        '----------- Item 3 -----------------
        If IsNotGenInvoice(aInvoiceNOOldValue(2)) Then      '---- not generated invoice
            ' Slot 2 drives the A03 controls; the unit codes 1, 2 and 3 map the same way as in the
            ' rows above.
            If aPrcTypeValue(2) <> "" Then
                If aPrcTypeValue(2) = "1" Then
                    TbxA03_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(2) = "2" Then
                    TbxA03_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(2) = "3" Then
                    TbxA03_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(2) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(2), CboA03_Spec)
                CboA03_Spec.Text = aMatSpecOldValue(2).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(2), aMatSpecOldValue(2), CboA03_Size)
                CboA03_Size.Text = aMatSizeOldValue(2).ToString
            End If
            CboA03_Spec.Enabled = True
            TbxA03_WT.Enabled = True
        Else
            TbxA03_PRC.Text = "PCS"
            If aInvoiceNOOldValue(2) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(2), CboA03_Size)
                CboA03_Size.Text = aMatSizeOldValue(2).ToString
            End If
            CboA03_Spec.Enabled = False
            TbxA03_WT.Enabled = False
        End If

        '------------- Item 4 -------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(3)) Then      '---- not generated invoice
            ' Slot 3 and the A04 controls follow the same two-branch rules.
            If aPrcTypeValue(3) <> "" Then
                If aPrcTypeValue(3) = "1" Then
                    TbxA04_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(3) = "2" Then
                    TbxA04_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(3) = "3" Then
                    TbxA04_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(3) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(3), CboA04_Spec)
                CboA04_Spec.Text = aMatSpecOldValue(3).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(3), aMatSpecOldValue(3), CboA04_Size)
                CboA04_Size.Text = aMatSizeOldValue(3).ToString
            End If
            CboA04_Spec.Enabled = True
            TbxA04_WT.Enabled = True
        Else
            TbxA04_PRC.Text = "PCS"
            If aInvoiceNOOldValue(3) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(3), CboA04_Size)
                CboA04_Size.Text = aMatSizeOldValue(3).ToString
            End If
            CboA04_Spec.Enabled = False
            TbxA04_WT.Enabled = False
        End If
        '----------------- Item 5 ------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(4)) Then      '---- not generated invoice
            ' Slot 4 and the A05 controls. A row with an empty invoice number still goes through
            ' IsNotGenInvoice, but both list-filling calls are skipped.
            If aPrcTypeValue(4) <> "" Then
                If aPrcTypeValue(4) = "1" Then
                    TbxA05_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(4) = "2" Then
                    TbxA05_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(4) = "3" Then
                    TbxA05_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(4) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(4), CboA05_Spec)
                CboA05_Spec.Text = aMatSpecOldValue(4).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(4), aMatSpecOldValue(4), CboA05_Size)
                CboA05_Size.Text = aMatSizeOldValue(4).ToString
            End If
            CboA05_Spec.Enabled = True
            TbxA05_WT.Enabled = True
        Else
            TbxA05_PRC.Text = "PCS"
            If aInvoiceNOOldValue(4) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(4), CboA05_Size)
                CboA05_Size.Text = aMatSizeOldValue(4).ToString
            End If
            CboA05_Spec.Enabled = False
            TbxA05_WT.Enabled = False
        End If
        '------------------- Item 6 --------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(5)) Then      '---- not generated invoice
            ' Slot 5 and the A06 controls.
            If aPrcTypeValue(5) <> "" Then
                If aPrcTypeValue(5) = "1" Then
                    TbxA06_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(5) = "2" Then
                    TbxA06_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(5) = "3" Then
                    TbxA06_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(5) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(5), CboA06_Spec)
                CboA06_Spec.Text = aMatSpecOldValue(5).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(5), aMatSpecOldValue(5), CboA06_Size)
                CboA06_Size.Text = aMatSizeOldValue(5).ToString
            End If
            CboA06_Spec.Enabled = True
            TbxA06_WT.Enabled = True
        Else
            TbxA06_PRC.Text = "PCS"
            If aInvoiceNOOldValue(5) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(5), CboA06_Size)
                CboA06_Size.Text = aMatSizeOldValue(5).ToString
            End If
            CboA06_Spec.Enabled = False
            TbxA06_WT.Enabled = False
        End If
        '--------------------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(6)) Then      '---- not generated invoice
            ' Slot 6 feeds the A07 controls.
            If aPrcTypeValue(6) <> "" Then
                If aPrcTypeValue(6) = "1" Then
                    TbxA07_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(6) = "2" Then
                    TbxA07_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(6) = "3" Then
                    TbxA07_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(6) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(6), CboA07_Spec)
                CboA07_Spec.Text = aMatSpecOldValue(6).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(6), aMatSpecOldValue(6), CboA07_Size)
                CboA07_Size.Text = aMatSizeOldValue(6).ToString
            End If
            CboA07_Spec.Enabled = True
            TbxA07_WT.Enabled = True
        Else
            TbxA07_PRC.Text = "PCS"
            If aInvoiceNOOldValue(6) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(6), CboA07_Size)
                CboA07_Size.Text = aMatSizeOldValue(6).ToString
            End If
            CboA07_Spec.Enabled = False
            TbxA07_WT.Enabled = False
        End If

        '--------------------------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(7)) Then      '---- not generated invoice
            ' Slot 7 feeds the A08 controls.
            If aPrcTypeValue(7) <> "" Then
                If aPrcTypeValue(7) = "1" Then
                    TbxA08_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(7) = "2" Then
                    TbxA08_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(7) = "3" Then
                    TbxA08_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(7) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(7), CboA08_Spec)
                CboA08_Spec.Text = aMatSpecOldValue(7).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(7), aMatSpecOldValue(7), CboA08_Size)
                CboA08_Size.Text = aMatSizeOldValue(7).ToString
            End If
            CboA08_Spec.Enabled = True
            TbxA08_WT.Enabled = True
        Else
            TbxA08_PRC.Text = "PCS"
            If aInvoiceNOOldValue(7) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(7), CboA08_Size)
                CboA08_Size.Text = aMatSizeOldValue(7).ToString
            End If
            CboA08_Spec.Enabled = False
            TbxA08_WT.Enabled = False
        End If

        '---------------------------------
        If IsNotGenInvoice(aInvoiceNOOldValue(8)) Then      '---- not generated invoice
            ' Slot 8 feeds the A09 controls.
            If aPrcTypeValue(8) <> "" Then
                If aPrcTypeValue(8) = "1" Then
                    TbxA09_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(8) = "2" Then
                    TbxA09_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(8) = "3" Then
                    TbxA09_PRC.Text = "LOT"
                End If
            End If
            If aInvoiceNOOldValue(8) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(8), CboA09_Spec)
                CboA09_Spec.Text = aMatSpecOldValue(8).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(8), aMatSpecOldValue(8), CboA09_Size)
                CboA09_Size.Text = aMatSizeOldValue(8).ToString
            End If
            CboA09_Spec.Enabled = True
            TbxA09_WT.Enabled = True
        Else
            TbxA09_PRC.Text = "PCS"
            If aInvoiceNOOldValue(8) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(8), CboA09_Size)
                CboA09_Size.Text = aMatSizeOldValue(8).ToString
            End If
            CboA09_Spec.Enabled = False
            TbxA09_WT.Enabled = False
        End If
        '----------------------------------

        If IsNotGenInvoice(aInvoiceNOOldValue(9)) Then      '---- not generated invoice
            ' Slot 9 is item 10 and feeds the A10 controls, the last row the form has.
            If aPrcTypeValue(9) <> "" Then
                If aPrcTypeValue(9) = "1" Then
                    TbxA10_PRC.Text = "PCS"
                ElseIf aPrcTypeValue(9) = "2" Then
                    TbxA10_PRC.Text = "KGS"
                ElseIf aPrcTypeValue(9) = "3" Then
                    TbxA10_PRC.Text = "LOT"
                End If
            End If
            ' As in the other rows, the size list for item 10 depends on the stored spec, so the
            ' spec list is filled first.
            If aInvoiceNOOldValue(9) <> "" Then
                GenMatSpecForNewData(aInvoiceNOOldValue(9), CboA10_Spec)
                CboA10_Spec.Text = aMatSpecOldValue(9).ToString
                GenMatSizeForNewData(aInvoiceNOOldValue(9), aMatSpecOldValue(9), CboA10_Size)
                CboA10_Size.Text = aMatSizeOldValue(9).ToString
            End If
            CboA10_Spec.Enabled = True
            TbxA10_WT.Enabled = True
        Else
            TbxA10_PRC.Text = "PCS"
            If aInvoiceNOOldValue(9) <> "" Then
                GenDescForGenInvoice(aInvoiceNOOldValue(9), CboA10_Size)
                CboA10_Size.Text = aMatSizeOldValue(9).ToString
            End If
            ' After this block every row's spec and weight inputs are explicitly enabled or
            ' disabled, so the state left by any earlier note is replaced.
            CboA10_Spec.Enabled = False
            TbxA10_WT.Enabled = False
        End If

    End Sub

End Class
