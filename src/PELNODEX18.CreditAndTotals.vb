' Computes invoice totals, checks the customer's credit for the invoice form, and converts dates
' between dd/MM/yyyy and yyyy-MM-dd strings. CalTotalAmount_VAT sums the ten line amounts,
' subtracts the deposit and adds VAT from TbxVAT_RATE. It then calls LoadCredit, which reads the
' customer's outstanding amount and credit line and disables BtnUpdate when the invoice would
' exceed the line. All working state lives in the form's text boxes. Each database call opens and
' closes the shared sqlconn inside its own Try block. ClearScreen resets the form and re-enables
' BtnUpdate, which lifts any block LoadCredit set.
Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    Public Function ThDate2DBDate(ByVal ThDate As String) As String
        If ThDate = "" Then
            Return ""
        End If
        Dim Result As String = ""
        Dim tmp() As String
        Try
            ' Expects day/month/year, so dd/MM/yyyy becomes yyyy-MM-dd. With fewer than three
            ' parts, tmp(2) throws, the message is shown, and the still-empty Result is returned.
            tmp = ThDate.Split("/"c)
            Result = tmp(2) & "-" & tmp(1) & "-" & tmp(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    Private Sub LoadCredit(ByVal CustCode As String, ByVal NEWINVOICE As Boolean)
        Dim cmd As SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader

        Try
            sqlconn.Open()
            cmd = sqlconn.CreateCommand
            cmd.CommandText = "select DBO.GET_AR_AMT_BY_CUST(@CUST_CODE,@ORDER_DATE) CREDIT, ISNULL(CREDIT_LINE,0) CREDIT_LINE FROM CS_CUSTOMER " & _
                            "WHERE CUST_CODE = @CUST_CODE"
            cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)
            ' Today's date is formatted with the en-US culture so that the year is Gregorian
            ' whatever the machine's culture. It is then reordered to yyyy-MM-dd for the query.
            cmd.Parameters.AddWithValue("@ORDER_DATE", ThDate2DBDate(Date.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))))
            reader = cmd.ExecuteReader
            If reader.Read Then
                TbxCreditUse.Text = reader("CREDIT").ToString
                TBXBfCreditUse.Text = reader("CREDIT").ToString
                TbxCreditLine.Text = reader("CREDIT_LINE").ToString

                ' A new invoice passes only if the stored outstanding amount plus this invoice's
                ' total stays within the line. Exit Sub leaves TbxCreditUse at the stored figure,
                ' and Finally still closes the connection.
                If Val(TbxCreditUse.Text) + Val(TbxTTOTAL.Text) > Val(TbxCreditLine.Text) And NEWINVOICE = True Then
                    MsgBox("Customer's credit is over maximum credit line.")
                    BtnUpdate.Enabled = False
                    Exit Sub
                End If

                ' When editing, the invoice's old amount is already inside the stored figure, so
                ' it is swapped for the new total. For example, 1000 stored, 300 old and 500 new
                ' gives 1200, which fails against an 1100 line.
                TbxCreditUse.Text = NumToString2Decimal(Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTTOTAL.Text))
                If Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTTOTAL.Text) > Val(TbxCreditLine.Text) And NEWINVOICE = False Then
                    MsgBox("Customer's credit is over maximum credit line.")
                    BtnUpdate.Enabled = False
                End If
            Else
                MsgBox("This [Customer] not Found.")
                BtnUpdate.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Slices at fixed positions, so a non-empty input must have the dd/MM/yyyy shape and at least
    ''' ten characters. A shorter string throws, and nothing here catches it.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then
            Return ""
        Else
            Return ThaiDate.Substring(6, 4) & "-" & _
                                ThaiDate.Substring(3, 2) & "-" & _
                                ThaiDate.Substring(0, 2)
        End If
    End Function

    ''' <summary>
    ''' Takes characters 0-3 as the year, 5-6 as the month and 8-9 as the day. There is no empty
    ''' check, so an empty or short string throws.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Return DBDate.Substring(8, 2) & "/" & _
                            DBDate.Substring(5, 2) & "/" & _
                            DBDate.Substring(0, 4)
    End Function

    Private Sub ClearScreen()

        TbxVAT_NO.Text = ""
        TbxINV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        Hidden_InvDate.Text = ""
        TbxORDER_NO.Text = ""
        TbxCUST_CODE.Text = ""
        TbxCUST_NAME.Text = ""
        TbxTNAME.Text = ""
        TbxADDRESS1.Text = ""
        TbxADDRESS2.Text = ""
        TbxRemark.Text = ""
        ' Runs after TbxCUST_CODE has been cleared, so GetVAT_Rate takes its empty-code branch and
        ' returns 0.00 without a query.
        TbxVAT_RATE.Text = GetVAT_Rate()
        CbxCOMMISSION.Checked = False
        CbxScrap.Checked = False
        TbxDeposit.Text = ""
        TbxTotal.Text = ""
        TbxCreditLine.Text = ""
        TbxCreditUse.Text = ""
        TBXBfCreditUse.Text = ""
        TbxInvCreditUse.Text = ""
        TBXOLDINVAMT.Text = ""

        TbxA01_DESCRPT.Text = ""
        TbxA01_QTY.Text = ""
        TbxA01_Price.Text = ""
        TbxA01_AMT.Text = ""

        TbxA02_DESCRPT.Text = ""
        TbxA02_QTY.Text = ""
        TbxA02_Price.Text = ""
        TbxA02_AMT.Text = ""

        TbxA03_DESCRPT.Text = ""
        TbxA03_QTY.Text = ""
        TbxA03_Price.Text = ""
        TbxA03_AMT.Text = ""

        TbxA04_DESCRPT.Text = ""
        TbxA04_QTY.Text = ""
        TbxA04_Price.Text = ""
        TbxA04_AMT.Text = ""

        TbxA05_DESCRPT.Text = ""
        TbxA05_QTY.Text = ""
        TbxA05_Price.Text = ""
        TbxA05_AMT.Text = ""

        TbxA06_DESCRPT.Text = ""
        TbxA06_QTY.Text = ""
        TbxA06_Price.Text = ""
        TbxA06_AMT.Text = ""

        TbxA07_DESCRPT.Text = ""
        TbxA07_QTY.Text = ""
        TbxA07_Price.Text = ""
        TbxA07_AMT.Text = ""

        TbxA08_DESCRPT.Text = ""
        TbxA08_QTY.Text = ""
        TbxA08_Price.Text = ""
        TbxA08_AMT.Text = ""

        TbxA09_DESCRPT.Text = ""
        TbxA09_QTY.Text = ""
        TbxA09_Price.Text = ""
        TbxA09_AMT.Text = ""

        TbxA10_DESCRPT.Text = ""
        TbxA10_QTY.Text = ""
        TbxA10_Price.Text = ""
        TbxA10_AMT.Text = ""
        TbxTotal_QTY.Text = ""
        TbxTAMT.Text = ""
        TbxVAT.Text = ""
        TbxTTOTAL.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""


        ' Re-enables saving, which LoadCredit may have disabled for the previous customer.
        BtnUpdate.Enabled = True
    End Sub

    Private Function GetVAT_Rate() As String
        Dim cmd As SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader
        Dim VatRate As String = ""

        If TbxCUST_CODE.Text.Trim = "" Then
            VatRate = "0.00"
            Return VatRate
        End If

        Try
            sqlconn.Open()
            cmd = sqlconn.CreateCommand
            cmd.CommandText = "select vat_rate from cs_customer where cust_code = @cust_code "
            cmd.Parameters.AddWithValue("@cust_code", TbxCUST_CODE.Text.Trim.ToUpper)
            reader = cmd.ExecuteReader
            If reader.Read Then
                VatRate = reader("vat_rate").ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        ' A missing customer row, a null vat_rate (DBNull converts to an empty string) and a query
        ' error after its message all end as 0.00.
        If VatRate = "" Then
            VatRate = "0.00"
        End If
        Return VatRate
    End Function

    Private Sub CalTotalAmount_VAT()
        Dim total As Double = 0.0

        Dim Total_Net As Decimal = 0

        ' Blank boxes count as zero. Any other non-numeric text makes Double.Parse throw, and
        ' nothing in this method catches it.
        total += Double.Parse(IIf(TbxA01_AMT.Text = "", "0", TbxA01_AMT.Text))
        total += Double.Parse(IIf(TbxA02_AMT.Text = "", "0", TbxA02_AMT.Text))
        total += Double.Parse(IIf(TbxA03_AMT.Text = "", "0", TbxA03_AMT.Text))
        total += Double.Parse(IIf(TbxA04_AMT.Text = "", "0", TbxA04_AMT.Text))
        total += Double.Parse(IIf(TbxA05_AMT.Text = "", "0", TbxA05_AMT.Text))
        total += Double.Parse(IIf(TbxA06_AMT.Text = "", "0", TbxA06_AMT.Text))
        total += Double.Parse(IIf(TbxA07_AMT.Text = "", "0", TbxA07_AMT.Text))
        total += Double.Parse(IIf(TbxA08_AMT.Text = "", "0", TbxA08_AMT.Text))
        total += Double.Parse(IIf(TbxA09_AMT.Text = "", "0", TbxA09_AMT.Text))
        total += Double.Parse(IIf(TbxA10_AMT.Text = "", "0", TbxA10_AMT.Text))

        TbxTotal.Text = total.ToString("0.00")

        ' The deposit is subtracted before VAT, so VAT applies to the net amount. For example,
        ' lines of 1200, a deposit of 200 and a rate of 7 give a net of 1000, VAT of 70 and a
        ' grand total of 1070.
        Total_Net = NumToString2Decimal(Val(total) - Val(TbxDeposit.Text.Trim))

        TbxTAMT.Text = Total_Net.ToString("0.00")

        Dim VAT_Value As Decimal
        VAT_Value = CDec(Total_Net) * Val(TbxVAT_RATE.Text) / 100
        TbxVAT.Text = NumToString2Decimal(VAT_Value)

        TbxTTOTAL.Text = (Total_Net + VAT_Value).ToString("0.00")
        TbxInvCreditUse.Text = (Total_Net + VAT_Value).ToString("0.00")

        TbxCreditUse.Text = NumToString2Decimal(Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTTOTAL.Text))
        TbxDeposit.Text = Val(TbxDeposit.Text.Trim).ToString("0.00")

        ' LoadCredit refreshes the stored outstanding amount from the database and recomputes
        ' TbxCreditUse from it. An empty invoice number means a new invoice, and the strings TRUE
        ' and FALSE convert to the Boolean parameter.
        If TbxINV_NO.Text = "" Then
            LoadCredit(TbxCUST_CODE.Text.Trim, "TRUE")
        Else
            LoadCredit(TbxCUST_CODE.Text.Trim, "FALSE")
        End If

    End Sub

    Private Sub CalTotalQty()
        Dim total As Double = 0.0
        total += Double.Parse(IIf(TbxA01_QTY.Text = "", "0", TbxA01_QTY.Text))
        total += Double.Parse(IIf(TbxA02_QTY.Text = "", "0", TbxA02_QTY.Text))
        total += Double.Parse(IIf(TbxA03_QTY.Text = "", "0", TbxA03_QTY.Text))
        total += Double.Parse(IIf(TbxA04_QTY.Text = "", "0", TbxA04_QTY.Text))
        total += Double.Parse(IIf(TbxA05_QTY.Text = "", "0", TbxA05_QTY.Text))
        total += Double.Parse(IIf(TbxA06_QTY.Text = "", "0", TbxA06_QTY.Text))
        total += Double.Parse(IIf(TbxA07_QTY.Text = "", "0", TbxA07_QTY.Text))
        total += Double.Parse(IIf(TbxA08_QTY.Text = "", "0", TbxA08_QTY.Text))
        total += Double.Parse(IIf(TbxA09_QTY.Text = "", "0", TbxA09_QTY.Text))
        total += Double.Parse(IIf(TbxA10_QTY.Text = "", "0", TbxA10_QTY.Text))
        ' Quantities are shown to three decimals, while amounts use two.
        TbxTotal_QTY.Text = total.ToString("0.000")
    End Sub

    Private Function CalAmt(ByVal qty As String, ByVal price As String) As Double
        Dim total As Double
        ' Both strings must be numeric. Unlike the totals above, an empty quantity or price throws
        ' rather than counting as zero.
        total = Double.Parse(qty) * Double.Parse(price)
        Return total
    End Function
End Class
