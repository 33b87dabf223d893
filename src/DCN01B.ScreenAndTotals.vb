' Resets a form with ten identical item rows (A01 to A10), looks up data from the database, and
' recomputes column totals from those rows. ClearScreen empties every header, row and total field
' and re-enables each row's spec and size combos. It then asks GetVAT_Rate for a default rate,
' which is "0.00" because the customer code was already cleared. IsCustInvoice and GetVAT_Rate
' share the form-level sqlconn, opening it and closing it in Finally, so it must be closed when
' either is called. The three CalTotal methods parse each row's text into a Double, treating an
' empty box as zero.
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Sub ClearScreen()


        ' The en-US culture fixes the Gregorian calendar and the "/" separator, so the date text
        ' looks the same whatever the machine's regional settings are.
        Me.TbxDC_DATE.Text = Date.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        Me.TbxVAT_NO.Text = ""
        Me.ChkShowTotalFlag.Checked = False
        Me.CbxCONSIGN_FLAG.Checked = False
        Me.CbxNIL.Checked = False

        Me.TbxCUST_CODE.Text = ""
        Me.TbxCUST_NAME.Text = ""
        Me.TbxVAT_RATE.Text = Me.GetVAT_Rate()
        Me.TbxTNAME.Text = ""
        Me.TbxADDRESS1.Text = ""
        Me.TbxADDRESS2.Text = ""
        Me.TbxDESCRPT1.Text = ""
        Me.TbxDESCRPT2.Text = ""
        Me.RdbDN.Enabled = True
        Me.RdbCN.Enabled = True


        ' Each of the ten rows has the same eleven fields cleared. A row added to the form needs
        ' its own block here.
        Me.TbxA01_INVNO.Text = ""
        Me.TbxA01_DONO.Text = ""
        Me.CboA01_Spec.Text = ""
        Me.CboA01_Size.Text = ""
        Me.TbxA01_QTY.Text = ""
        Me.TbxA01_WT.Text = ""
        Me.TbxA01_PRC.Text = ""
        Me.TbxA01_PRICE.Text = ""
        Me.TbxA01_OAMT.Text = ""
        Me.TbxA01_NAMT.Text = ""
        Me.TbxA01_CAMT.Text = ""
        Me.TbxA02_INVNO.Text = ""
        Me.TbxA02_DONO.Text = ""
        Me.CboA02_Spec.Text = ""
        Me.CboA02_Size.Text = ""
        Me.TbxA02_QTY.Text = ""
        Me.TbxA02_WT.Text = ""
        Me.TbxA02_PRC.Text = ""
        Me.TbxA02_PRICE.Text = ""
        Me.TbxA02_OAMT.Text = ""
        Me.TbxA02_NAMT.Text = ""
        Me.TbxA02_CAMT.Text = ""
        Me.TbxA03_INVNO.Text = ""
        Me.TbxA03_DONO.Text = ""
        Me.CboA03_Spec.Text = ""
        Me.CboA03_Size.Text = ""
        Me.TbxA03_QTY.Text = ""
        Me.TbxA03_WT.Text = ""
        Me.TbxA03_PRC.Text = ""
        Me.TbxA03_PRICE.Text = ""
        Me.TbxA03_OAMT.Text = ""
        Me.TbxA03_NAMT.Text = ""
        Me.TbxA03_CAMT.Text = ""
        Me.TbxA04_INVNO.Text = ""
        Me.TbxA04_DONO.Text = ""
        Me.CboA04_Spec.Text = ""
        Me.CboA04_Size.Text = ""
        Me.TbxA04_QTY.Text = ""
        Me.TbxA04_WT.Text = ""
        Me.TbxA04_PRC.Text = ""
        Me.TbxA04_PRICE.Text = ""
        Me.TbxA04_OAMT.Text = ""
        Me.TbxA04_NAMT.Text = ""
        Me.TbxA04_CAMT.Text = ""
        Me.TbxA05_INVNO.Text = ""
        Me.TbxA05_DONO.Text = ""
        Me.CboA05_Spec.Text = ""
        Me.CboA05_Size.Text = ""
        Me.TbxA05_QTY.Text = ""
        Me.TbxA05_WT.Text = ""
        Me.TbxA05_PRC.Text = ""
        Me.TbxA05_PRICE.Text = ""
        Me.TbxA05_OAMT.Text = ""
        Me.TbxA05_NAMT.Text = ""
        Me.TbxA05_CAMT.Text = ""
        Me.TbxA06_INVNO.Text = ""
        Me.TbxA06_DONO.Text = ""
        Me.CboA06_Spec.Text = ""
        Me.CboA06_Size.Text = ""
        Me.TbxA06_QTY.Text = ""
        Me.TbxA06_WT.Text = ""
        Me.TbxA06_PRC.Text = ""
        Me.TbxA06_PRICE.Text = ""
        Me.TbxA06_OAMT.Text = ""
        Me.TbxA06_NAMT.Text = ""
        Me.TbxA06_CAMT.Text = ""
        Me.TbxA07_INVNO.Text = ""
        Me.TbxA07_DONO.Text = ""
        Me.CboA07_Spec.Text = ""
        Me.CboA07_Size.Text = ""
        Me.TbxA07_QTY.Text = ""
        Me.TbxA07_WT.Text = ""
        Me.TbxA07_PRC.Text = ""
        Me.TbxA07_PRICE.Text = ""
        Me.TbxA07_OAMT.Text = ""
        Me.TbxA07_NAMT.Text = ""
        Me.TbxA07_CAMT.Text = ""
        Me.TbxA08_INVNO.Text = ""
        Me.TbxA08_DONO.Text = ""
        Me.CboA08_Spec.Text = ""
        Me.CboA08_Size.Text = ""
        Me.TbxA08_QTY.Text = ""
        Me.TbxA08_WT.Text = ""
        Me.TbxA08_PRC.Text = ""
        Me.TbxA08_PRICE.Text = ""
        Me.TbxA08_OAMT.Text = ""
        Me.TbxA08_NAMT.Text = ""
        Me.TbxA08_CAMT.Text = ""
        Me.TbxA09_INVNO.Text = ""
        Me.TbxA09_DONO.Text = ""
        Me.CboA09_Spec.Text = ""
        Me.CboA09_Size.Text = ""
        Me.TbxA09_QTY.Text = ""
        Me.TbxA09_WT.Text = ""
        Me.TbxA09_PRC.Text = ""
        Me.TbxA09_PRICE.Text = ""
        Me.TbxA09_OAMT.Text = ""
        Me.TbxA09_NAMT.Text = ""
        Me.TbxA09_CAMT.Text = ""
        Me.TbxA10_INVNO.Text = ""
        Me.TbxA10_DONO.Text = ""
        Me.CboA10_Spec.Text = ""
        Me.CboA10_Size.Text = ""
        Me.TbxA10_QTY.Text = ""
        Me.TbxA10_WT.Text = ""
        Me.TbxA10_PRC.Text = ""
        Me.TbxA10_PRICE.Text = ""
        Me.TbxA10_OAMT.Text = ""
        Me.TbxA10_NAMT.Text = ""
        Me.TbxA10_CAMT.Text = ""


        ' With every row now empty, the CalTotal methods would add up zeros, so these totals stay
        ' consistent with the rows until new values are entered.
        Me.TbxSUMAmt.Text = ""
        Me.TbxVATAmt.Text = ""
        Me.TbxTOTALAmt.Text = ""
        Me.TbxTQTY.Text = ""
        Me.TbxTWT.Text = ""
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

        ' Setting Text above only blanks what is displayed. This removes the drop-down choices
        ' themselves, so each list must be filled again before the user can pick from it.
        Me.CboA01_Spec.Properties.Items.Clear()
        Me.CboA01_Size.Properties.Items.Clear()
        Me.CboA02_Spec.Properties.Items.Clear()
        Me.CboA02_Size.Properties.Items.Clear()
        Me.CboA03_Spec.Properties.Items.Clear()
        Me.CboA03_Size.Properties.Items.Clear()
        Me.CboA04_Spec.Properties.Items.Clear()
        Me.CboA04_Size.Properties.Items.Clear()
        Me.CboA05_Spec.Properties.Items.Clear()
        Me.CboA05_Size.Properties.Items.Clear()
        Me.CboA06_Spec.Properties.Items.Clear()
        Me.CboA06_Size.Properties.Items.Clear()
        Me.CboA07_Spec.Properties.Items.Clear()
        Me.CboA07_Size.Properties.Items.Clear()
        Me.CboA08_Spec.Properties.Items.Clear()
        Me.CboA08_Size.Properties.Items.Clear()
        Me.CboA09_Spec.Properties.Items.Clear()
        Me.CboA09_Size.Properties.Items.Clear()
        Me.CboA10_Spec.Properties.Items.Clear()
        Me.CboA10_Size.Properties.Items.Clear()
        CboA01_Spec.Enabled = True
        CboA01_Size.Enabled = True
        CboA02_Spec.Enabled = True
        CboA02_Size.Enabled = True
        CboA03_Spec.Enabled = True
        CboA03_Size.Enabled = True
        CboA04_Spec.Enabled = True
        CboA04_Size.Enabled = True
        CboA05_Spec.Enabled = True
        CboA05_Size.Enabled = True
        CboA06_Spec.Enabled = True
        CboA06_Size.Enabled = True
        CboA07_Spec.Enabled = True
        CboA07_Size.Enabled = True
        CboA08_Spec.Enabled = True
        CboA08_Size.Enabled = True
        CboA09_Spec.Enabled = True
        CboA09_Size.Enabled = True
        CboA10_Spec.Enabled = True
        CboA10_Size.Enabled = True
        ' The per-row Desc boxes and Label3 start hidden after a reset. Other code must show them
        ' again when it needs them.
        TbxA01_Desc.Visible = False
        TbxA02_Desc.Visible = False
        TbxA03_Desc.Visible = False
        TbxA04_Desc.Visible = False
        TbxA05_Desc.Visible = False
        TbxA06_Desc.Visible = False
        TbxA07_Desc.Visible = False
        TbxA08_Desc.Visible = False
        TbxA09_Desc.Visible = False
        TbxA10_Desc.Visible = False
        Label3.Visible = False
    End Sub

    ''' <summary>
    ''' Returns True only when an invoice with this number exists in CS_INVOICE or CS_GEN_INVOICE
    ''' and the first row read has a CUST_CODE equal to custCode. A missing invoice, a different
    ''' customer or a database error all give False.
    ''' </summary>
    Private Function IsCustInvoice(ByVal custCode As String, ByVal InvNo As String) As Boolean
        Try
            ' The shared connection must be closed on entry. Finally closes it on every path,
            ' including the Return statements inside Try.
            sqlconn.Open()
            Dim sqlcmd As System.Data.SqlClient.SqlCommand = sqlconn.CreateCommand
            ' UNION removes duplicate rows, so an invoice stored in both tables under the same
            ' customer yields one row. Only the first row read is compared, and without ORDER BY
            ' the row order is not fixed.
            sqlcmd.CommandText = " SELECT A.INV_NO, A.CUST_CODE " & _
             " FROM ( " & _
                    "    SELECT I.INV_NO, I.CUST_CODE FROM CS_INVOICE I WHERE I.INV_NO = @inv_no " & _
                    "    UNION " & _
                    "    SELECT G.INV_NO, G.CUST_CODE FROM CS_GEN_INVOICE G WHERE G.INV_NO = @inv_no " & _
                " ) A "
            sqlcmd.Parameters.AddWithValue("@inv_no", InvNo)
            Dim reader As System.Data.SqlClient.SqlDataReader = sqlcmd.ExecuteReader
            If reader.Read Then
                ' The ToString applies to the literal, so this simply reads the CUST_CODE column.
                ' custCode is compared as given, without trimming or upper-casing, so callers must
                ' pass it in stored form. For example, "C001" against a stored "C001" gives True,
                ' and against "C002" gives False.
                If custCode = reader("CUST_CODE".ToString) Then
                    Return True
                Else
                    Return False
                End If
            Else
                ' No row means the number is in neither table.
                Return False
            End If
        Catch ex As Exception
            ' After the message, execution leaves the function without a Return, so the caller
            ' gets the Boolean default, False.
            MsgBox(ex.Message())
        Finally
            sqlconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the rate as text. A blank customer code gives "0.00" without a query. An unknown
    ''' code, or a query error after its message box, gives an empty string.
    ''' </summary>
    Private Function GetVAT_Rate() As String
        Dim vatRate As String = ""
        If Me.TbxCUST_CODE.Text.Trim() = "" Then
            vatRate = "0.00"
        Else
            Try
                sqlconn.Open()
                Dim sqlcmd As System.Data.SqlClient.SqlCommand = sqlconn.CreateCommand
                sqlcmd.CommandText = "select vat_rate from cs_customer where cust_code = @cust_code "
                ' The code is trimmed and upper-cased before the lookup, so an entry of " c001 "
                ' is sent as "C001".
                sqlcmd.Parameters.AddWithValue("@cust_code", Me.TbxCUST_CODE.Text.Trim().ToUpper())
                Dim reader As System.Data.SqlClient.SqlDataReader = sqlcmd.ExecuteReader
                If reader.Read Then
                    ' The text comes from the value's ToString, so its format follows the column
                    ' type. A NULL rate yields an empty string.
                    vatRate = reader("vat_rate").ToString()
                End If
            Catch ex As Exception
                MsgBox(ex.Message())
            Finally
                sqlconn.Close()
            End Try
        End If
        Return vatRate
    End Function

    ''' <summary>
    ''' Sums the ten quantity boxes into TbxTQTY. Only an exactly empty box is replaced by "0". Text
    ''' such as "abc" or a lone space makes Double.Parse throw, and nothing here catches it, so the
    ''' exception reaches the caller. Parsing follows the current culture.
    ''' </summary>
    Private Sub CalTotalQty()
        Dim Qty As Double = 0
        Qty += Double.Parse(IIf(TbxA01_QTY.Text = "", "0", TbxA01_QTY.Text))
        Qty += Double.Parse(IIf(TbxA02_QTY.Text = "", "0", TbxA02_QTY.Text))
        Qty += Double.Parse(IIf(TbxA03_QTY.Text = "", "0", TbxA03_QTY.Text))
        Qty += Double.Parse(IIf(TbxA04_QTY.Text = "", "0", TbxA04_QTY.Text))
        Qty += Double.Parse(IIf(TbxA05_QTY.Text = "", "0", TbxA05_QTY.Text))
        Qty += Double.Parse(IIf(TbxA06_QTY.Text = "", "0", TbxA06_QTY.Text))
        Qty += Double.Parse(IIf(TbxA07_QTY.Text = "", "0", TbxA07_QTY.Text))
        Qty += Double.Parse(IIf(TbxA08_QTY.Text = "", "0", TbxA08_QTY.Text))
        Qty += Double.Parse(IIf(TbxA09_QTY.Text = "", "0", TbxA09_QTY.Text))
        Qty += Double.Parse(IIf(TbxA10_QTY.Text = "", "0", TbxA10_QTY.Text))
        ' For example, rows of "2", "" and "1.5" give 3.5, which is shown as "3.500".
        TbxTQTY.Text = Qty.ToString("0.000")
    End Sub

    ''' <summary>
    ''' Same rules as CalTotalQty, applied to the weight boxes and written to TbxTWT. For example,
    ''' "0.25" and "0.5" total "0.750".
    ''' </summary>
    Private Sub CalTotalWt()
        Dim Wt As Double = 0
        Wt += Double.Parse(IIf(TbxA01_WT.Text = "", "0", TbxA01_WT.Text))
        Wt += Double.Parse(IIf(TbxA02_WT.Text = "", "0", TbxA02_WT.Text))
        Wt += Double.Parse(IIf(TbxA03_WT.Text = "", "0", TbxA03_WT.Text))
        Wt += Double.Parse(IIf(TbxA04_WT.Text = "", "0", TbxA04_WT.Text))
        Wt += Double.Parse(IIf(TbxA05_WT.Text = "", "0", TbxA05_WT.Text))
        Wt += Double.Parse(IIf(TbxA06_WT.Text = "", "0", TbxA06_WT.Text))
        Wt += Double.Parse(IIf(TbxA07_WT.Text = "", "0", TbxA07_WT.Text))
        Wt += Double.Parse(IIf(TbxA08_WT.Text = "", "0", TbxA08_WT.Text))
        Wt += Double.Parse(IIf(TbxA09_WT.Text = "", "0", TbxA09_WT.Text))
        Wt += Double.Parse(IIf(TbxA10_WT.Text = "", "0", TbxA10_WT.Text))
        TbxTWT.Text = Wt.ToString("0.000")
    End Sub

    ''' <summary>
    ''' Adds the ten CAMT boxes, so a negative amount reduces the sum. An empty box counts as zero,
    ''' and unparsable text throws to the caller. VAT and the grand total are not touched here, so
    ''' callers derive them from the returned value.
    ''' </summary>
    Private Function CalTotalChangeAmt() As Double
        Dim sumChangeAmt As Double = 0
        sumChangeAmt += Double.Parse(IIf(TbxA01_CAMT.Text = "", "0", TbxA01_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA02_CAMT.Text = "", "0", TbxA02_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA03_CAMT.Text = "", "0", TbxA03_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA04_CAMT.Text = "", "0", TbxA04_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA05_CAMT.Text = "", "0", TbxA05_CAMT.Text))

        sumChangeAmt += Double.Parse(IIf(TbxA06_CAMT.Text = "", "0", TbxA06_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA07_CAMT.Text = "", "0", TbxA07_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA08_CAMT.Text = "", "0", TbxA08_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA09_CAMT.Text = "", "0", TbxA09_CAMT.Text))
        sumChangeAmt += Double.Parse(IIf(TbxA10_CAMT.Text = "", "0", TbxA10_CAMT.Text))

        ' The box shows two decimals, but the returned value is unrounded. For example, a sum of
        ' 1.234 displays as "1.23" while 1.234 is returned.
        TbxSUMAmt.Text = sumChangeAmt.ToString("0.00")
        Return sumChangeAmt
    End Function

End Class
