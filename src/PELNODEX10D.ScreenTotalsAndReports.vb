' Supports the invoice screen by filling its twelve fixed pack rows and its item table, pricing
' each item by piece, weight or lot, and rolling those amounts into quantity, weight, amount, VAT,
' total and credit-use boxes. It also converts dates between dd/MM/yyyy text and yyyy-MM-dd text,
' clears the form, checks required fields before saving and opens or prints the invoice reports.
' Control usually flows from a price or VAT-rate edit to a per-item amount, then to the totals in
' CalInvAmount_VAT, and last to LoadCredit. The methods share state only through the form's
' controls and DataTable1, so a box must be filled before any method that reads it runs.
Imports System.Data.SqlClient
Imports TALRAZO.CS_DAL
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports TALRAZO.CS_DAL.CS_DAL_Security

Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form


#Region "-- Search Text on the GridView --"
    ''' <summary>
    ''' Searches the grid's MainView from row 0 for the first cell in ColumnName equal to
    ''' SearchText, then focuses that row in GridViewCtr. Callers should pass the same view as the
    ''' control's MainView, or a different view gets the focus. Any exception shows its message in a
    ''' box and leaves the result at 0.
    ''' </summary>
    Private Function FindGridRow(ByVal GridCtr As DevExpress.XtraGrid.GridControl, ByVal GridViewCtr As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ColumnName As String, ByVal SearchText As String) As Integer
        Dim view As ColumnView = CType(GridCtr.MainView, ColumnView)
        FindGridRow = 0
        Try
            Dim col As DevExpress.XtraGrid.Columns.GridColumn = view.Columns(ColumnName)
            FindGridRow = view.LocateByValue(0, col, SearchText)
            GridViewCtr.FocusedRowHandle = FindGridRow
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Reads fixed positions, so the input must be in dd/MM/yyyy form with two-digit day and month.
    ''' For example, day 05, month 03 and year yyyy give "yyyy-03-05". An empty string returns
    ''' empty, and any other input shorter than 10 characters throws from Substring.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then
            Return ""
        End If
        Dim DD As String = ThaiDate.Substring(0, 2)
        Dim MM As String = ThaiDate.Substring(3, 2)
        Dim YYYY As String = ThaiDate.Substring(6, 4)
        Return YYYY & "-" & MM & "-" & DD
    End Function

    ''' <summary>
    ''' Reverses ThaiDate2DBDate by taking characters 0-3, 5-6 and 8-9 of a yyyy-MM-dd string. There
    ''' is no empty check, so the input must hold at least 10 characters.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Dim YYYY As String = DBDate.Substring(0, 4)
        Dim MM As String = DBDate.Substring(5, 2)
        Dim DD As String = DBDate.Substring(8, 2)
        Return DD & "/" & MM & "/" & YYYY
    End Function

    Private Sub ClearScreen()
        ' Uses the en-US culture so the year comes out in Gregorian digits, whatever culture the
        ' machine is set to.
        TbxINV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        Hidden_InvDate.Text = ""
        TbxCONTRACT_NO.Text = ""
        TbxORDER_NO.Text = ""
        TbxCPO_NO.Text = ""
        TbxCUST_DATA.Text = ""
        TbxCREDIT.Text = ""
        TbxDUE_DATE.Text = ""
        TbxCUST_CODE.Text = ""
        TbxCUST_NAME.Text = ""
        TbxRUNNING.Text = ""
        CbxCONSIGN_FLAG.Checked = False
        TbxVAT_RATE.Text = ""
        TbxREMARK.Text = ""
        TbxCreditLine.Text = ""
        TbxCreditUse.Text = ""
        TBXBfCreditUse.Text = ""
        TbxInvCreditUse.Text = ""
        TBXOLDINVAMT.Text = ""
        ' Resets the DO date and CPO flag as well, so a later load starts without values left from
        ' the last invoice.
        DO_DATE = ""
        Have_CPO_FLAG = False

        TbxINV_AMT.Text = ""
        TbxVAT_AMT.Text = ""
        TbxTOTAL_AMT.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        DataTable1.Clear()

    End Sub

    ''' <summary>
    ''' Adds the twelve pack quantity boxes, treating a blank box as 0. For example, "3", "" and "4"
    ''' with the rest blank show "7". Any non-numeric text makes Double.Parse throw, and the sum is
    ''' rounded to a whole number for display.
    ''' </summary>
    Private Sub CalTotalInvQty()
        ' Calculate Total of Inv.Qty
        Dim IVQty As Double = 0
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY01.Text = "", "0", Tbx_INV_QTY01.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY02.Text = "", "0", Tbx_INV_QTY02.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY03.Text = "", "0", Tbx_INV_QTY03.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY04.Text = "", "0", Tbx_INV_QTY04.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY05.Text = "", "0", Tbx_INV_QTY05.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY06.Text = "", "0", Tbx_INV_QTY06.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY07.Text = "", "0", Tbx_INV_QTY07.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY08.Text = "", "0", Tbx_INV_QTY08.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY09.Text = "", "0", Tbx_INV_QTY09.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY10.Text = "", "0", Tbx_INV_QTY10.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY11.Text = "", "0", Tbx_INV_QTY11.Text))
        IVQty = IVQty + Double.Parse(IIf(Tbx_INV_QTY12.Text = "", "0", Tbx_INV_QTY12.Text))

        TbxT_QTY.Text = IVQty.ToString("0")

    End Sub

    ''' <summary>
    ''' Works like CalTotalInvQty but keeps three decimals. For example, "1.2" and "0.35" give
    ''' "1.550".
    ''' </summary>
    Private Sub CalTotalInvWt()
        ' Calculate Total of Inv.Wt
        Dim IVWt As Double = 0
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT01.Text = "", "0", Tbx_INV_WT01.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT02.Text = "", "0", Tbx_INV_WT02.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT03.Text = "", "0", Tbx_INV_WT03.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT04.Text = "", "0", Tbx_INV_WT04.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT05.Text = "", "0", Tbx_INV_WT05.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT06.Text = "", "0", Tbx_INV_WT06.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT07.Text = "", "0", Tbx_INV_WT07.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT08.Text = "", "0", Tbx_INV_WT08.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT09.Text = "", "0", Tbx_INV_WT09.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT10.Text = "", "0", Tbx_INV_WT10.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT11.Text = "", "0", Tbx_INV_WT11.Text))
        IVWt = IVWt + Double.Parse(IIf(Tbx_INV_WT12.Text = "", "0", Tbx_INV_WT12.Text))

        TbxT_WT.Text = IVWt.ToString("0.000")

    End Sub

    ' Calculate Inv.Amount, VAT and Total Amount
    ' Run after Amount of each item change, VAT rate change and after load data
    Private Sub CalInvAmount_VAT()
        ' Takes the sum from the grid's INV_AMT footer summary instead of looping over DataTable1.
        ' The grid summary must therefore be up to date before this runs.
        Dim SumInvAmount As Double = 0

        ' With no item rows, all three amount boxes show 0.00 and the credit boxes are left as
        ' they were.
        If DataTable1.Rows.Count = 0 Then
            TbxINV_AMT.Text = "0.00"
            TbxVAT_AMT.Text = "0.00"
            TbxTOTAL_AMT.Text = "0.00"
            Exit Sub
        End If

        ' Val reads digits only up to the first character it cannot parse, so the summary text
        ' must be a plain number.
        SumInvAmount = Val(GridView1.Columns("INV_AMT").SummaryItem.SummaryValue.ToString())

        '-- Inv. Amount --
        TbxINV_AMT.Text = SumInvAmount.ToString("0.00")
        '-- VAT Amount --
        TbxVAT_AMT.Text = NumToString2Decimal(New Decimal(CDec(SumInvAmount) * Val(TbxVAT_RATE.Text) / 100))
        '-- Total Amount --
        TbxTOTAL_AMT.Text = NumToString2Decimal(New Decimal(Double.Parse(TbxINV_AMT.Text) + Double.Parse(TbxVAT_AMT.Text)))
        ' Credit use equals the credit used before, minus this invoice's old amount, plus the new
        ' total. For example, amount 1000 at rate 7 gives VAT 70 and total 1070, and 5000 - 800 +
        ' 1070 gives 5270. The total is built from the two formatted boxes, so it adds the rounded
        ' VAT, not the raw product.
        TbxInvCreditUse.Text = TbxTOTAL_AMT.Text
        TbxCreditUse.Text = NumToString2Decimal(New Decimal(Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTOTAL_AMT.Text)))

    End Sub

    ''' <summary>
    ''' Runs whatever SQL text it is given on the open or closed connection and loads the result
    ''' into DataTable1.
    ''' </summary>
    Private Sub ShowTable(ByVal sqytext As String, ByVal sqlconn As SqlClient.SqlConnection)
        Dim SqlCmd As SqlClient.SqlCommand
        Dim DataAdapter1 As SqlClient.SqlDataAdapter
        SqlCmd = sqlconn.CreateCommand
        SqlCmd.CommandText = sqytext
        DataAdapter1 = New SqlClient.SqlDataAdapter
        DataAdapter1.SelectCommand = SqlCmd
        ' Clears the table first because Fill appends rows, so a reload would otherwise duplicate
        ' items.
        DataTable1.Clear()
        DataAdapter1.Fill(DataTable1)

    End Sub

    ' Get Price and Amount from in text at form load and 
    ' in GridView at selection change
    Private Sub CalPriceEachItem(ByVal Cmd As SqlCommand, _
                                 ByVal Reader As SqlDataReader, _
                                 ByVal PackNoBox As TextEdit, _
                                 ByVal InvQtyBox As TextEdit, _
                                 ByVal InvWtBox As TextEdit, _
                                 ByVal PriceUnitBox As ComboBoxEdit, _
                                 ByVal PriceBox As TextEdit, _
                                 ByVal AmountBox As TextEdit)
        ' A blank pack number skips the row entirely, so its unit, price and amount boxes keep
        ' their old text.
        If PackNoBox.Text <> "" Then
            Cmd.Parameters("@PACK_NO").Value = PackNoBox.Text

            ' The reader is closed in Finally because this command runs once per pack on the same
            ' connection. A reader left open would block the next ExecuteReader.
            Reader = Cmd.ExecuteReader()
            Try
                If Reader.Read() Then
                    ' Selects the combo item whose text matches the stored unit. A unit not in the
                    ' list gives index -1, which clears the selection.
                    PriceUnitBox.SelectedIndex = PriceUnitBox.Properties.Items.IndexOf(Reader("PRC_UNIT").ToString())
                    PriceBox.Text = Reader("PRICE").ToString()

                    Dim PrcType As String = Reader("PRC_TYPE").ToString()
                    ' The query maps PCS to "1", KGS to "2" and LOT to "3", and defaults a missing
                    ' unit to "2". The price is then multiplied by quantity, by weight or by 1.
                    ' For example, price 12.5 by weight "3.2" gives "40.00".
                    Select Case PrcType
                        Case "1"    ' PCS
                            AmountBox.Text = (Double.Parse(PriceBox.Text) * Double.Parse(IIf(InvQtyBox.Text = "", "0", InvQtyBox.Text))).ToString()
                        Case "2"    ' KGS
                            AmountBox.Text = (Double.Parse(PriceBox.Text) * Double.Parse(IIf(InvWtBox.Text = "", "0", InvWtBox.Text))).ToString()
                        Case "3"    ' LOT
                            AmountBox.Text = (Double.Parse(PriceBox.Text) * Double.Parse("1")).ToString()
                    End Select
                    ' Reformats to two decimals after the Select, so the amount box must already
                    ' hold a number even when no case ran.
                    AmountBox.Text = CDbl(AmountBox.Text).ToString("0.00")
                End If
            Finally
                Reader.Close()
            End Try
        End If
    End Sub

    ' Get datatable from database and insert unit price at form load
    Private Sub UpdateTableData(ByVal sqlconn As SqlClient.SqlConnection)
        Dim SqlCmd As SqlClient.SqlCommand
        SqlCmd = sqlconn.CreateCommand
        ' Looks up each pack's unit and price on the delivery order whose DO_NO equals the invoice
        ' number. A missing unit defaults to KGS and a missing price to 0.
        SqlCmd.CommandText = " SELECT DI.PACK_NO, " & _
                             "     ISNULL(CASE DI.UNIT_PRICE_TYPE WHEN 'PCS' THEN '1' WHEN 'KGS' THEN '2' WHEN 'LOT' THEN '3' ELSE NULL END,'2') [PRC_TYPE], " & _
                             "     ISNULL(DI.UNIT_PRICE_TYPE,'KGS') [PRC_UNIT], " & _
                             "     ISNULL(DI.UNIT_PRICE,0) [PRICE] " & _
                             " " & vbTab & "FROM CS_DO D, CS_DO_ITEM DI " & _
                             " " & vbTab & "WHERE D.DO_NO = DI.DO_NO " & _
                             " " & vbTab & "AND D.DO_NO = @INV_NO " & _
                             " " & vbTab & "AND DI.PACK_NO = @PACK_NO "


        SqlCmd.Parameters.AddWithValue("@INV_NO", TbxINV_NO.Text)
        ' Adds the parameter once with a placeholder so each pack call only needs to set its
        ' value.
        SqlCmd.Parameters.AddWithValue("@PACK_NO", "")

        Dim reader As SqlDataReader
        '---- Pack1 ----
        SqlCmd.Parameters("@PACK_NO").Value = Tbx_PACK01.Text
        reader = SqlCmd.ExecuteReader()
        ' Sets pack 1's unit before the shared per-pack routine runs. The routine then loads pack
        ' 1 again, together with its price and amount.
        If reader.Read() Then
            Tbx_PRCUNIT01.SelectedIndex = Tbx_PRCUNIT01.Properties.Items.IndexOf(reader("PRC_UNIT").ToString())
        End If
        reader.Close()
        ' Every pack goes through the same routine in order 01-12, reusing one command and
        ' changing only @PACK_NO.
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK01, Tbx_INV_QTY01, Tbx_INV_WT01, Tbx_PRCUNIT01, Tbx_PRC01, Tbx_AMT01)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK02, Tbx_INV_QTY02, Tbx_INV_WT02, Tbx_PRCUNIT02, Tbx_PRC02, Tbx_AMT02)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK03, Tbx_INV_QTY03, Tbx_INV_WT03, Tbx_PRCUNIT03, Tbx_PRC03, Tbx_AMT03)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK04, Tbx_INV_QTY04, Tbx_INV_WT04, Tbx_PRCUNIT04, Tbx_PRC04, Tbx_AMT04)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK05, Tbx_INV_QTY05, Tbx_INV_WT05, Tbx_PRCUNIT05, Tbx_PRC05, Tbx_AMT05)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK06, Tbx_INV_QTY06, Tbx_INV_WT06, Tbx_PRCUNIT06, Tbx_PRC06, Tbx_AMT06)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK07, Tbx_INV_QTY07, Tbx_INV_WT07, Tbx_PRCUNIT07, Tbx_PRC07, Tbx_AMT07)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK08, Tbx_INV_QTY08, Tbx_INV_WT08, Tbx_PRCUNIT08, Tbx_PRC08, Tbx_AMT08)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK09, Tbx_INV_QTY09, Tbx_INV_WT09, Tbx_PRCUNIT09, Tbx_PRC09, Tbx_AMT09)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK10, Tbx_INV_QTY10, Tbx_INV_WT10, Tbx_PRCUNIT10, Tbx_PRC10, Tbx_AMT10)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK11, Tbx_INV_QTY11, Tbx_INV_WT11, Tbx_PRCUNIT11, Tbx_PRC11, Tbx_AMT11)
        CalPriceEachItem(SqlCmd, reader, Tbx_PACK12, Tbx_INV_QTY12, Tbx_INV_WT12, Tbx_PRCUNIT12, Tbx_PRC12, Tbx_AMT12)

    End Sub

    ''' <summary>
    ''' Recalculates one pack row after its price changes, using the unit shown in the combo box
    ''' rather than the database type.
    ''' </summary>
    Private Sub PriceBoxCheck(ByVal PriceBox As TextEdit, _
                              ByVal PackNoBox As TextEdit, _
                              ByVal AmountBox As TextEdit, _
                              ByVal QtyBox As TextEdit, _
                              ByVal WtBox As TextEdit, _
                              ByVal PriceUnitBox As ComboBoxEdit)
        ' Calculate the amount and unit price is in PCS. or KG.
        Dim PriceStr As String = PriceBox.Text

        ' An empty pack row exits before any totals are recalculated.
        If PackNoBox.Text = "" Then
            Exit Sub
        ElseIf ((PriceUnitBox).Text = "PCS") Then
            AmountBox.Text = (Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)) * Double.Parse(IIf(QtyBox.Text = "", "0", QtyBox.Text))).ToString()
        ElseIf (PriceUnitBox.Text = "KGS") Then
            AmountBox.Text = (Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)) * Double.Parse(IIf(WtBox.Text = "", "0", WtBox.Text))).ToString()
        ElseIf (PriceUnitBox.Text = "LOT") Then
            AmountBox.Text = (Double.Parse(IIf(PriceBox.Text = "", "0", PriceBox.Text)) * Double.Parse("1")).ToString()
        End If

        ' A unit other than PCS, KGS or LOT leaves the amount text unchanged, and here it is only
        ' reformatted. Non-numeric text would throw.
        AmountBox.Text = CDbl(AmountBox.Text).ToString("0.00")

        ' The row amount is set first, then the quantity, weight and money totals are refreshed,
        ' and the credit figures are reloaded last.
        CalTotalInvQty()
        CalTotalInvWt()
        CalInvAmount_VAT()

        LoadCredit(TbxCUST_CODE.Text.Trim(), NEWINVOICE)

    End Sub

    ''' <summary>
    ''' Reprices every row in DataTable1 from its PRICE_UNIT, PRICE, INV_QTY and INV_WT columns,
    ''' then refreshes the invoice totals and credit.
    ''' </summary>
    Private Sub rateChanged()
        Dim amt As Double
        Dim VatRate As Double

        If (TbxVAT_RATE.Text.Trim() = "") Then
            VatRate = 0
        Else
            VatRate = Val(TbxVAT_RATE.Text)
        End If

        If DataTable1.Rows.Count > 0 Then
            For Each row As DataRow In DataTable1.Rows()
                ' A row with an unrecognised unit keeps amt at 0 and is written back as "0.00".
                amt = 0
                If row("PRICE_UNIT").ToString = "PCS" Then
                    amt = (Double.Parse(IIf(row("PRICE").ToString = "", "0", row("PRICE").ToString)) * Double.Parse(IIf(row("INV_QTY").ToString = "", "0", row("INV_QTY").ToString))).ToString()
                ElseIf row("PRICE_UNIT").ToString = "KGS" Then
                    ' For example, KGS with PRICE 20 and INV_WT 15.5 gives 310, which is stored as
                    ' "310.00".
                    amt = (Double.Parse(IIf(row("PRICE").ToString = "", "0", row("PRICE").ToString)) * Double.Parse(IIf(row("INV_WT").ToString = "", "0", row("INV_WT").ToString))).ToString()
                ElseIf row("PRICE_UNIT").ToString = "LOT" Then
                    amt = (Double.Parse(IIf(row("PRICE").ToString = "", "0", row("PRICE").ToString)) * Double.Parse("1")).ToString()
                End If
                row("INV_AMT") = amt.ToString("0.00")
            Next
        End If

        ' CalInvAmount_VAT reads the rate box again itself, and a blank rate gives Val of 0, which
        ' means no VAT.
        CalInvAmount_VAT()

        LoadCredit(TbxCUST_CODE.Text.Trim(), NEWINVOICE)
    End Sub

    ''' <summary>
    ''' Checks the required fields in a fixed order: INV-No, INV-Date, Term, Due-Date, Cust Code.
    ''' The first empty one shows a message, gets focus and stops the save. Only emptiness is
    ''' tested, not format.
    ''' </summary>
    Private Function CanSave() As Boolean

        If TbxINV_NO.Text = "" Then
            MsgBox("กรุณากรอก INV-No. ก่อนสั่งบันทึก")
            TbxINV_NO.Focus()
            Return False
        End If

        If TbxINV_DATE.Text = "" Then
            MsgBox("กรุณากรอก INV-Date ก่อนสั่งบันทึก")
            TbxINV_DATE.Focus()
            Return False
        End If

        If TbxCREDIT.Text = "" Then
            MsgBox("กรุณากรอก Term ก่อนสั่งบันทึก")
            TbxCREDIT.Focus()
            Return False
        End If

        If TbxDUE_DATE.Text = "" Then
            MsgBox("กรุณากรอก Due-Date ก่อนสั่งบันทึก")
            TbxDUE_DATE.Focus()
            Return False
        End If

        If TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก Cust Code ก่อนสั่งบันทึก")
            TbxCUST_CODE.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub ViewReport()

        ' A fresh report object is created on each call, with the invoice number as its only
        ' parameter.
        ReportViewerMini1.InitReport(New PELNODEX10D_FORM)

        ' Set report parameters
        ReportViewerMini1.AddParameterWithValue("InvNo", TbxINV_NO.Text)

        ReportViewerMini1.ViewReport()

        ' The toolbar and refresh button are shown only for a fixed list of login IDs and hidden
        ' for everyone else.
        If LoginUser = "90001" Or LoginUser = "tester" Or LoginUser = "90002" Or LoginUser = "90003" Then
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = True
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = True
        Else
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = False
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False
        End If

        ' Switches to the second tab so the user sees the report just rendered.
        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

    ''' <summary>
    ''' Same as ViewReport, but it sends the report to the printer after rendering and stays on the
    ''' current tab.
    ''' </summary>
    Private Sub ViewReportPrint()

        ReportViewerMini1.InitReport(New PELNODEX10D_FORM)

        ' Set report parameters
        ReportViewerMini1.AddParameterWithValue("InvNo", TbxINV_NO.Text)
        ReportViewerMini1.ViewReport()
        ' Printing follows ViewReport, so the report is rendered before it is printed.
        ReportViewerMini1.PrintReport()
        If LoginUser = "90001" Or LoginUser = "tester" Or LoginUser = "90002" Or LoginUser = "90003" Then
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = True
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = True
        Else
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = False
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False
        End If

    End Sub

    ''' <summary>
    ''' Prints without switching tabs, like ViewReportPrint, and uses the same login-based toolbar
    ''' rule.
    ''' </summary>
    Private Sub ViewReportPrint3()

        ' Uses the PELNODEX10D_DEN_FORM report with the same InvNo parameter.
        ReportViewerMini1.InitReport(New PELNODEX10D_DEN_FORM)

        ' Set report parameters
        ReportViewerMini1.AddParameterWithValue("InvNo", TbxINV_NO.Text)
        ReportViewerMini1.ViewReport()
        ReportViewerMini1.PrintReport()
        If LoginUser = "90001" Or LoginUser = "tester" Or LoginUser = "90002" Or LoginUser = "90003" Then
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = True
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = True
        Else
            ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = False
            ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False
        End If

    End Sub

End Class
