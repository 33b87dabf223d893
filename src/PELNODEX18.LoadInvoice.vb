' Loads a general invoice by number from CS_GEN_INVOICE into the form, then lists its item rows
' from CS_GEN_INVOICE_ITEM through ShowTable. Both loading methods share the form-level sqlconn:
' they open it, read the header with a parameterised command, close the reader, run the item query
' on the same open connection, and close it in Finally. TbxINV_NO_Leave also decides whether
' BtnUpdate is enabled from the cancel, lock and billing state, and saves the loaded total in
' TBXOLDINVAMT. LoadDetail later uses TBXOLDINVAMT to recompute credit use. PELNODEX18_Load must
' run first because it sets the connection string.
Imports System.Data.SqlClient
Imports System.Net.Mime.MediaTypeNames

Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads header and items for the number already in TbxINV_NO without changing BtnUpdate,
    ''' then recalculates credit use and formats amounts to two decimals.
    ''' </summary>
    Private Sub LoadDetail()

        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            ' CONVERT style 103 yields dd/mm/yyyy text. Style 13 is cut to "dd mon yyyy hh:mi:ss"
            ' by VARCHAR(20). The BILL_NO subquery must return at most one row, or SQL Server
            ' raises an error that the Catch shows.
            sqlcmd.CommandText = " SELECT INV_NO, VAT_NO, CONVERT(VARCHAR(10),INV_DATE,103) INV_DATE, VAT_PCT " & _
                                "   , INV_AMT, VAT_AMT, DEPOSIT_AMT, YEAR, MONTH " & _
                                "   , (ISNULL(INV_AMT,0)+ISNULL(VAT_AMT,0)) TOTAL_AMT " & _
                                "   , CUST_CODE, CUST_NAME, THAI_NAME, ADDRESS1, ADDRESS2, REMARK, COMMISSION_FLAG, SCRAP_FLAG " & _
                                "   , CANCEL_FLAG, USER_ID, CONVERT(VARCHAR(20),UPDATE_DATE,13) UPDATE_DATE " & _
                                "   , (SELECT IW.BILL_NO FROM CS_INVOICE_NEW IW WHERE IW.TRANS_TYPE='2' AND IW.TRANS_NO=GI.INV_NO) BILL_NO " & _
                                "  FROM CS_GEN_INVOICE GI " & _
                                "  WHERE INV_NO = @INV_NO"
            ' Input is trimmed for the lookup, and the stored number then replaces the box text.
            sqlcmd.Parameters.AddWithValue("@INV_NO", TbxINV_NO.Text.Trim())
            Dim dr As SqlDataReader
            dr = sqlcmd.ExecuteReader
            If dr.Read() Then

                TbxINV_NO.Text = IIf(IsDBNull(dr("INV_NO")), "", dr("INV_NO"))
                TbxVAT_NO.Text = IIf(IsDBNull(dr("VAT_NO")), "", dr("VAT_NO"))
                TbxINV_DATE.Text = IIf(IsDBNull(dr("INV_DATE")), "", dr("INV_DATE"))
                Hidden_InvDate.Text = IIf(IsDBNull(dr("INV_DATE")), "", dr("INV_DATE"))
                TbxVAT_RATE.Text = IIf(IsDBNull(dr("VAT_PCT")), "", dr("VAT_PCT"))
                TbxCUST_CODE.Text = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
                TbxCUST_NAME.Text = IIf(IsDBNull(dr("CUST_NAME")), "", dr("CUST_NAME"))
                TbxTNAME.Text = IIf(IsDBNull(dr("THAI_NAME")), "", dr("THAI_NAME"))
                TbxADDRESS1.Text = IIf(IsDBNull(dr("ADDRESS1")), "", dr("ADDRESS1"))
                TbxADDRESS2.Text = IIf(IsDBNull(dr("ADDRESS2")), "", dr("ADDRESS2"))
                TbxRemark.Text = IIf(IsDBNull(dr("REMARK")), "", dr("REMARK"))
                ' A flag is set only when the column holds exactly "*". A NULL converts to "" and
                ' leaves the box unchecked.
                CbxCOMMISSION.Checked = IIf(dr("COMMISSION_FLAG").ToString = "*", True, False)
                CbxScrap.Checked = IIf(dr("SCRAP_FLAG").ToString = "*", True, False)

                TbxTAMT.Text = IIf(IsDBNull(dr("INV_AMT")), "", dr("INV_AMT"))
                TbxVAT.Text = IIf(IsDBNull(dr("VAT_AMT")), "", dr("VAT_AMT"))
                TbxTTOTAL.Text = IIf(IsDBNull(dr("TOTAL_AMT")), "", dr("TOTAL_AMT"))
                ' TbxInvCreditUse starts as the invoice total (amount plus VAT).
                TbxInvCreditUse.Text = IIf(IsDBNull(dr("TOTAL_AMT")), "", dr("TOTAL_AMT"))
                TbxDeposit.Text = IIf(IsDBNull(dr("DEPOSIT_AMT")), "", dr("DEPOSIT_AMT"))

                TbxUpdateUser.Text = IIf(IsDBNull(dr("USER_ID")), "", dr("USER_ID"))
                TbxUpdateTime.Text = IIf(IsDBNull(dr("UPDATE_DATE")), "", dr("UPDATE_DATE"))

                ' The reader must be closed before ShowTable reuses sqlconn, since one connection
                ' cannot run a second command while a reader is open.
                dr.Close()

                Dim sqlselect As String

                ' The filter uses the number read back from the database. Doubling quotes keeps an
                ' apostrophe inside the SQL literal.
                sqlselect = " SELECT INV_NO, ITEM, DESCRPT, INV_AMT, INV_QTY, INV_PRICE " & _
                            " FROM CS_GEN_INVOICE_ITEM " & _
                            " WHERE INV_NO = '" & Me.TbxINV_NO.Text.Replace("'", "''") & "' " & _
                            " ORDER BY INV_NO, ITEM "
                ShowTable(sqlselect, sqlconn)

            Else
                ' The reader is left open here; closing the connection in Finally also ends it.
                MsgBox("ไม่พบ INVOICE-NO นี้")
                TbxINV_NO.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        ' Runs after Finally, even when the invoice was not found or an error occurred. Example:
        ' before-credit 10000, old total 1070, new total 1200 gives 10000 − 1070 + 1200 = 10130.
        TbxCreditUse.Text = NumToString2Decimal(Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTTOTAL.Text))

        ' The empty checks skip formatting for fields that were NULL or never filled, because
        ' Double.Parse would throw on "".
        If TbxVAT_RATE.Text <> "" Then
            Dim VatRate As Double = Double.Parse(TbxVAT_RATE.Text)
            TbxVAT_RATE.Text = VatRate.ToString("0.00")
        End If

        If TbxVAT.Text <> "" Then
            Dim Vat As Double = Double.Parse(TbxVAT.Text)
            TbxVAT.Text = Vat.ToString("0.00")
        End If

        If TbxTAMT.Text <> "" Then
            Dim TotalAMT As Double = Double.Parse(TbxTAMT.Text)
            TbxTAMT.Text = TotalAMT.ToString("0.00")
        End If

        If TbxTTOTAL.Text <> "" Then
            Dim TTotal As Double = Double.Parse(TbxTTOTAL.Text)
            TbxTTOTAL.Text = TTotal.ToString("0.00")
        End If

        If TbxDeposit.Text <> "" Then
            Dim Deposit As Double = Double.Parse(TbxDeposit.Text)
            TbxDeposit.Text = Deposit.ToString("0.00")
        End If

    End Sub

    ''' <summary>
    ''' Sets the connection string that every later sqlconn.Open relies on, then fills default
    ''' values for a new invoice.
    ''' </summary>
    Private Sub PELNODEX18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The en-US culture keeps the Gregorian year in the default date, whatever the machine's
        ' culture.
        TbxINV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        TbxINV_NO.Focus()
        TbxVAT_RATE.Text = GetVAT_Rate()
    End Sub

    ''' <summary>
    ''' Runs whenever the invoice box loses focus. It clears the screen, loads an existing invoice
    ''' or prepares a new one, and ends by loading customer credit.
    ''' </summary>
    Private Sub TbxINV_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxINV_NO.Leave

        'เปลี่ยน INVOICE-NO ดังนั้นเคลียร์หน้าจอ
        ClearScreen()
        ' An empty number leaves a cleared screen that can be saved as a new entry.
        If TbxINV_NO.Text = "" Then
            BtnUpdate.Enabled = True
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandText = " SELECT INV_NO, VAT_NO, CONVERT(VARCHAR(10),INV_DATE,103) INV_DATE, VAT_PCT, ORDER_NO " & _
                                "   , INV_AMT, VAT_AMT, ISNULL(DEPOSIT_AMT,0) DEPOSIT_AMT, YEAR, MONTH " & _
                                "   , (ISNULL(INV_AMT,0)+ISNULL(DEPOSIT_AMT,0)) SUBTOTAL_AMT " & _
                                "   , (ISNULL(INV_AMT,0)+ISNULL(VAT_AMT,0)) TOTAL_AMT " & _
                                "   , CUST_CODE, CUST_NAME, THAI_NAME, ADDRESS1, ADDRESS2, REMARK, COMMISSION_FLAG, SCRAP_FLAG, SALE_PART_FLAG " & _
                                "   , CANCEL_FLAG, USER_ID, CONVERT(VARCHAR(20),UPDATE_DATE,13) UPDATE_DATE " & _
                                "   , (SELECT IW.BILL_NO FROM CS_INVOICE_NEW IW WHERE IW.TRANS_TYPE='2' AND IW.TRANS_NO=GI.INV_NO) BILL_NO " & _
                                "  FROM CS_GEN_INVOICE GI " & _
                                "  WHERE INV_NO = @INV_NO"
            sqlcmd.Parameters.AddWithValue("@INV_NO", TbxINV_NO.Text.Trim())
            Dim dr As SqlDataReader
            dr = sqlcmd.ExecuteReader
            If dr.Read() Then
                ' Any non-NULL CANCEL_FLAG counts as cancelled. Exit Sub still passes through
                ' Finally, but skips formatting and LoadCredit, so the cleared screen stays empty.
                If IsDBNull(dr("CANCEL_FLAG")) = False Then
                    MsgBox("INVOICE-NO นี้ได้ถูกยกเลิกแล้ว")
                    TbxINV_NO.Focus() : Exit Sub
                End If

                ' The invoice lock is checked first. The year-month lock on the dd/mm/yyyy date is
                ' tested only when the invoice itself is not locked.
                If IsInvoiceLocked(Me.TbxINV_NO.Text) Then
                    MsgBox("Invoice Lock แล้ว ไม่สามารถ Print หรือ Save ได้")
                    Me.BtnUpdate.Enabled = False
                Else
                    Me.BtnUpdate.Enabled = True
                    If (IS_YEARMONTH_LOCKED(dr("INV_DATE"))) Then
                        MsgBox("LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้")
                        BtnUpdate.Enabled = False
                    Else
                        BtnUpdate.Enabled = True
                    End If
                End If

                ' Checked after the lock tests, so an existing bill number disables BtnUpdate
                ' whatever they decided.
                If (IIf(IsDBNull(dr("BILL_NO")), "", dr("BILL_NO")) <> "") Then
                    MsgBox("Invoice มีเลขที่ใบวางบิลแล้ว  ไม่สามารถ Print หรือ Save ได้")
                    Me.BtnUpdate.Enabled = False
                End If

                TbxINV_NO.Text = IIf(IsDBNull(dr("INV_NO")), "", dr("INV_NO"))
                TbxVAT_NO.Text = IIf(IsDBNull(dr("VAT_NO")), "", dr("VAT_NO"))
                TbxINV_DATE.Text = IIf(IsDBNull(dr("INV_DATE")), "", dr("INV_DATE"))
                Hidden_InvDate.Text = IIf(IsDBNull(dr("INV_DATE")), "", dr("INV_DATE"))
                'ORDER_NO
                TbxORDER_NO.Text = IIf(IsDBNull(dr("ORDER_NO")), "", dr("ORDER_NO"))
                TbxVAT_RATE.Text = IIf(IsDBNull(dr("VAT_PCT")), "", dr("VAT_PCT"))
                TbxCUST_CODE.Text = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
                TbxCUST_NAME.Text = IIf(IsDBNull(dr("CUST_NAME")), "", dr("CUST_NAME"))
                TbxTNAME.Text = IIf(IsDBNull(dr("THAI_NAME")), "", dr("THAI_NAME"))
                TbxADDRESS1.Text = IIf(IsDBNull(dr("ADDRESS1")), "", dr("ADDRESS1"))
                TbxADDRESS2.Text = IIf(IsDBNull(dr("ADDRESS2")), "", dr("ADDRESS2"))
                TbxRemark.Text = IIf(IsDBNull(dr("REMARK")), "", dr("REMARK"))
                CbxCOMMISSION.Checked = IIf(dr("COMMISSION_FLAG").ToString = "*", True, False)
                CbxScrap.Checked = IIf(dr("SCRAP_FLAG").ToString = "*", True, False)
                chkSalePart.Checked = IIf(dr("SALE_PART_FLAG").ToString = "*", True, False)


                TbxTAMT.Text = IIf(IsDBNull(dr("INV_AMT")), "", dr("INV_AMT"))
                TbxVAT.Text = IIf(IsDBNull(dr("VAT_AMT")), "", dr("VAT_AMT"))
                TbxTTOTAL.Text = IIf(IsDBNull(dr("TOTAL_AMT")), "", dr("TOTAL_AMT"))
                'จำเป็นต้องใช้เพื่อเอาไป เทียบ เพื่อหา creditUse และการเสีบ flag
                TBXOLDINVAMT.Text = IIf(IsDBNull(dr("TOTAL_AMT")), "", dr("TOTAL_AMT"))
                ' DEPOSIT_AMT is already ISNULL'd in the query, so the box always gets a number.
                TbxDeposit.Text = IIf(IsDBNull(dr("DEPOSIT_AMT")), "0.00", dr("DEPOSIT_AMT"))
                ' SUBTOTAL_AMT is amount plus deposit, e.g. 1000 + 200 = 1200. Unlike the other
                ' amounts, it is not reformatted below.
                TbxTotal.Text = IIf(IsDBNull(dr("SUBTOTAL_AMT")), "", dr("SUBTOTAL_AMT"))
                TbxUpdateUser.Text = IIf(IsDBNull(dr("USER_ID")), "", dr("USER_ID"))
                TbxUpdateTime.Text = IIf(IsDBNull(dr("UPDATE_DATE")), "", dr("UPDATE_DATE"))

                dr.Close()

                Dim sqlselect As String

                sqlselect = " SELECT INV_NO, ITEM, DESCRPT, INV_AMT, INV_QTY, INV_PRICE " & _
                            " FROM CS_GEN_INVOICE_ITEM " & _
                            " WHERE INV_NO = '" & TbxINV_NO.Text.Replace("'", "''") & "' " & _
                            " ORDER BY INV_NO, ITEM "

                ShowTable(sqlselect, sqlconn)

            Else

                ' No match means a new invoice, so the VAT number defaults to the typed invoice
                ' number.
                TbxVAT_NO.Text = TbxINV_NO.Text

                MsgBox("ไม่พบ INVOICE-NO นี้")
                ' Like is case-sensitive under the default binary compare, so "GI001" is rejected
                ' but "gi001" is not. The message says numbers must not look like system-generated
                ' ones and asks for a new number.
                If TbxINV_NO.Text.Trim Like "GI*" Then
                    MsgBox("รูปแบบหมายเลขใบแจ้งหนี้ห้ามเหมือนกับหมายเลขที่ระบบสร้างให้" & ControlChars.CrLf & "กรุณากรอกหมายเลขใบแจ้งหนี้ใหม่")
                    TbxINV_NO.Text = ""
                    TbxVAT_NO.Text = ""
                    TbxINV_NO.Focus()
                End If

                Me.BtnUpdate.Enabled = True


            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        If TbxVAT_RATE.Text <> "" Then
            Dim vatRate As Double = Double.Parse(TbxVAT_RATE.Text)
            TbxVAT_RATE.Text = vatRate.ToString("0.00")
        End If

        If TbxVAT.Text <> "" Then
            Dim vat As Double = Double.Parse(TbxVAT.Text)
            TbxVAT.Text = vat.ToString("0.00")
        End If

        If TbxTAMT.Text <> "" Then
            Dim TotalAMT As Double = Double.Parse(TbxTAMT.Text)
            TbxTAMT.Text = TotalAMT.ToString("0.00")
        End If


        If TbxTTOTAL.Text <> "" Then
            Dim TTotal As Double = Double.Parse(TbxTTOTAL.Text)
            TbxTTOTAL.Text = TTotal.ToString("0.00")
            ' Keeps the old-total field in the same two-decimal form as the displayed total.
            TBXOLDINVAMT.Text = TTotal.ToString("0.00")

        End If

        If TbxDeposit.Text <> "" Then
            Dim Deposit As Double = Double.Parse(TbxDeposit.Text)
            TbxDeposit.Text = Deposit.ToString("0.00")
        End If

        ' Also runs after a not-found lookup, with whatever customer code the screen then holds.
        LoadCredit(TbxCUST_CODE.Text.Trim, "FALSE")

    End Sub

End Class
