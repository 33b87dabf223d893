' Saves a debit or credit note entered on this form by sending its header, totals and up to ten
' invoice rows (A01 to A10) to the DCN01B_SAVE stored procedure as one call. It first refuses the
' save if the document's year-month is locked. It then works out a material code for each row, and
' decides per row whether that code may be sent. After the procedure returns the document and VAT
' numbers, the invoice is locked under a code that depends on the note type. On success it opens
' the print tab and builds the report. The shared connection sqlconn is opened and closed inside
' the handler.
Imports System.Data.SqlClient

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

#Region "BtnUpdate_Click"
    ''' <summary>
    ''' Runs the whole save in a fixed order: lock check, per-row material decisions, CanSave
    ''' validation, stored procedure call, invoice lock, then report.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' The lock test uses the date text as typed, before any conversion. A locked month shows
        ' the message and exits before any lookup or database write.
        If IS_YEARMONTH_LOCKED(TbxDC_DATE.Text) Then
            MsgBox("LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้")
            Exit Sub
        End If

        ' Holds one flag per row, index 0 for A01 through 9 for A10. Each flag starts False and
        ' only gates whether the row's material code is sent.
        Dim bdupmat(9) As Boolean
        ' A blank invoice number takes the empty branch, so the row's flag keeps its default
        ' False. Only a filled row is checked with IsNotGenInvoice, and the flag is True when that
        ' returns True.
        If TbxA01_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA01_INVNO.Text.Trim) Then
            bdupmat(0) = True
        Else
            bdupmat(0) = False
        End If

        If TbxA02_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA02_INVNO.Text.Trim) Then
            bdupmat(1) = True
        Else
            bdupmat(1) = False
        End If

        If TbxA03_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA03_INVNO.Text.Trim) Then
            bdupmat(2) = True
        Else
            bdupmat(2) = False
        End If

        If TbxA04_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA04_INVNO.Text.Trim) Then
            bdupmat(3) = True
        Else
            bdupmat(3) = False
        End If

        If TbxA05_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA05_INVNO.Text.Trim) Then
            bdupmat(4) = True
        Else
            bdupmat(4) = False
        End If

        If TbxA06_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA06_INVNO.Text.Trim) Then
            bdupmat(5) = True
        Else
            bdupmat(5) = False
        End If

        If TbxA07_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA07_INVNO.Text.Trim) Then
            bdupmat(6) = True
        Else
            bdupmat(6) = False
        End If

        If TbxA08_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA08_INVNO.Text.Trim) Then
            bdupmat(7) = True
        Else
            bdupmat(7) = False
        End If

        If TbxA09_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA09_INVNO.Text.Trim) Then
            bdupmat(8) = True
        Else
            bdupmat(8) = False
        End If

        If TbxA10_INVNO.Text.Trim = "" Then
        ElseIf IsNotGenInvoice(TbxA10_INVNO.Text.Trim) Then
            bdupmat(9) = True
        Else
            bdupmat(9) = False
        End If

        ' FindMatCode is called for all ten rows, even blank ones, using the trimmed invoice, spec
        ' and size. Its result reaches the procedure only when the row's flag is True.
        Dim matcode(9) As String
        matcode(0) = FindMatCode(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size.Text.Trim)
        matcode(1) = FindMatCode(TbxA02_INVNO.Text.Trim, CboA02_Spec.Text.Trim, CboA02_Size.Text.Trim)
        matcode(2) = FindMatCode(TbxA03_INVNO.Text.Trim, CboA03_Spec.Text.Trim, CboA03_Size.Text.Trim)
        matcode(3) = FindMatCode(TbxA04_INVNO.Text.Trim, CboA04_Spec.Text.Trim, CboA04_Size.Text.Trim)
        matcode(4) = FindMatCode(TbxA05_INVNO.Text.Trim, CboA05_Spec.Text.Trim, CboA05_Size.Text.Trim)
        matcode(5) = FindMatCode(TbxA06_INVNO.Text.Trim, CboA06_Spec.Text.Trim, CboA06_Size.Text.Trim)
        matcode(6) = FindMatCode(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size.Text.Trim)
        matcode(7) = FindMatCode(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size.Text.Trim)
        matcode(8) = FindMatCode(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size.Text.Trim)
        matcode(9) = FindMatCode(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size.Text.Trim)

        ' Stays False unless every step in the Try block finishes. This keeps the tab switch and
        ' report from running after a failed save.
        Dim bProcess As Boolean = False
        ' The lookups above run before this check, so they happen even when CanSave refuses the
        ' save.
        If CanSave() = True Then
            Try
                ' The connection is a form field opened here and closed in the Finally block, so
                ' it is closed whether the save succeeds or throws.
                sqlconn.Open()
                Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
                sqlcomd.CommandType = CommandType.StoredProcedure
                sqlcomd.CommandText = "[DCN01B_SAVE]"

                ' A blank document number is sent as NULL. Whatever number the procedure returns
                ' through @OUT_DC_NO is written back to this box afterwards.
                sqlcomd.Parameters.AddWithValue("@P_DC_NO", IIf(TbxDC_NO.Text.Trim = "", System.DBNull.Value, TbxDC_NO.Text.Trim))
                ' The date text is converted by ThaiDate2DBDate before it is sent. The lock check
                ' above used the unconverted text.
                sqlcomd.Parameters.AddWithValue("@P_DC_DATE", ThaiDate2DBDate(TbxDC_DATE.Text.Trim))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO", IIf(TbxVAT_NO.Text.Trim = "", System.DBNull.Value, TbxVAT_NO.Text.Trim))
                ' The VAT rate and the later amount boxes are passed as strings. AddWithValue
                ' therefore types them as text parameters, and the server converts them to the
                ' procedure's declared types.
                sqlcomd.Parameters.AddWithValue("@P_VAT_RATE", TbxVAT_RATE.Text.Trim)
                ' Checkbox flags are encoded as "*" when checked and NULL when not. The show-total
                ' flag near the end uses the same encoding.
                sqlcomd.Parameters.AddWithValue("@P_CONSIGN_FLAG", IIf(CbxCONSIGN_FLAG.Checked, "*", System.DBNull.Value))
                sqlcomd.Parameters.AddWithValue("@P_NIL_FLAG", IIf(CbxNIL.Checked, "*", System.DBNull.Value))
                ' A checked DN button sends "1"; anything else sends "2". So a form with neither
                ' DN nor CN checked is still saved as type "2".
                sqlcomd.Parameters.AddWithValue("@P_TYPE_NOTE", IIf(RdbDN.Checked, "1", "2"))

                sqlcomd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text.Trim)
                sqlcomd.Parameters.AddWithValue("@P_CUST_NAME", TbxCUST_NAME.Text.Trim)
                sqlcomd.Parameters.AddWithValue("@P_THAI_NAME", TbxTNAME.Text.Trim)
                sqlcomd.Parameters.AddWithValue("@P_ADDRESS1", TbxADDRESS1.Text.Trim)
                sqlcomd.Parameters.AddWithValue("@P_ADDRESS2", IIf(TbxADDRESS2.Text.Trim = "", System.DBNull.Value, TbxADDRESS2.Text.Trim))
                sqlcomd.Parameters.AddWithValue("@P_DESCRPT1", TbxDESCRPT1.Text.Trim)
                sqlcomd.Parameters.AddWithValue("@P_DESCRPT2", IIf(TbxDESCRPT2.Text.Trim = "", System.DBNull.Value, TbxDESCRPT2.Text.Trim))
                ' Both reason parameters are always sent as NULL from this form.
                sqlcomd.Parameters.AddWithValue("@P_REASON1", System.DBNull.Value)
                sqlcomd.Parameters.AddWithValue("@P_REASON2", System.DBNull.Value)

                ' The old and new totals come from the CalTotalOldAmt and CalTotalNewAmt helpers
                ' rather than from text boxes. The change, VAT and note amounts below are read
                ' from text boxes.
                sqlcomd.Parameters.AddWithValue("@P_TOTAL_OAMT", CalTotalOldAmt())
                sqlcomd.Parameters.AddWithValue("@P_TOTAL_NAMT", CalTotalNewAmt())
                ' A blank sum or VAT box becomes the integer 0 instead of NULL. For example, an
                ' empty TbxVATAmt sends 0 for @P_VAT_AMT.
                sqlcomd.Parameters.AddWithValue("@P_TOTAL_CAMT", IIf(TbxSUMAmt.Text = "", 0, TbxSUMAmt.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_AMT", IIf(TbxVATAmt.Text = "", 0, TbxVATAmt.Text))
                ' The note amount has no blank check, so its text is passed exactly as it stands.
                sqlcomd.Parameters.AddWithValue("@P_DC_AMT", TbxTOTALAmt.Text)

                ' Each row sends the same eleven parameters with a two-digit suffix. A blank box
                ' becomes NULL, and unlike the lookups above these tests use the untrimmed text.
                sqlcomd.Parameters.AddWithValue("@P_INV_NO_01", IIf(TbxA01_INVNO.Text = "", System.DBNull.Value, TbxA01_INVNO.Text))
                ' The row's VAT number parameter is filled from the DONO box.
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_01", IIf(TbxA01_DONO.Text = "", System.DBNull.Value, TbxA01_DONO.Text))
                ' The material code is sent only when the invoice and spec are both filled and the
                ' row's flag is True; otherwise it is NULL. For example, invoice filled, spec
                ' filled and flag False sends NULL.
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_01", IIf(TbxA01_INVNO.Text = "", System.DBNull.Value, IIf(CboA01_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(0), matcode(0), System.DBNull.Value))))
                ' When the size combo is empty, the trimmed description is sent as the size
                ' instead. A blank invoice sends NULL regardless of size.
                sqlcomd.Parameters.AddWithValue("@P_SIZE_01", IIf(TbxA01_INVNO.Text = "", System.DBNull.Value, IIf(CboA01_Size.Text = "", TbxA01_Desc.Text.Trim, CboA01_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_01", IIf(TbxA01_QTY.Text = "", System.DBNull.Value, TbxA01_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_01", IIf(TbxA01_WT.Text = "", System.DBNull.Value, TbxA01_WT.Text))
                ' The price unit text maps to a code: "PCS" gives "1", and any other non-blank
                ' text, such as "KG", gives "2". Blank gives NULL.
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_01", IIf(TbxA01_PRC.Text = "", System.DBNull.Value, IIf(TbxA01_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_01", IIf(TbxA01_PRICE.Text = "", System.DBNull.Value, TbxA01_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_01", IIf(TbxA01_OAMT.Text = "", System.DBNull.Value, TbxA01_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_01", IIf(TbxA01_NAMT.Text = "", System.DBNull.Value, TbxA01_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_01", IIf(TbxA01_CAMT.Text = "", System.DBNull.Value, TbxA01_CAMT.Text))

                ' Row 2 repeats the row 1 mapping, using bdupmat(1) and matcode(1). Rows 3 to 10
                ' follow the same pattern with index row minus one.
                sqlcomd.Parameters.AddWithValue("@P_INV_NO_02", IIf(TbxA02_INVNO.Text = "", System.DBNull.Value, TbxA02_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_02", IIf(TbxA02_DONO.Text = "", System.DBNull.Value, TbxA02_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_02", IIf(TbxA02_INVNO.Text = "", System.DBNull.Value, IIf(CboA02_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(1), matcode(1), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_02", IIf(TbxA02_INVNO.Text = "", System.DBNull.Value, IIf(CboA02_Size.Text = "", TbxA02_Desc.Text.Trim, CboA02_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_02", IIf(TbxA02_QTY.Text = "", System.DBNull.Value, TbxA02_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_02", IIf(TbxA02_WT.Text = "", System.DBNull.Value, TbxA02_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_02", IIf(TbxA02_PRC.Text = "", System.DBNull.Value, IIf(TbxA02_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_02", IIf(TbxA02_PRICE.Text = "", System.DBNull.Value, TbxA02_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_02", IIf(TbxA02_OAMT.Text = "", System.DBNull.Value, TbxA02_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_02", IIf(TbxA02_NAMT.Text = "", System.DBNull.Value, TbxA02_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_02", IIf(TbxA02_CAMT.Text = "", System.DBNull.Value, TbxA02_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_03", IIf(TbxA03_INVNO.Text = "", System.DBNull.Value, TbxA03_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_03", IIf(TbxA03_DONO.Text = "", System.DBNull.Value, TbxA03_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_03", IIf(TbxA03_INVNO.Text = "", System.DBNull.Value, IIf(CboA03_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(2), matcode(2), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_03", IIf(TbxA03_INVNO.Text = "", System.DBNull.Value, IIf(CboA03_Size.Text = "", TbxA03_Desc.Text.Trim, CboA03_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_03", IIf(TbxA03_QTY.Text = "", System.DBNull.Value, TbxA03_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_03", IIf(TbxA03_WT.Text = "", System.DBNull.Value, TbxA03_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_03", IIf(TbxA03_PRC.Text = "", System.DBNull.Value, IIf(TbxA03_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_03", IIf(TbxA03_PRICE.Text = "", System.DBNull.Value, TbxA03_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_03", IIf(TbxA03_OAMT.Text = "", System.DBNull.Value, TbxA03_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_03", IIf(TbxA03_NAMT.Text = "", System.DBNull.Value, TbxA03_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_03", IIf(TbxA03_CAMT.Text = "", System.DBNull.Value, TbxA03_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_04", IIf(TbxA04_INVNO.Text = "", System.DBNull.Value, TbxA04_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_04", IIf(TbxA04_DONO.Text = "", System.DBNull.Value, TbxA04_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_04", IIf(TbxA04_INVNO.Text = "", System.DBNull.Value, IIf(CboA04_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(3), matcode(3), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_04", IIf(TbxA04_INVNO.Text = "", System.DBNull.Value, IIf(CboA04_Size.Text = "", TbxA04_Desc.Text.Trim, CboA04_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_04", IIf(TbxA04_QTY.Text = "", System.DBNull.Value, TbxA04_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_04", IIf(TbxA04_WT.Text = "", System.DBNull.Value, TbxA04_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_04", IIf(TbxA04_PRC.Text = "", System.DBNull.Value, IIf(TbxA04_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_04", IIf(TbxA04_PRICE.Text = "", System.DBNull.Value, TbxA04_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_04", IIf(TbxA04_OAMT.Text = "", System.DBNull.Value, TbxA04_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_04", IIf(TbxA04_NAMT.Text = "", System.DBNull.Value, TbxA04_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_04", IIf(TbxA04_CAMT.Text = "", System.DBNull.Value, TbxA04_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_05", IIf(TbxA05_INVNO.Text = "", System.DBNull.Value, TbxA05_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_05", IIf(TbxA05_DONO.Text = "", System.DBNull.Value, TbxA05_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_05", IIf(TbxA05_INVNO.Text = "", System.DBNull.Value, IIf(CboA05_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(4), matcode(4), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_05", IIf(TbxA05_INVNO.Text = "", System.DBNull.Value, IIf(CboA05_Size.Text = "", TbxA05_Desc.Text.Trim, CboA05_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_05", IIf(TbxA05_QTY.Text = "", System.DBNull.Value, TbxA05_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_05", IIf(TbxA05_WT.Text = "", System.DBNull.Value, TbxA05_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_05", IIf(TbxA05_PRC.Text = "", System.DBNull.Value, IIf(TbxA05_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_05", IIf(TbxA05_PRICE.Text = "", System.DBNull.Value, TbxA05_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_05", IIf(TbxA05_OAMT.Text = "", System.DBNull.Value, TbxA05_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_05", IIf(TbxA05_NAMT.Text = "", System.DBNull.Value, TbxA05_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_05", IIf(TbxA05_CAMT.Text = "", System.DBNull.Value, TbxA05_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_06", IIf(TbxA06_INVNO.Text = "", System.DBNull.Value, TbxA06_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_06", IIf(TbxA06_DONO.Text = "", System.DBNull.Value, TbxA06_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_06", IIf(TbxA06_INVNO.Text = "", System.DBNull.Value, IIf(CboA06_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(5), matcode(5), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_06", IIf(TbxA06_INVNO.Text = "", System.DBNull.Value, IIf(CboA06_Size.Text = "", TbxA06_Desc.Text.Trim, CboA06_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_06", IIf(TbxA06_QTY.Text = "", System.DBNull.Value, TbxA06_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_06", IIf(TbxA06_WT.Text = "", System.DBNull.Value, TbxA06_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_06", IIf(TbxA06_PRC.Text = "", System.DBNull.Value, IIf(TbxA06_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_06", IIf(TbxA06_PRICE.Text = "", System.DBNull.Value, TbxA06_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_06", IIf(TbxA06_OAMT.Text = "", System.DBNull.Value, TbxA06_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_06", IIf(TbxA06_NAMT.Text = "", System.DBNull.Value, TbxA06_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_06", IIf(TbxA06_CAMT.Text = "", System.DBNull.Value, TbxA06_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_07", IIf(TbxA07_INVNO.Text = "", System.DBNull.Value, TbxA07_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_07", IIf(TbxA07_DONO.Text = "", System.DBNull.Value, TbxA07_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_07", IIf(TbxA07_INVNO.Text = "", System.DBNull.Value, IIf(CboA07_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(6), matcode(6), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_07", IIf(TbxA07_INVNO.Text = "", System.DBNull.Value, IIf(CboA07_Size.Text = "", TbxA07_Desc.Text.Trim, CboA07_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_07", IIf(TbxA07_QTY.Text = "", System.DBNull.Value, TbxA07_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_07", IIf(TbxA07_WT.Text = "", System.DBNull.Value, TbxA07_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_07", IIf(TbxA07_PRC.Text = "", System.DBNull.Value, IIf(TbxA07_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_07", IIf(TbxA07_PRICE.Text = "", System.DBNull.Value, TbxA07_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_07", IIf(TbxA07_OAMT.Text = "", System.DBNull.Value, TbxA07_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_07", IIf(TbxA07_NAMT.Text = "", System.DBNull.Value, TbxA07_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_07", IIf(TbxA07_CAMT.Text = "", System.DBNull.Value, TbxA07_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_08", IIf(TbxA08_INVNO.Text = "", System.DBNull.Value, TbxA08_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_08", IIf(TbxA08_DONO.Text = "", System.DBNull.Value, TbxA08_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_08", IIf(TbxA08_INVNO.Text = "", System.DBNull.Value, IIf(CboA08_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(7), matcode(7), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_08", IIf(TbxA08_INVNO.Text = "", System.DBNull.Value, IIf(CboA08_Size.Text = "", TbxA08_Desc.Text.Trim, CboA08_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_08", IIf(TbxA08_QTY.Text = "", System.DBNull.Value, TbxA08_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_08", IIf(TbxA08_WT.Text = "", System.DBNull.Value, TbxA08_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_08", IIf(TbxA08_PRC.Text = "", System.DBNull.Value, IIf(TbxA08_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_08", IIf(TbxA08_PRICE.Text = "", System.DBNull.Value, TbxA08_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_08", IIf(TbxA08_OAMT.Text = "", System.DBNull.Value, TbxA08_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_08", IIf(TbxA08_NAMT.Text = "", System.DBNull.Value, TbxA08_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_08", IIf(TbxA08_CAMT.Text = "", System.DBNull.Value, TbxA08_CAMT.Text))

                sqlcomd.Parameters.AddWithValue("@P_INV_NO_09", IIf(TbxA09_INVNO.Text = "", System.DBNull.Value, TbxA09_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_09", IIf(TbxA09_DONO.Text = "", System.DBNull.Value, TbxA09_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_09", IIf(TbxA09_INVNO.Text = "", System.DBNull.Value, IIf(CboA09_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(8), matcode(8), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_09", IIf(TbxA09_INVNO.Text = "", System.DBNull.Value, IIf(CboA09_Size.Text = "", TbxA09_Desc.Text.Trim, CboA09_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_09", IIf(TbxA09_QTY.Text = "", System.DBNull.Value, TbxA09_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_09", IIf(TbxA09_WT.Text = "", System.DBNull.Value, TbxA09_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_09", IIf(TbxA09_PRC.Text = "", System.DBNull.Value, IIf(TbxA09_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_09", IIf(TbxA09_PRICE.Text = "", System.DBNull.Value, TbxA09_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_09", IIf(TbxA09_OAMT.Text = "", System.DBNull.Value, TbxA09_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_09", IIf(TbxA09_NAMT.Text = "", System.DBNull.Value, TbxA09_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_09", IIf(TbxA09_CAMT.Text = "", System.DBNull.Value, TbxA09_CAMT.Text))

                ' Row 10 is the last row and uses index 9 of both arrays. Adding a row would mean
                ' extending both arrays, the lookups and a matching set of procedure parameters.
                sqlcomd.Parameters.AddWithValue("@P_INV_NO_10", IIf(TbxA10_INVNO.Text = "", System.DBNull.Value, TbxA10_INVNO.Text))
                sqlcomd.Parameters.AddWithValue("@P_VAT_NO_10", IIf(TbxA10_DONO.Text = "", System.DBNull.Value, TbxA10_DONO.Text))
                sqlcomd.Parameters.AddWithValue("@P_MAT_CODE_10", IIf(TbxA10_INVNO.Text = "", System.DBNull.Value, IIf(CboA10_Spec.Text = "", System.DBNull.Value, IIf(bdupmat(9), matcode(9), System.DBNull.Value))))
                sqlcomd.Parameters.AddWithValue("@P_SIZE_10", IIf(TbxA10_INVNO.Text = "", System.DBNull.Value, IIf(CboA10_Size.Text = "", TbxA10_Desc.Text.Trim, CboA10_Size.Text)))
                sqlcomd.Parameters.AddWithValue("@P_QTY_10", IIf(TbxA10_QTY.Text = "", System.DBNull.Value, TbxA10_QTY.Text))
                sqlcomd.Parameters.AddWithValue("@P_WT_10", IIf(TbxA10_WT.Text = "", System.DBNull.Value, TbxA10_WT.Text))
                sqlcomd.Parameters.AddWithValue("@P_PRC_TYPE_10", IIf(TbxA10_PRC.Text = "", System.DBNull.Value, IIf(TbxA10_PRC.Text = "PCS", "1", "2")))
                sqlcomd.Parameters.AddWithValue("@P_PRICE_10", IIf(TbxA10_PRICE.Text = "", System.DBNull.Value, TbxA10_PRICE.Text))
                sqlcomd.Parameters.AddWithValue("@P_OAMT_10", IIf(TbxA10_OAMT.Text = "", System.DBNull.Value, TbxA10_OAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_NAMT_10", IIf(TbxA10_NAMT.Text = "", System.DBNull.Value, TbxA10_NAMT.Text))
                sqlcomd.Parameters.AddWithValue("@P_CAMT_10", IIf(TbxA10_CAMT.Text = "", System.DBNull.Value, TbxA10_CAMT.Text))


                sqlcomd.Parameters.AddWithValue("@P_SHOW_TOTAL_FLAG", IIf(ChkShowTotalFlag.Checked, "*", System.DBNull.Value))

                ' The logged-in user is passed so the procedure can record who saved the note.
                sqlcomd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                ' Both outputs are declared as VarChar(255) with Output direction. They must be
                ' added before ExecuteNonQuery so the procedure can fill them.
                sqlcomd.Parameters.Add("@OUT_DC_NO", SqlDbType.VarChar, 255)
                sqlcomd.Parameters("@OUT_DC_NO").Direction = ParameterDirection.Output
                sqlcomd.Parameters.Add("@OUT_VAT_NO", SqlDbType.VarChar, 255)
                sqlcomd.Parameters("@OUT_VAT_NO").Direction = ParameterDirection.Output
                sqlcomd.ExecuteNonQuery()
                ' The returned numbers replace the box contents, so a new note now shows its
                ' assigned document and VAT numbers. They are also what LockInvoice receives next.
                TbxDC_NO.Text = sqlcomd.Parameters("@OUT_DC_NO").Value
                TbxVAT_NO.Text = sqlcomd.Parameters("@OUT_VAT_NO").Value

                ' LockInvoice runs only after the procedure has returned the document number. It
                ' passes code "3" for a debit note and "4" for a credit note. If neither button is
                ' checked, no lock call is made.
                If RdbDN.Checked Then
                    LockInvoice(TbxDC_NO.Text, "3")
                ElseIf RdbCN.Checked Then
                    LockInvoice(TbxDC_NO.Text, "4")
                End If

                ' Disabling the button after a successful save keeps the same form from being
                ' submitted twice.
                BtnUpdate.Enabled = False
                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
                ' Set last, so an exception in the procedure call or in LockInvoice leaves it
                ' False. In the LockInvoice case the procedure has already run, but the button
                ' stays enabled and no report follows.
                bProcess = True
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If
        ' This runs outside the Try block, after the connection is closed. So the report step
        ' opens its own access if it needs the database.
        If bProcess Then
            XtraTabControl1.SelectedTabPage = XtraTabPage3
            ' The report is built only after the tab page is selected, so it appears on the print
            ' tab the user is now viewing.
            ViewReportPrint()
        End If
    End Sub
#End Region

End Class
