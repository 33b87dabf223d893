' Looks up customers and recalculates line rows on an invoice-style form through Leave events.
' Leaving the customer code box queries CS_CUSTOMER through the shared sqlconn and fills the name,
' office and address boxes. It then loads the VAT rate and, when TbxINV_NO is blank, resets the
' credit displays and calls LoadCredit. Ten numbered rows each have description, quantity, price
' and amount boxes; leaving a quantity or price reformats it, recomputes the row amount through
' CalAmt when both are filled, and refreshes totals through CalTotalAmount_VAT. TbxVAT_RATE.Leave
' is wired to every quantity, price and amount handler, so leaving the VAT box reruns all ten rows
' and the totals.
Imports System.Data.SqlClient

Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when focus leaves the customer code box. The lookup must succeed before the VAT rate
    ''' and credit steps run.
    ''' </summary>
    Private Sub TbxCUST_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxCUST_CODE.Leave
        ' The customer fields are cleared before any check, so a blank, unknown or cancelled code
        ' leaves them empty instead of showing the previous customer.
        TbxCUST_NAME.Text = ""
        TbxTNAME.Text = ""
        TbxADDRESS1.Text = ""
        TbxADDRESS2.Text = ""

        ' A blank code stops here without touching the database, the VAT rate or the credit boxes.
        If TbxCUST_CODE.Text = "" Then
            Exit Sub
        End If

        ' Every early Exit Sub inside this Try still runs the Finally block, so the shared
        ' connection is closed on each path out of the query.
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand()
            sqlcmd.CommandText = " SELECT CUST_CODE, CUST_NAME, OFFICE, ADDRESS1, ADDRESS2, CANCEL_FLAG  " _
                                & vbTab & vbTab & "FROM CS_CUSTOMER  " _
                                & vbTab & vbTab & "WHERE CUST_CODE = @CUST_CODE"
            ' The code is passed as a parameter rather than joined into the SQL text; the raw box
            ' text is used, untrimmed.
            sqlcmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE.Text)
            Dim sqlreader As SqlDataReader = sqlcmd.ExecuteReader()
            ' CUST_CODE is compared for equality, so at most the first matching row is read; a
            ' second Read is never attempted.
            If sqlreader.Read() Then
                ' Any non-null CANCEL_FLAG counts as cancelled, whatever its value; only a NULL
                ' lets the customer through. On this path focus goes back to the code box and the
                ' VAT and credit steps are skipped.
                If Not IsDBNull(sqlreader("CANCEL_FLAG")) Then
                    MsgBox("CUST-CODE นี้ได้ถูกยกเลิกแล้ว")
                    TbxCUST_CODE.Focus()
                    Exit Sub
                End If
                ' The code box is rewritten with the stored value, so if the database comparison
                ' matches text written differently, for example with trailing spaces, the box ends
                ' up holding the stored form.
                TbxCUST_CODE.Text = sqlreader("CUST_CODE").ToString()
                TbxCUST_NAME.Text = sqlreader("CUST_NAME").ToString()
                TbxTNAME.Text = sqlreader("OFFICE").ToString()
                TbxADDRESS1.Text = sqlreader("ADDRESS1").ToString()
                TbxADDRESS2.Text = sqlreader("ADDRESS2").ToString()
            Else
                ' No matching row: the user is told, focus returns to the code box and the
                ' customer fields stay cleared.
                MsgBox("ไม่พบ CUST-CODE นี้")
                TbxCUST_CODE.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ' Any failure in opening, querying or reading shows the exception message and returns
            ' focus, skipping the VAT and credit steps.
            MsgBox(ex.Message)
            TbxCUST_CODE.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        ' The VAT rate is fetched only after a successful lookup and overwrites whatever the VAT
        ' box held.
        TbxVAT_RATE.Text = GetVAT_Rate()

        ' In case Update, don't re-calculate credit used
        If TbxINV_NO.Text = "" Then
            ' Both credit displays are reset to the zero value before LoadCredit runs; LoadCredit
            ' receives the trimmed code, whereas the query above used the untrimmed text.
            TBXOLDINVAMT.Text = NumToString2Decimal(CDec("0.00"))
            TbxInvCreditUse.Text = NumToString2Decimal(CDec("0.00"))
            LoadCredit(TbxCUST_CODE.Text.Trim(), CBool("TRUE"))
        End If
    End Sub

    ''' <summary>
    ''' Leaving a row's description blank empties that row's quantity, price and amount. Totals are
    ''' not recalculated here, so they change only when another handler, such as an amount box's
    ''' Leave, calls CalTotalAmount_VAT.
    ''' </summary>
    Private Sub TbxA01_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_DESCRPT.Leave
        If TbxA01_DESCRPT.Text = "" Then
            TbxA01_QTY.Text = ""
            TbxA01_Price.Text = ""
            TbxA01_AMT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 2 follows the same rule as row 1: a blank description wipes its three value boxes
    ''' without refreshing totals.
    ''' </summary>
    Private Sub TbxA02_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_DESCRPT.Leave
        If TbxA02_DESCRPT.Text = "" Then
            TbxA02_QTY.Text = ""
            TbxA02_Price.Text = ""
            TbxA02_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA03_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_DESCRPT.Leave
        If TbxA03_DESCRPT.Text = "" Then
            TbxA03_QTY.Text = ""
            TbxA03_Price.Text = ""
            TbxA03_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA04_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_DESCRPT.Leave
        If TbxA04_DESCRPT.Text = "" Then
            TbxA04_QTY.Text = ""
            TbxA04_Price.Text = ""
            TbxA04_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA05_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_DESCRPT.Leave
        If TbxA05_DESCRPT.Text = "" Then
            TbxA05_QTY.Text = ""
            TbxA05_Price.Text = ""
            TbxA05_AMT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 6 applies the same blank-description reset.
    ''' </summary>
    Private Sub TbxA06_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_DESCRPT.Leave
        If TbxA06_DESCRPT.Text = "" Then
            TbxA06_QTY.Text = ""
            TbxA06_Price.Text = ""
            TbxA06_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA07_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_DESCRPT.Leave
        If TbxA07_DESCRPT.Text = "" Then
            TbxA07_QTY.Text = ""
            TbxA07_Price.Text = ""
            TbxA07_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA08_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_DESCRPT.Leave
        If TbxA08_DESCRPT.Text = "" Then
            TbxA08_QTY.Text = ""
            TbxA08_Price.Text = ""
            TbxA08_AMT.Text = ""
        End If
    End Sub

    Private Sub TbxA09_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_DESCRPT.Leave
        If TbxA09_DESCRPT.Text = "" Then
            TbxA09_QTY.Text = ""
            TbxA09_Price.Text = ""
            TbxA09_AMT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Row 10 is the last row and uses the same rule.
    ''' </summary>
    Private Sub TbxA10_DESCRPT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_DESCRPT.Leave
        If TbxA10_DESCRPT.Text = "" Then
            TbxA10_QTY.Text = ""
            TbxA10_Price.Text = ""
            TbxA10_AMT.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Handles both this price box and the VAT box, so leaving TbxVAT_RATE also reformats and
    ''' recomputes row 1.
    ''' </summary>
    Private Sub TbxA01_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        ' Reformats the price to two decimals, so "12.5" becomes "12.50" and "3" becomes "3.00".
        ' Double.Parse follows the current culture and throws on text that is not a number; this
        ' handler does not catch it.
        If TbxA01_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA01_Price.Text)
            TbxA01_Price.Text = da.ToString("0.00")
        End If
        ' The amount is recomputed only when both quantity and price are filled; CalAmt receives
        ' the already reformatted texts, and the result is shown with two decimals.
        If TbxA01_QTY.Text <> "" And TbxA01_Price.Text <> "" Then
            amt = CalAmt(TbxA01_QTY.Text, TbxA01_Price.Text)
            TbxA01_AMT.Text = amt.ToString("0.00")
            ' Totals are refreshed only when the row amount was recomputed; with either box empty
            ' the previous row amount and totals stay as they were.
            CalTotalAmount_VAT()
        End If
    End Sub

    ''' <summary>
    ''' Same price handling for row 2, also run when the VAT box is left.
    ''' </summary>
    Private Sub TbxA02_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA02_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA02_Price.Text)
            TbxA02_Price.Text = da.ToString("0.00")
        End If
        If TbxA02_QTY.Text <> "" And TbxA02_Price.Text <> "" Then
            amt = CalAmt(TbxA02_QTY.Text, TbxA02_Price.Text)
            TbxA02_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA03_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA03_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA03_Price.Text)
            TbxA03_Price.Text = da.ToString("0.00")
        End If
        If TbxA03_QTY.Text <> "" And TbxA03_Price.Text <> "" Then
            amt = CalAmt(TbxA03_QTY.Text, TbxA03_Price.Text)
            TbxA03_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA04_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA04_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA04_Price.Text)
            TbxA04_Price.Text = da.ToString("0.00")
        End If
        If TbxA04_QTY.Text <> "" And TbxA04_Price.Text <> "" Then
            amt = CalAmt(TbxA04_QTY.Text, TbxA04_Price.Text)
            TbxA04_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA05_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA05_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA05_Price.Text)
            TbxA05_Price.Text = da.ToString("0.00")
        End If
        If TbxA05_QTY.Text <> "" And TbxA05_Price.Text <> "" Then
            amt = CalAmt(TbxA05_QTY.Text, TbxA05_Price.Text)
            TbxA05_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    ''' <summary>
    ''' Row 6 price: two-decimal reformat, then row amount and totals when the quantity is also
    ''' filled.
    ''' </summary>
    Private Sub TbxA06_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA06_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA06_Price.Text)
            TbxA06_Price.Text = da.ToString("0.00")
        End If
        If TbxA06_QTY.Text <> "" And TbxA06_Price.Text <> "" Then
            amt = CalAmt(TbxA06_QTY.Text, TbxA06_Price.Text)
            TbxA06_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA07_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA07_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA07_Price.Text)
            TbxA07_Price.Text = da.ToString("0.00")
        End If
        If TbxA07_QTY.Text <> "" And TbxA07_Price.Text <> "" Then
            amt = CalAmt(TbxA07_QTY.Text, TbxA07_Price.Text)
            TbxA07_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA08_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA08_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA08_Price.Text)
            TbxA08_Price.Text = da.ToString("0.00")
        End If
        If TbxA08_QTY.Text <> "" And TbxA08_Price.Text <> "" Then
            amt = CalAmt(TbxA08_QTY.Text, TbxA08_Price.Text)
            TbxA08_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    Private Sub TbxA09_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA09_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA09_Price.Text)
            TbxA09_Price.Text = da.ToString("0.00")
        End If
        If TbxA09_QTY.Text <> "" And TbxA09_Price.Text <> "" Then
            amt = CalAmt(TbxA09_QTY.Text, TbxA09_Price.Text)
            TbxA09_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub
    ''' <summary>
    ''' Row 10 price handler, last of the ten wired to TbxVAT_RATE.Leave.
    ''' </summary>
    Private Sub TbxA10_Price_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_Price.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA10_Price.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA10_Price.Text)
            TbxA10_Price.Text = da.ToString("0.00")
        End If
        If TbxA10_QTY.Text <> "" And TbxA10_Price.Text <> "" Then
            amt = CalAmt(TbxA10_QTY.Text, TbxA10_Price.Text)
            TbxA10_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
    End Sub

    ''' <summary>
    ''' Quantity counterpart of the price handler for row 1, also run on leaving the VAT box.
    ''' </summary>
    Private Sub TbxA01_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        ' Quantities keep three decimals, so "2" becomes "2.000" and "1.5" becomes "1.500"; the
        ' same Double.Parse rules apply as for prices.
        If TbxA01_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA01_QTY.Text)
            TbxA01_QTY.Text = da.ToString("0.000")
        End If
        If TbxA01_QTY.Text <> "" And TbxA01_Price.Text <> "" Then
            amt = CalAmt(TbxA01_QTY.Text, TbxA01_Price.Text)
            TbxA01_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        ' CalTotalQty runs on every exit from the box, even when the quantity is blank or the
        ' amount was not recomputed, so clearing a quantity still refreshes the quantity total.
        CalTotalQty()
    End Sub

    ''' <summary>
    ''' Row 2 quantity: three-decimal reformat, conditional amount and totals, then an unconditional
    ''' quantity total.
    ''' </summary>
    Private Sub TbxA02_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA02_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA02_QTY.Text)
            TbxA02_QTY.Text = da.ToString("0.000")
        End If
        If TbxA02_QTY.Text <> "" And TbxA02_Price.Text <> "" Then
            amt = CalAmt(TbxA02_QTY.Text, TbxA02_Price.Text)
            TbxA02_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA03_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA03_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA03_QTY.Text)
            TbxA03_QTY.Text = da.ToString("0.000")
        End If
        If TbxA03_QTY.Text <> "" And TbxA03_Price.Text <> "" Then
            amt = CalAmt(TbxA03_QTY.Text, TbxA03_Price.Text)
            TbxA03_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA04_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA04_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA04_QTY.Text)
            TbxA04_QTY.Text = da.ToString("0.000")
        End If
        If TbxA04_QTY.Text <> "" And TbxA04_Price.Text <> "" Then
            amt = CalAmt(TbxA04_QTY.Text, TbxA04_Price.Text)
            TbxA04_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA05_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA05_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA05_QTY.Text)
            TbxA05_QTY.Text = da.ToString("0.000")
        End If
        If TbxA05_QTY.Text <> "" And TbxA05_Price.Text <> "" Then
            amt = CalAmt(TbxA05_QTY.Text, TbxA05_Price.Text)
            TbxA05_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    ''' <summary>
    ''' Row 6 quantity uses the same sequence.
    ''' </summary>
    Private Sub TbxA06_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA06_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA06_QTY.Text)
            TbxA06_QTY.Text = da.ToString("0.000")
        End If
        If TbxA06_QTY.Text <> "" And TbxA06_Price.Text <> "" Then
            amt = CalAmt(TbxA06_QTY.Text, TbxA06_Price.Text)
            TbxA06_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA07_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA07_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA07_QTY.Text)
            TbxA07_QTY.Text = da.ToString("0.000")
        End If
        If TbxA07_QTY.Text <> "" And TbxA07_Price.Text <> "" Then
            amt = CalAmt(TbxA07_QTY.Text, TbxA07_Price.Text)
            TbxA07_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA08_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA08_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA08_QTY.Text)
            TbxA08_QTY.Text = da.ToString("0.000")
        End If
        If TbxA08_QTY.Text <> "" And TbxA08_Price.Text <> "" Then
            amt = CalAmt(TbxA08_QTY.Text, TbxA08_Price.Text)
            TbxA08_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    Private Sub TbxA09_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA09_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA09_QTY.Text)
            TbxA09_QTY.Text = da.ToString("0.000")
        End If
        If TbxA09_QTY.Text <> "" And TbxA09_Price.Text <> "" Then
            amt = CalAmt(TbxA09_QTY.Text, TbxA09_Price.Text)
            TbxA09_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    ''' <summary>
    ''' Row 10 quantity handler, also triggered by the VAT box.
    ''' </summary>
    Private Sub TbxA10_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_QTY.Leave, TbxVAT_RATE.Leave
        Dim amt As Double
        If TbxA10_QTY.Text <> "" Then
            Dim da As Double = Double.Parse(TbxA10_QTY.Text)
            TbxA10_QTY.Text = da.ToString("0.000")
        End If
        If TbxA10_QTY.Text <> "" And TbxA10_Price.Text <> "" Then
            amt = CalAmt(TbxA10_QTY.Text, TbxA10_Price.Text)
            TbxA10_AMT.Text = amt.ToString("0.00")
            CalTotalAmount_VAT()
        End If
        CalTotalQty()
    End Sub
    ''' <summary>
    ''' Shared handler for all ten amount boxes, the deposit box and the VAT box. It refreshes
    ''' totals without recomputing any row, so an amount typed by hand stays as entered until that
    ''' row's quantity or price is left again.
    ''' </summary>
    Private Sub TbxAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_AMT.Leave, _
       TbxA02_AMT.Leave, TbxA03_AMT.Leave, TbxA04_AMT.Leave, TbxA05_AMT.Leave, TbxA06_AMT.Leave, TbxA07_AMT.Leave, _
       TbxA08_AMT.Leave, TbxA09_AMT.Leave, TbxA10_AMT.Leave, TbxDeposit.Leave, TbxVAT_RATE.Leave

        CalTotalAmount_VAT()
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. Blanking TbxINV_NO matters because the customer Leave
    ''' handler reloads credit only when that box is empty.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        Call ClearScreen()
        TbxINV_NO.Text = ""
        TbxVAT_RATE.Text = ""
        ' The VAT box is refilled with the current rate after ClearScreen, so a cleared form
        ' starts with a rate in place.
        TbxVAT_RATE.Text = GetVAT_Rate()
        ' Re-enables the update button after the reset, whatever state earlier actions left it in.
        BtnUpdate.Enabled = True
    End Sub

End Class
