' Looks up invoice data over the shared sqlconn connection and recalculates per-row and form-wide
' amounts in the form's DevExpress text editors. InvNoBoxCheck fills one row's boxes from an
' invoice lookup. CalPrice1 derives a row's change amount from its pricing unit and passes it to
' CalPrice2, which builds the row's new amount and refreshes the VAT and grand total.
' CalTotalOldAmt sums the stored amounts of the distinct invoice numbers in the ten row boxes.
' GetVatNO returns an invoice's VAT number unless the invoice is cancelled. InvNoBoxCheck and
' GetVatNO open and close sqlconn themselves, but SelectOldAmount runs on it as passed, so
' CalTotalOldAmt needs the connection already open.
Imports DevExpress.XtraEditors
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the old amount of each distinct invoice number in rows A01 to A10. Each row is compared
    ''' only with the rows before it, so the first occurrence is counted and later repeats are
    ''' skipped. For example, rows 1 = "A", 2 = "B" and 3 = "A", with amounts 100 and 50, give 150.
    ''' The comparison uses the raw Text while the lookup uses the trimmed text, so "A" and "A "
    ''' count as different invoices.
    ''' </summary>
    Private Function CalTotalOldAmt() As Double
        Dim total As Double = 0.0
        ' An empty row is skipped without a query.
        If Not TbxA01_INVNO.Text = "" Then
            total += Double.Parse(SelectOldAmount(sqlconn, TbxA01_INVNO.Text.Trim()))
        End If
        If Not TbxA02_INVNO.Text = "" Then
            If Not TbxA02_INVNO.Text = TbxA01_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA02_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA03_INVNO.Text = "" Then
            If Not TbxA03_INVNO.Text = TbxA01_INVNO.Text And Not TbxA03_INVNO.Text = TbxA02_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA03_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA04_INVNO.Text = "" Then
            If Not TbxA04_INVNO.Text = TbxA01_INVNO.Text And Not TbxA04_INVNO.Text = TbxA02_INVNO.Text And Not TbxA04_INVNO.Text = TbxA03_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA04_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA05_INVNO.Text = "" Then
            If Not TbxA05_INVNO.Text = TbxA01_INVNO.Text And Not TbxA05_INVNO.Text = TbxA02_INVNO.Text And Not TbxA05_INVNO.Text = TbxA03_INVNO.Text And Not TbxA05_INVNO.Text = TbxA04_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA05_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA06_INVNO.Text = "" Then
            If Not TbxA06_INVNO.Text = TbxA01_INVNO.Text And Not TbxA06_INVNO.Text = TbxA02_INVNO.Text And Not TbxA06_INVNO.Text = TbxA03_INVNO.Text And Not TbxA06_INVNO.Text = TbxA04_INVNO.Text And Not TbxA06_INVNO.Text = TbxA05_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA06_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA07_INVNO.Text = "" Then
            If Not TbxA07_INVNO.Text = TbxA01_INVNO.Text And Not TbxA07_INVNO.Text = TbxA02_INVNO.Text And Not TbxA07_INVNO.Text = TbxA03_INVNO.Text And Not TbxA07_INVNO.Text = TbxA04_INVNO.Text And Not TbxA07_INVNO.Text = TbxA05_INVNO.Text And Not TbxA07_INVNO.Text = TbxA06_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA07_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA08_INVNO.Text = "" Then
            If Not TbxA08_INVNO.Text = TbxA01_INVNO.Text And Not TbxA08_INVNO.Text = TbxA02_INVNO.Text And Not TbxA08_INVNO.Text = TbxA03_INVNO.Text And Not TbxA08_INVNO.Text = TbxA04_INVNO.Text And Not TbxA08_INVNO.Text = TbxA05_INVNO.Text And Not TbxA08_INVNO.Text = TbxA06_INVNO.Text And Not TbxA08_INVNO.Text = TbxA07_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA08_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA09_INVNO.Text = "" Then
            If Not TbxA09_INVNO.Text = TbxA01_INVNO.Text And Not TbxA09_INVNO.Text = TbxA02_INVNO.Text And Not TbxA09_INVNO.Text = TbxA03_INVNO.Text And Not TbxA09_INVNO.Text = TbxA04_INVNO.Text And Not TbxA09_INVNO.Text = TbxA05_INVNO.Text And Not TbxA09_INVNO.Text = TbxA06_INVNO.Text And Not TbxA09_INVNO.Text = TbxA07_INVNO.Text And Not TbxA09_INVNO.Text = TbxA08_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA09_INVNO.Text.Trim()))
            End If
        End If
        If Not TbxA10_INVNO.Text = "" Then
            If Not TbxA10_INVNO.Text = TbxA01_INVNO.Text And Not TbxA10_INVNO.Text = TbxA02_INVNO.Text And Not TbxA10_INVNO.Text = TbxA03_INVNO.Text And Not TbxA10_INVNO.Text = TbxA04_INVNO.Text And Not TbxA10_INVNO.Text = TbxA05_INVNO.Text And Not TbxA10_INVNO.Text = TbxA06_INVNO.Text And Not TbxA10_INVNO.Text = TbxA07_INVNO.Text And Not TbxA10_INVNO.Text = TbxA08_INVNO.Text And Not TbxA10_INVNO.Text = TbxA09_INVNO.Text Then
                total += Double.Parse(SelectOldAmount(sqlconn, TbxA10_INVNO.Text.Trim()))
            End If
        End If

        ' If every row is empty, no query runs and the total is 0.
        Return total
    End Function


    ''' <summary>
    ''' Reads an invoice amount from either the regular or the general invoice table. Only the first
    ''' returned row is used, so a number present in both tables contributes once.
    ''' </summary>
    Private Function SelectOldAmount(ByVal sqlconnection As SqlClient.SqlConnection, ByVal invNo As String) As Double
        Try
            Dim query As SqlClient.SqlCommand
            query = sqlconnection.CreateCommand
            query.CommandText = " SELECT INV_NO, INV_AMT FROM CS_INVOICE WHERE INV_NO = @INV_NO " & _
                                " UNION ALL " & _
                                " SELECT INV_NO, INV_AMT FROM CS_GEN_INVOICE WHERE INV_NO = @INV_NO "
            query.Parameters.AddWithValue("@INV_NO", invNo)
            Dim rsOld As SqlClient.SqlDataReader
            ' The connection is used as passed and is not opened here. If the query throws, the
            ' message shows and the error is passed on to the caller.
            rsOld = query.ExecuteReader
            If rsOld.Read = True Then
                ' The amount is read as text and converted to the Double return value.
                SelectOldAmount = rsOld.Item("INV_AMT").ToString
            Else
                ' A number found in neither table gives zero rather than an error, so it adds
                ' nothing to CalTotalOldAmt.
                SelectOldAmount = "0.00"
            End If
            ' The reader is closed before returning so the same connection can run the next row's
            ' query.
            rsOld.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Applies the change total to the old total by note type. With an old total of 1000 and a
    ''' change of 200, RdbDN gives 1200 and RdbCN gives 800. If neither button is checked, no Return
    ''' runs and the function yields 0.
    ''' </summary>
    Private Function CalTotalNewAmt() As Double
        If RdbDN.Checked = True Then
            Return Double.Parse(CalTotalOldAmt()) + Double.Parse(CalTotalChangeAmt())
        ElseIf RdbCN.Checked = True Then
            Return Double.Parse(CalTotalOldAmt()) - Double.Parse(CalTotalChangeAmt())
        End If
    End Function
    'คำนวณภาษี
    Private Sub CalAllTotalAmt()
        ' VAT is the change total times the rate over 100. Val turns a blank or non-numeric rate
        ' into 0. For example, 1000.00 at a rate of 7 gives 70.00 VAT and a total of 1070.00.
        Dim AllAmt As Decimal = CalTotalChangeAmt()
        Dim VatAmt As Decimal = CDec(AllAmt * Val(TbxVAT_RATE.Text) / 100)
        TbxVATAmt.Text = NumToString2Decimal(VatAmt)
        TbxTOTALAmt.Text = Decimal.Add(AllAmt, VatAmt).ToString("0.00")
    End Sub
    'คำนวณมูลค่าใหม่จาก PCS KGS LOT
    Private Sub CalPrice1(ByVal QtyBox As TextEdit, ByVal WtBox As TextEdit, ByVal PRCBox As TextEdit, ByVal PriceBox As TextEdit,
                          ByVal OldAmtBox As TextEdit, ByVal NewAmtBox As TextEdit, ByVal ChangeAmtBox As TextEdit, ByVal CallerBox As TextEdit)
        ' Without a pricing unit nothing is computed and CalPrice2 is not called. Empty price,
        ' quantity or weight boxes count as 0.
        If Not PRCBox.Text = "" Then
            ' PCS multiplies price by quantity, so 12.5 × 4 gives "50.00".
            If PRCBox.Text = "PCS" Then
                ChangeAmtBox.Text = (Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)) * Double.Parse(IIf(QtyBox.Text = "", "0", QtyBox.Text))).ToString("0.00")
            ElseIf PRCBox.Text = "KGS" Then
                ' KGS multiplies price by weight instead of quantity.
                ChangeAmtBox.Text = (Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)) * Double.Parse(IIf(WtBox.Text = "", "0", WtBox.Text))).ToString("0.00")
            ElseIf PRCBox.Text = "LOT" Then
                ' LOT takes the price as the whole change amount, without the two-decimal
                ' formatting the other units get.
                ChangeAmtBox.Text = CStr(Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)))
            End If
            ' This is also reached when PRCBox holds an unrecognised unit, in which case the
            ' change box keeps its old value.
            CalPrice2(OldAmtBox, NewAmtBox, ChangeAmtBox, CallerBox)
        End If
    End Sub
    'คำนวณมูลค่าใหม่
    Private Sub CalPrice2(ByVal OldAmtBox As TextEdit, ByVal NewAmtBox As TextEdit, ByVal ChangeAmtBox As TextEdit, ByVal CallerBox As TextEdit)
        ' A note type must be chosen first. Otherwise no row or total is changed.
        If RdbDN.Checked = False And RdbCN.Checked = False Then
            MsgBox("Please Select Type_Note")
            Exit Sub
        End If

        Dim TotalAmt As Double
        Dim MDC As Double
        ' If the new amount box is empty, TotalAmt stays 0 and "0.00" is written below.
        If Not NewAmtBox.Text = "" Then
            If RdbDN.Checked = True Then
                ' Debit case: new = old + change. MDC then equals the change, so old 100 with
                ' change 30 gives new 130 and MDC 30. Only a negative change makes MDC negative.
                TotalAmt = Val(ChangeAmtBox.Text) + Val(OldAmtBox.Text)
                MDC = Double.Parse(IIf(TotalAmt = 0, "0", TotalAmt)) - Double.Parse(IIf(OldAmtBox.Text = "", "0", OldAmtBox.Text))
                If MDC < 0 Then
                    MsgBox("มูลค่าเก่ามากกว่ามูลค่าใหม่ไม่ได้")
                    CallerBox.Focus()
                    ' Leaving here skips writing the new amount and refreshing the totals, so the
                    ' row keeps its previous values.
                    Exit Sub
                End If
            ElseIf RdbCN.Checked = True Then
                ' Credit case: new = old − change. MDC = old − new, which again equals the change.
                ' For example, old 100 with change 30 gives new 70, and a negative change is
                ' rejected.
                TotalAmt = Val(OldAmtBox.Text) - Val(ChangeAmtBox.Text)
                MDC = Double.Parse(IIf(OldAmtBox.Text = "", "0", OldAmtBox.Text)) - Double.Parse(IIf(TotalAmt = 0, "0", TotalAmt))
                If MDC < 0 Then
                    MsgBox("มูลค่าใหม่มากกว่ามูลค่าเก่าไม่ได้")
                    CallerBox.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' After the row is written, the quantity, weight, VAT and grand totals are recomputed with
        ' the same VAT formula as CalAllTotalAmt.
        NewAmtBox.Text = TotalAmt.ToString("0.00")
        CalTotalQty()
        CalTotalWt()
        Dim AllAmt As Double = CalTotalChangeAmt()
        Dim VatAmt As Decimal = CDec(CDec(AllAmt) * Val(TbxVAT_RATE.Text) / 100)
        TbxVATAmt.Text = NumToString2Decimal(VatAmt)
        TbxTOTALAmt.Text = (AllAmt + VatAmt).ToString("0.00")
    End Sub

    ''' <summary>
    ''' Fills one row's boxes from the invoice in InvNoBox. An empty invoice clears the row.
    ''' Otherwise the query chosen depends on whether a size was picked. Price, new amount and
    ''' change are reset to 0.00, so the user enters them after the lookup.
    ''' </summary>
    Private Sub InvNoBoxCheck(ByVal InvNoBox As TextEdit, ByVal DoNoBox As TextEdit, ByVal MatCodeBox As String, ByVal MatSizeBox As String, ByVal QtyBox As TextEdit, ByVal WtBox As TextEdit, ByVal PRCBox As TextEdit, ByVal PriceBox As TextEdit, ByVal OldAmtBox As TextEdit, ByVal NewAmtBox As TextEdit, ByVal ChangeAmtBox As TextEdit)
        Dim PRC_TYPE As String = ""
        If InvNoBox.Text = "" Then
            DoNoBox.Text = ""
            ' MatCodeBox and MatSizeBox are passed by value, so these assignments only change the
            ' local copies. A cleared invoice runs no lookup; only the totals are recomputed.
            MatCodeBox = "NONE"
            MatSizeBox = "NONE"
            QtyBox.Text = ""
            WtBox.Text = ""
            PRCBox.Text = ""
            PriceBox.Text = ""
            OldAmtBox.Text = ""
            NewAmtBox.Text = ""
            ChangeAmtBox.Text = ""
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
            Exit Sub
        End If
        'ถ้ายังไม่เลือก ไซด์
        If MatSizeBox = "NONE" Then
            ' Opens the shared connection here. Finally closes it on success, on a caught error
            ' and on Exit Sub.
            Try
                sqlconn.Open()
                Dim rd As SqlClient.SqlCommand
                rd = sqlconn.CreateCommand
                ' Limits the lookup to transaction type '1' and the branch whose CS_ACCOUNT_BRANCH
                ' row has USE_FLAG '*'. Quantity, weight and amount are summed per invoice, price
                ' type and material. Only the first grouped row is read.
                rd.CommandText = "SELECT INV.INV_NO, INVI.PRC_TYPE, SUM(INVI.INV_AMT) INV_AMT, INV.BOI, SUM(INVI.INV_QTY) T_QTY, SUM(INVI.INV_WT) T_WT, INV.CANCEL_FLAG, INVI.MAT_CODE, INVI.SIZE " & _
                                 " FROM CS_INVOICE INV, CS_INVOICE_ITEM INVI, CS_INVOICE_NEW INVN " & _
                                 " WHERE(INV.INV_NO = INVN.TRANS_NO) AND INV.INV_NO = INVI.INV_NO " & _
                                 " AND INVN.TRANS_TYPE = '1' " & _
                                 " AND INV.INV_NO = @INV_NO AND INVI.MAT_CODE = @MAT_CODE AND INVI.SIZE IS NULL " & _
                                 " AND INVN.BRANCH_CODE = (SELECT ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*')" & _
                                 " GROUP BY INV.INV_NO, INVI.PRC_TYPE,INV.BOI, INV.CANCEL_FLAG, INVI.MAT_CODE, INVI.SIZE" & _
                                 " ORDER BY INV.INV_NO,INVI.MAT_CODE, INVI.SIZE "
                rd.Parameters.AddWithValue("@INV_NO", InvNoBox.Text)
                rd.Parameters.AddWithValue("@MAT_CODE", MatCodeBox)
                Dim rs As SqlClient.SqlDataReader
                rs = rd.ExecuteReader
                ' On a match, the row is filled from the grouped values, and the price type code
                ' is kept for the unit mapping below.
                If rs.Read = True Then
                    InvNoBox.Text = rs.Item("INV_NO").ToString
                    DoNoBox.Text = rs.Item("BOI").ToString
                    QtyBox.Text = rs.Item("T_QTY").ToString
                    WtBox.Text = rs.Item("T_WT").ToString
                    PRC_TYPE = rs.Item("PRC_TYPE").ToString
                    PriceBox.Text = "0.00"
                    OldAmtBox.Text = rs.Item("INV_AMT").ToString
                    NewAmtBox.Text = "0.00"
                    ChangeAmtBox.Text = "0.00"
                Else
                    ' With no match, the row is zeroed and PRCBox is cleared, so a later CalPrice1
                    ' call for this row does nothing.
                    QtyBox.Text = "0.000"
                    WtBox.Text = "0.000"
                    PRCBox.Text = ""
                    PriceBox.Text = "0.00"
                    OldAmtBox.Text = "0.00"
                    NewAmtBox.Text = "0.00"
                    ChangeAmtBox.Text = "0.00"
                    MsgBox("THIS SIZE DATA NOT FOUND!!!")
                End If

                'PRC_TYPE
                If Not PRC_TYPE = "" Then
                    If PRC_TYPE = "1" Then
                        PRCBox.Text = "PCS"
                    ElseIf PRC_TYPE = "2" Then
                        PRCBox.Text = "KGS"
                    ElseIf PRC_TYPE = "3" Then
                        PRCBox.Text = "LOT"
                    End If
                End If
                ' The form totals are refreshed whether or not the lookup matched.
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()

            Catch ex As Exception
                ' On any database error, the message is shown and focus returns to the invoice
                ' box. The row may be left partly filled.
                MsgBox(ex.Message)
                InvNoBox.Focus()
                Exit Sub
            Finally
                sqlconn.Close()
            End Try
        Else
            Try
                sqlconn.Open()
                Dim rd As SqlClient.SqlCommand

                rd = sqlconn.CreateCommand

                ' Same query as the size-less branch, except that SIZE must equal the chosen size.
                rd.CommandText = "SELECT INV.INV_NO, INVI.PRC_TYPE, SUM(INVI.INV_AMT) INV_AMT, INV.BOI, SUM(INVI.INV_QTY) T_QTY, SUM(INVI.INV_WT) T_WT, INV.CANCEL_FLAG, INVI.MAT_CODE, INVI.SIZE " & _
                                 " FROM CS_INVOICE INV, CS_INVOICE_ITEM INVI, CS_INVOICE_NEW INVN " & _
                                 " WHERE(INV.INV_NO = INVN.TRANS_NO) AND INV.INV_NO = INVI.INV_NO " & _
                                 " AND INVN.TRANS_TYPE = '1' " & _
                                 " AND INV.INV_NO = @INV_NO AND INVI.SIZE = @MAT_SIZE " & _
                                 " AND INVI.MAT_CODE = @MAT_CODE AND INVN.BRANCH_CODE = (SELECT ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*')" & _
                                 " GROUP BY INV.INV_NO, INVI.PRC_TYPE,INV.BOI, INV.CANCEL_FLAG, INVI.MAT_CODE, INVI.SIZE" & _
                                 " ORDER BY INV.INV_NO,INVI.MAT_CODE, INVI.SIZE "
                rd.Parameters.AddWithValue("@INV_NO", InvNoBox.Text)
                rd.Parameters.AddWithValue("@MAT_CODE", MatCodeBox)
                rd.Parameters.AddWithValue("@MAT_SIZE", MatSizeBox)
                Dim rs As SqlClient.SqlDataReader
                rs = rd.ExecuteReader
                If rs.Read = True Then
                    InvNoBox.Text = rs.Item("INV_NO").ToString
                    DoNoBox.Text = rs.Item("BOI").ToString
                    QtyBox.Text = rs.Item("T_QTY").ToString
                    WtBox.Text = rs.Item("T_WT").ToString
                    PRC_TYPE = rs.Item("PRC_TYPE").ToString
                    PriceBox.Text = "0.00"
                    OldAmtBox.Text = rs.Item("INV_AMT").ToString
                    NewAmtBox.Text = "0.00"
                    ChangeAmtBox.Text = "0.00"
                Else
                    QtyBox.Text = "0.000"
                    WtBox.Text = "0.000"
                    PRCBox.Text = ""
                    PriceBox.Text = "0.00"
                    OldAmtBox.Text = "0.00"
                    NewAmtBox.Text = "0.00"
                    ChangeAmtBox.Text = "0.00"
                    MsgBox("THIS SIZE DATA NOT FOUND!!!")
                End If

                'PRC_TYPE
                If Not PRC_TYPE = "" Then
                    If PRC_TYPE = "1" Then
                        PRCBox.Text = "PCS"
                    ElseIf PRC_TYPE = "2" Then
                        PRCBox.Text = "KGS"
                    ElseIf PRC_TYPE = "3" Then
                        PRCBox.Text = "LOT"
                    End If
                End If
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()

            Catch ex As Exception
                MsgBox(ex.Message)
                InvNoBox.Focus()
                Exit Sub
            Finally
                sqlconn.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Searches regular invoices (transaction type '1', number taken from BOI) and general invoices
    ''' (type '2', VAT_NO) for the current branch, and uses the first row. A cancelled invoice, a
    ''' missing invoice and a database error all show a message and return "". Callers therefore
    ''' cannot tell these cases apart and should treat "" as "no usable number".
    ''' </summary>
    Private Function GetVatNO(ByVal invNo As String) As String
        Try
            sqlconn.Open()
            Dim Command As SqlClient.SqlCommand
            Command = sqlconn.CreateCommand
            Command.CommandText = " SELECT A.INV_NO, A.VAT_NO, A.CANCEL_FLAG " & _
                                  " FROM ( " & _
                                  "   SELECT INV.INV_NO [INV_NO], INV.BOI [VAT_NO], INV.CANCEL_FLAG [CANCEL_FLAG] " & _
                                  "   FROM CS_INVOICE INV, CS_INVOICE_ITEM INVI, CS_INVOICE_NEW INVN " & _
                                  "   WHERE INV.INV_NO = INVN.TRANS_NO " & _
                                  "   AND INV.INV_NO = INVI.INV_NO " & _
                                  "   AND (INVN.TRANS_TYPE = '1') " & _
                                  "   AND INV.INV_NO = @INV_NO " & _
                                  "   AND INVN.BRANCH_CODE = (SELECT ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*') " & _
                                  "   UNION " & _
                                  "   SELECT G.INV_NO [INV_NO], G.VAT_NO [VAT_NO], G.CANCEL_FLAG [CANCEL_FLAG] " & _
                                  "   FROM CS_INVOICE_NEW INVN, CS_GEN_INVOICE G, CS_GEN_INVOICE_ITEM GI " & _
                                  "   WHERE INVN.TRANS_NO = G.INV_NO " & _
                                  "      AND G.INV_NO = GI.INV_NO " & _
                                  "      AND INVN.TRANS_TYPE = '2' " & _
                                  "      AND G.INV_NO = @INV_NO " & _
                                  "      AND INVN.BRANCH_CODE = (SELECT ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*') " & _
                                  " ) A " & _
                                  " ORDER BY INV_NO "
            Command.Parameters.AddWithValue("@INV_NO", invNo)
            Dim rs As SqlClient.SqlDataReader
            rs = Command.ExecuteReader
            If rs.Read Then
                ' A CANCEL_FLAG of "*" marks the invoice as cancelled, so no number is returned.
                If rs("CANCEL_FLAG").ToString = "*" Then
                    MsgBox("Invoice นี้ถูกยกเลิกไปแล้ว")
                    Return ""
                Else
                    Return rs("VAT_NO").ToString
                End If
            Else
                MsgBox("ไม่พบ Invoice นี้")
                Return ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after the Return statements inside Try, so the connection is always
            ' closed.
            sqlconn.Close()
        End Try
        ' Reached only after an exception has been caught and shown.
        Return ""
    End Function

End Class
