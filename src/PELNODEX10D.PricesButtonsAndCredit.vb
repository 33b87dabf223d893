' Handles price entry, amount and credit recalculation, and saving for the invoice form. Twelve
' fixed rows of price controls each call PriceBoxCheck when the price box is left or the unit
' changes. Grid edits take this path: updateNumericData copies grid values into DataTable1, then
' the grid summaries are refreshed, then CalInvAmount_VAT runs, then LoadCredit checks the credit
' line. Saving writes the header, deletes the stored items, and re-inserts every DataTable1 row in
' one transaction, then locks and prints the invoice. Every database step opens the shared sqlconn
' and closes it again, so none may run while another holds it open.
Imports System.Data.SqlClient

Imports System.Math
Imports System.Threading
Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the twelve Leave handlers passes the price, packing, amount, quantity, weight and
    ''' unit controls of one row to PriceBoxCheck. When controls are added or renamed, the row
    ''' suffixes must stay matched.
    ''' </summary>
    Private Sub Tbx_PRC01_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC01.Leave
        PriceBoxCheck(Tbx_PRC01, Tbx_PACK01, Tbx_AMT01, Tbx_INV_QTY01, Tbx_INV_WT01, Tbx_PRCUNIT01)
    End Sub

    Private Sub Tbx_PRC02_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC02.Leave
        PriceBoxCheck(Tbx_PRC02, Tbx_PACK02, Tbx_AMT02, Tbx_INV_QTY02, Tbx_INV_WT02, Tbx_PRCUNIT02)
    End Sub

    Private Sub Tbx_PRC03_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC03.Leave
        PriceBoxCheck(Tbx_PRC03, Tbx_PACK03, Tbx_AMT03, Tbx_INV_QTY03, Tbx_INV_WT03, Tbx_PRCUNIT03)
    End Sub

    Private Sub Tbx_PRC04_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC04.Leave
        PriceBoxCheck(Tbx_PRC04, Tbx_PACK04, Tbx_AMT04, Tbx_INV_QTY04, Tbx_INV_WT04, Tbx_PRCUNIT04)
    End Sub

    Private Sub Tbx_PRC05_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC05.Leave
        PriceBoxCheck(Tbx_PRC05, Tbx_PACK05, Tbx_AMT05, Tbx_INV_QTY05, Tbx_INV_WT05, Tbx_PRCUNIT05)
    End Sub

    Private Sub Tbx_PRC06_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC06.Leave
        PriceBoxCheck(Tbx_PRC06, Tbx_PACK06, Tbx_AMT06, Tbx_INV_QTY06, Tbx_INV_WT06, Tbx_PRCUNIT06)
    End Sub

    Private Sub Tbx_PRC07_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC07.Leave
        PriceBoxCheck(Tbx_PRC07, Tbx_PACK07, Tbx_AMT07, Tbx_INV_QTY07, Tbx_INV_WT07, Tbx_PRCUNIT07)
    End Sub

    Private Sub Tbx_PRC08_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC08.Leave
        PriceBoxCheck(Tbx_PRC08, Tbx_PACK08, Tbx_AMT08, Tbx_INV_QTY08, Tbx_INV_WT08, Tbx_PRCUNIT08)
    End Sub

    Private Sub Tbx_PRC09_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC09.Leave
        PriceBoxCheck(Tbx_PRC09, Tbx_PACK09, Tbx_AMT09, Tbx_INV_QTY09, Tbx_INV_WT09, Tbx_PRCUNIT09)
    End Sub

    Private Sub Tbx_PRC10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC10.Leave
        PriceBoxCheck(Tbx_PRC10, Tbx_PACK10, Tbx_AMT10, Tbx_INV_QTY10, Tbx_INV_WT10, Tbx_PRCUNIT10)
    End Sub

    Private Sub Tbx_PRC11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC11.Leave
        PriceBoxCheck(Tbx_PRC11, Tbx_PACK11, Tbx_AMT11, Tbx_INV_QTY11, Tbx_INV_WT11, Tbx_PRCUNIT11)
    End Sub

    Private Sub Tbx_PRC12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRC12.Leave
        PriceBoxCheck(Tbx_PRC12, Tbx_PACK12, Tbx_AMT12, Tbx_INV_QTY12, Tbx_INV_WT12, Tbx_PRCUNIT12)
    End Sub


    ''' <summary>
    ''' Clears the form and the invoice number, then returns focus to the invoice number box so the
    ''' next invoice can be typed straight away.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClear.Click

        ClearScreen()
        Me.TbxINV_NO.Text = ""
        Me.TbxINV_NO.Focus()
    End Sub
    ''' <summary>
    ''' Saves the header through one stored procedure, replaces all item rows, commits, and only
    ''' then locks and prints the invoice. Any failure rolls back the whole save.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ''check lock
        If IS_YEARMONTH_LOCKED(TbxINV_DATE.Text) Then
            MsgBox("LOCK แล้วแก้ไขไม่ได้")
            Exit Sub
        End If

        If TbxVAT_RATE.Text.Trim = "" Then
            MsgBox("กรุณากรอก Vat Rate")
            Exit Sub
        End If

        Dim old_consign_flag As Boolean = False

        Dim success As Boolean = False
        ' When CanSave fails nothing is opened or written, and the method ends silently.
        If CanSave() Then

            ' The connection is opened here and closed in Finally. SqlConnection.Open throws if
            ' the connection is already open, so a handler must not leave sqlconn open.
            sqlconn.Open()
            Dim sqlcm As SqlCommand = Nothing

            ' Header save, item delete and every item insert share this transaction, so a failure
            ' on any item also undoes the header.
            Dim tran As SqlTransaction = sqlconn.BeginTransaction
            Try
                sqlcm = sqlconn.CreateCommand
                sqlcm.Transaction = tran
                sqlcm.CommandType = CommandType.StoredProcedure
                sqlcm.CommandTimeout = 1000
                sqlcm.CommandText = "[PELNODEX10D_SAVE_NEW]"
                sqlcm.Parameters.AddWithValue("@P_INV_NO", TbxINV_NO.Text)
                ' A blank running number goes to the procedure as DBNull. The number the procedure
                ' assigns comes back through the output parameter and is shown in TbxRUNNING.
                sqlcm.Parameters.AddWithValue("@P_INV_RUNNING", IIf(TbxRUNNING.Text = "", DBNull.Value, TbxRUNNING.Text))
                sqlcm.Parameters.AddWithValue("@P_INV_DATE", ThaiDate2DBDate(TbxINV_DATE.Text))
                sqlcm.Parameters.AddWithValue("@P_CONTRACT_NO", TbxCONTRACT_NO.Text)
                sqlcm.Parameters.AddWithValue("@P_ORDER_NO", TbxORDER_NO.Text)
                sqlcm.Parameters.AddWithValue("@P_CUST_PO_NO", TbxCPO_NO.Text)
                sqlcm.Parameters.AddWithValue("@P_TERM", TbxCREDIT.Text)
                sqlcm.Parameters.AddWithValue("@P_DUE_DATE", ThaiDate2DBDate(TbxDUE_DATE.Text))
                sqlcm.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
                sqlcm.Parameters.AddWithValue("@P_CUST_NAME", TbxCUST_NAME.Text)
                sqlcm.Parameters.AddWithValue("@P_PRC_TYPE", "0")
                ' The consign flag is stored as "*" when the box is checked and as NULL otherwise.
                ' The item procedure receives the same rule.
                sqlcm.Parameters.AddWithValue("@P_CONSIGN_FLAG", IIf(CbxCONSIGN_FLAG.Checked = True, "*", DBNull.Value))
                sqlcm.Parameters.AddWithValue("@P_VAT_RATE", TbxVAT_RATE.Text)
                ' The totals come from the grid column summaries, not from DataTable1. They are
                ' correct only if UpdateSummary ran after the last edit, as the cell-change
                ' handler does.
                sqlcm.Parameters.AddWithValue("@P_TOTAL_QTY", GridView1.Columns.Item("INV_QTY").SummaryItem.SummaryValue.ToString)
                sqlcm.Parameters.AddWithValue("@P_TOTAL_WT", GridView1.Columns.Item("INV_WT").SummaryItem.SummaryValue.ToString)
                sqlcm.Parameters.AddWithValue("@P_INV_AMT", TbxINV_AMT.Text)
                sqlcm.Parameters.AddWithValue("@P_VAT_AMT", TbxVAT_AMT.Text)
                sqlcm.Parameters.AddWithValue("@P_REMARK", TbxREMARK.Text)
                sqlcm.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                sqlcm.Parameters.Add("@OUT_INV_RUNNING", SqlDbType.VarChar, 255)
                sqlcm.Parameters("@OUT_INV_RUNNING").Direction = ParameterDirection.Output

                sqlcm.ExecuteNonQuery()
                ' The assigned running number is written back at once, so it is still shown if a
                ' later step fails and rolls back.
                TbxRUNNING.Text = sqlcm.Parameters("@OUT_INV_RUNNING").Value

                ''DELETE ITEM
                sqlcm = sqlconn.CreateCommand
                sqlcm.Transaction = tran
                ' All stored items for the invoice are deleted and rebuilt from DataTable1. A row
                ' removed from the table therefore disappears from the database on save.
                sqlcm.CommandText = "DELETE FROM CS_INVOICE_ITEM WHERE INV_NO = @P_INV_NO"
                sqlcm.Parameters.AddWithValue("@P_INV_NO", TbxINV_NO.Text)
                sqlcm.ExecuteNonQuery()


                Dim dr As DataRow
                Dim price_unit As String
                Dim sprice_unit As String
                Dim sitem As String
                Dim spack_no As String
                Dim sqty As String
                Dim swt As String
                Dim sprice As String
                Dim sinv_amt As String
                For Each dr In DataTable1.Rows
                    price_unit = ""
                    sitem = dr("ITEM").ToString
                    spack_no = dr("PACKING_NO").ToString
                    sqty = dr("INV_QTY").ToString
                    swt = dr("INV_WT").ToString
                    sprice_unit = dr("PRICE_UNIT").ToString
                    ' The units PCS, KGS and LOT map to types 1, 2 and 3, as in PriceUnit2Type.
                    ' Any other unit, blank included, takes the consign branch below.
                    If sprice_unit = "PCS" Then
                        price_unit = "1"
                        old_consign_flag = False
                    ElseIf sprice_unit = "KGS" Then
                        price_unit = "2"
                        old_consign_flag = False
                    ElseIf sprice_unit = "LOT" Then
                        price_unit = "3"
                        old_consign_flag = False
                    Else
                        old_consign_flag = True
                    End If
                    ' In the consign branch the type is forced to 3 and the amount equals the
                    ' price. For example, a blank unit with price 500 saves PRC_TYPE 3, PRICE 500
                    ' and AMOUNT 500, whatever the quantity.
                    If old_consign_flag Then
                        price_unit = "3"
                        sprice = dr("PRICE").ToString
                        sinv_amt = sprice
                    Else
                        sprice = dr("PRICE").ToString
                        sinv_amt = dr("INV_AMT").ToString
                    End If

                    ' Each row gets a fresh command, so the parameter names can be reused without
                    ' clearing.
                    sqlcm = sqlconn.CreateCommand
                    sqlcm.Transaction = tran
                    sqlcm.CommandType = CommandType.StoredProcedure
                    sqlcm.CommandTimeout = 600
                    sqlcm.CommandText = "[PELNODEX10D_SAVE_TABLE]"

                    sqlcm.Parameters.AddWithValue("@P_INV_NO", TbxINV_NO.Text)
                    sqlcm.Parameters.AddWithValue("@P_CONSIGN_FLAG", IIf(CbxCONSIGN_FLAG.Checked = True, "*", DBNull.Value))
                    sqlcm.Parameters.AddWithValue("@P_INV_DATE", ThaiDate2DBDate(TbxINV_DATE.Text))
                    sqlcm.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
                    sqlcm.Parameters.AddWithValue("@P_TERM", TbxCREDIT.Text)
                    sqlcm.Parameters.AddWithValue("@P_DUE_DATE", ThaiDate2DBDate(TbxDUE_DATE.Text))
                    sqlcm.Parameters.AddWithValue("@P_ITEM", sitem)
                    sqlcm.Parameters.AddWithValue("@P_PACK_NO", spack_no)
                    sqlcm.Parameters.AddWithValue("@P_INV_QTY", sqty)
                    sqlcm.Parameters.AddWithValue("@P_INV_WT", swt)
                    sqlcm.Parameters.AddWithValue("@P_PRC_TYPE", IIf(price_unit = "", DBNull.Value, price_unit))
                    sqlcm.Parameters.AddWithValue("@P_PRICE", sprice)
                    sqlcm.Parameters.AddWithValue("@P_AMOUNT", sinv_amt)
                    sqlcm.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                    sqlcm.ExecuteNonQuery()
                Next
                ' The commit comes only after every row has been inserted. Disabling the button
                ' afterwards stops the same edit from being saved twice.
                tran.Commit()
                success = True
                Me.BtnUpdate.Enabled = False
                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            Catch ex As Exception
                tran.Rollback()
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ClearScreen()
                Me.TbxINV_NO.Text = ""
            Finally
                sqlconn.Close()
            End Try

            ''''lock
            If success Then
                sqlconn.Open()
                LockInvoice2(sqlconn, TbxINV_NO.Text, "1")
                sqlconn.Close()
                ' The customer codes DEN, DN1 and DN2 print with ViewReportPrint3. Every other
                ' customer uses ViewReportPrint.
                If TbxCUST_CODE.Text = "DEN" Or TbxCUST_CODE.Text = "DN1" Or TbxCUST_CODE.Text = "DN2" Then
                    ViewReportPrint3()
                Else
                    ViewReportPrint()
                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' The report needs an invoice number. When the box is empty a message is shown and nothing
    ''' loads.
    ''' </summary>
    Private Sub BtnViewReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click
        If TbxINV_NO.Text = "" Then
            MessageBox.Show("ต้องกรอกหมายเลข Invoice ก่อน")
            Exit Sub
        End If
        ViewReport()
    End Sub
    ''' <summary>
    ''' Maps a price unit to its type code: PCS gives "1", KGS gives "2", LOT gives "3", and
    ''' anything else gives "0". The save loop sends "3" for unknown units instead.
    ''' </summary>
    Private Function PriceUnit2Type(ByVal unit As String) As String
        Dim result As String = "0"
        If unit = "PCS" Then
            result = "1"
        ElseIf unit = "KGS" Then
            result = "2"
        ElseIf unit = "LOT" Then
            result = "3"
        End If
        Return result
    End Function

    Private Sub cmbIPRICE_UNIT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Changing a row's unit re-runs the same PriceBoxCheck as leaving that row's price box, so the
    ''' row's amount follows the new unit.
    ''' </summary>
    Private Sub Tbx_PRCUNIT01_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT01.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC01, Tbx_PACK01, Tbx_AMT01, Tbx_INV_QTY01, Tbx_INV_WT01, Tbx_PRCUNIT01)
    End Sub

    Private Sub Tbx_PRCUNIT02_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT02.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC02, Tbx_PACK02, Tbx_AMT02, Tbx_INV_QTY02, Tbx_INV_WT02, Tbx_PRCUNIT02)
    End Sub

    Private Sub Tbx_PRCUNIT03_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT03.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC03, Tbx_PACK03, Tbx_AMT03, Tbx_INV_QTY03, Tbx_INV_WT03, Tbx_PRCUNIT03)
    End Sub

    Private Sub Tbx_PRCUNIT04_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT04.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC04, Tbx_PACK04, Tbx_AMT04, Tbx_INV_QTY04, Tbx_INV_WT04, Tbx_PRCUNIT04)
    End Sub

    Private Sub Tbx_PRCUNIT05_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT05.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC05, Tbx_PACK05, Tbx_AMT05, Tbx_INV_QTY05, Tbx_INV_WT05, Tbx_PRCUNIT05)
    End Sub

    Private Sub Tbx_PRCUNIT06_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT06.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC06, Tbx_PACK06, Tbx_AMT06, Tbx_INV_QTY06, Tbx_INV_WT06, Tbx_PRCUNIT06)
    End Sub

    Private Sub Tbx_PRCUNIT07_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT07.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC07, Tbx_PACK07, Tbx_AMT07, Tbx_INV_QTY07, Tbx_INV_WT07, Tbx_PRCUNIT07)
    End Sub

    Private Sub Tbx_PRCUNIT08_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT08.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC08, Tbx_PACK08, Tbx_AMT08, Tbx_INV_QTY08, Tbx_INV_WT08, Tbx_PRCUNIT08)
    End Sub

    Private Sub Tbx_PRCUNIT09_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT09.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC09, Tbx_PACK09, Tbx_AMT09, Tbx_INV_QTY09, Tbx_INV_WT09, Tbx_PRCUNIT09)
    End Sub

    Private Sub Tbx_PRCUNIT10_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT10.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC10, Tbx_PACK10, Tbx_AMT10, Tbx_INV_QTY10, Tbx_INV_WT10, Tbx_PRCUNIT10)
    End Sub

    Private Sub Tbx_PRCUNIT11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT11.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC11, Tbx_PACK11, Tbx_AMT11, Tbx_INV_QTY11, Tbx_INV_WT11, Tbx_PRCUNIT11)
    End Sub

    Private Sub Tbx_PRCUNIT12_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tbx_PRCUNIT12.SelectedIndexChanged
        PriceBoxCheck(Tbx_PRC12, Tbx_PACK12, Tbx_AMT12, Tbx_INV_QTY12, Tbx_INV_WT12, Tbx_PRCUNIT12)
    End Sub
    ''' <summary>
    ''' Renumbers ITEM as "1", "2", … in the current row order of DataTable1, closing any gaps left
    ''' by removed rows.
    ''' </summary>
    Private Sub rearrangeItemNo()
        If DataTable1.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To DataTable1.Rows.Count - 1
                DataTable1.Rows(i)("ITEM") = (i + 1).ToString
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the smallest positive number not yet used as an ITEM. For items "1", "2" and "4" it
    ''' returns 3. The filter compares ITEM as quoted text, so "01" would not match 1.
    ''' </summary>
    Private Function getNewNo() As Integer
        If DataTable1.Rows.Count = 0 Then
            Return 1
        Else
            Dim i As Integer = 1
            Dim found As Boolean = False
            While Not found
                Dim dr() As DataRow = DataTable1.Select("ITEM = '" & i.ToString & "'", "")
                If dr.Length = 0 Then
                    found = True
                Else
                    i = i + 1
                End If
            End While
            Return i
        End If
    End Function

    ''' <summary>
    ''' A unit change in the grid recalculates the amount of every row, not just the edited one, and
    ''' then refreshes VAT and credit in the same order as a cell edit.
    ''' </summary>
    Private Sub RepositoryItemComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemComboBox1.SelectedIndexChanged
        If DataTable1.Rows.Count > 0 Then
            Dim dr As DataRow
            For Each dr In DataTable1.Rows
                dr("INV_AMT") = calUnitPrice(dr("PRICE").ToString, dr("INV_QTY").ToString, dr("INV_WT").ToString, dr("PRICE_UNIT").ToString).ToString
            Next
            CalInvAmount_VAT()
            LoadCredit(Me.TbxCUST_CODE.Text.Trim, NEWINVOICE)


        End If
    End Sub
    ''' <summary>
    ''' The amount is price × quantity for PCS, price × weight for KGS, the price alone for LOT, and
    ''' 0 for any other unit. Blank inputs count as 0, and text that is not a number makes
    ''' Double.Parse throw.
    ''' </summary>
    Private Function calUnitPrice(ByVal inPrice As String, ByVal inQty As String, ByVal inWt As String, ByVal inUNIT As String) As Double
        Dim outResult As Double = 0.0
        If inUNIT = "PCS" Then
            outResult = (Double.Parse(IIf(inPrice = "", "0", inPrice)) * Double.Parse(IIf(inQty = "", "0", inQty))).ToString
        ElseIf inUNIT = "KGS" Then
            outResult = (Double.Parse(IIf(inPrice = "", "0", inPrice)) * Double.Parse(IIf(inWt = "", "0", inWt))).ToString
        ElseIf inUNIT = "LOT" Then
            outResult = (Double.Parse(IIf(inPrice = "", "0", inPrice)) * Double.Parse("1")).ToString
        End If

        ' Rounds through the "0.00" format. For example, price 2.5 with weight 3.333 gives 8.3325,
        ' which becomes 8.33.
        outResult = CDbl(outResult.ToString("0.00"))
        Return outResult
    End Function

    ''' <summary>
    ''' Copies price, quantity, weight and unit from each grid row to the DataTable1 row with the
    ''' same ITEM, then recomputes that row's amount.
    ''' </summary>
    Private Sub updateNumericData()
        If GridView1.RowCount > 0 Then
            Dim i As Integer
            For i = 0 To GridView1.RowCount - 1
                Dim n As Integer = 0
                Dim found As Boolean = False
                Dim s1 As String = GridView1.GetRowCellValue(i, "ITEM").ToString
                ' This scan has no end check. Every grid ITEM must exist in DataTable1, and ITEM
                ' values should be unique, because the first match wins.
                While Not found
                    If DataTable1.Rows(n)("ITEM").ToString = s1 Then
                        found = True
                    Else
                        n = n + 1
                        found = False
                    End If
                End While
                Dim price As String = GridView1.GetRowCellValue(i, "PRICE").ToString
                Dim qty As String = GridView1.GetRowCellValue(i, "INV_QTY").ToString
                Dim wt As String = GridView1.GetRowCellValue(i, "INV_WT").ToString
                Dim unit As String = GridView1.GetRowCellValue(i, "PRICE_UNIT").ToString
                DataTable1.Rows(n)("PRICE") = price
                DataTable1.Rows(n)("INV_QTY") = qty
                DataTable1.Rows(n)("INV_WT") = wt

                DataTable1.Rows(n)("PRICE_UNIT") = unit

                DataTable1.Rows(n)("INV_AMT") = calUnitPrice(price, qty, wt, unit).ToString
            Next
        End If
    End Sub
    ''' <summary>
    ''' The order matters here. Table values must be updated before the summaries, the summaries
    ''' before the VAT totals, and the VAT totals before the credit check reads TbxTOTAL_AMT.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        updateNumericData()
        GridView1.UpdateSummary()
        CalInvAmount_VAT()
        LoadCredit(Me.TbxCUST_CODE.Text.Trim, NEWINVOICE)
    End Sub
    ''' <summary>
    ''' Turns a day/month/year string into year-month-day by swapping the parts around "/". Input
    ''' with fewer than three parts shows the error and returns "".
    ''' </summary>
    Public Function ThDate2DBDate(ByVal ThDate As String) As String
        If ThDate = "" Then Return ""
        Dim dbDate As String = ""
        Try
            Dim s() As String = ThDate.Split("/"c)
            dbDate = s(2) & "-" & s(1) & "-" & s(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return dbDate
    End Function
    ''' <summary>
    ''' Reads the customer's outstanding amount, from a database function, and their credit line.
    ''' When Have_to_check_credit_line is set, it disables saving if this invoice would push usage
    ''' past the line.
    ''' </summary>
    Private Sub LoadCredit(ByVal CustCode As String, ByVal NEWINVOICE As Boolean)

        Try
            sqlconn.Open()

            Dim sqlcm As SqlCommand = sqlconn.CreateCommand
            sqlcm.CommandText = "select DBO.GET_AR_AMT_BY_CUST(@CUST_CODE,@ORDER_DATE) CREDIT, ISNULL(CREDIT_LINE,0) CREDIT_LINE FROM CS_CUSTOMER WHERE CUST_CODE = @CUST_CODE"
            sqlcm.Parameters.AddWithValue("@CUST_CODE", CustCode)
            ' Today's date is formatted with en-US so the year is Gregorian even when the machine
            ' uses the Thai culture's calendar.
            sqlcm.Parameters.AddWithValue("@ORDER_DATE", ThDate2DBDate(Date.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))))
            Dim dr As SqlDataReader = sqlcm.ExecuteReader
            If dr.Read Then
                TbxCreditUse.Text = dr("CREDIT").ToString
                TBXBfCreditUse.Text = dr("CREDIT").ToString
                TbxCreditLine.Text = dr("CREDIT_LINE").ToString
                If Have_to_check_credit_line = True Then
                    ' For a new invoice, current usage plus the invoice total is compared with the
                    ' line. With usage 80000, a total of 25000 and a line of 100000, the sum is
                    ' 105000, so saving is blocked. CInt throws on blank text, and the Catch below
                    ' shows that error.
                    If CInt(TbxCreditUse.Text) + CInt(TbxTOTAL_AMT.Text) > CInt(TbxCreditLine.Text) And NEWINVOICE = True Then
                        MsgBox("Customer's credit is over maximum credit line.")
                        BtnUpdate.Enabled = False
                    Else

                        ' This branch keeps the button's current state. It never re-enables a
                        ' button that an earlier check disabled.
                        If BtnUpdate.Enabled = False Then
                            BtnUpdate.Enabled = False
                        Else
                            BtnUpdate.Enabled = True
                        End If
                        ' For an edited invoice, the old amount of this invoice is taken out
                        ' before the new total is added. With usage 80000, an old amount of 20000
                        ' and a total of 25000, usage shows 85000.00. That is within a line of
                        ' 100000, so the save stays allowed.
                        TbxCreditUse.Text = NumToString2Decimal(Val(TBXBfCreditUse.Text) - Val(TBXOLDINVAMT.Text) + Val(TbxTOTAL_AMT.Text))
                        If CInt(TBXBfCreditUse.Text) - CInt(TBXOLDINVAMT.Text) + CInt(TbxTOTAL_AMT.Text) > CInt(TbxCreditLine.Text) And NEWINVOICE = False Then
                            MsgBox("Customer's credit is over maximum credit line.")
                            BtnUpdate.Enabled = False
                        End If
                    End If
                End If
            Else
                ' The message appears when no customer row matches the code. The credit boxes then
                ' keep their previous values.
                MsgBox("This [Customer Credit] not Found.")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Reloads the item rows from the reload procedure, passing the invoice number as the DO
    ''' number. The quantity and weight totals are recalculated, and the amounts are reset and then
    ''' recomputed. Fill opens and closes the connection itself when it is closed.
    ''' </summary>
    Private Sub BtnReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReload.Click
        Dim sqlcmd As SqlCommand
        Dim sqladt As SqlDataAdapter

        sqlcmd = sqlconn.CreateCommand
        sqlcmd.CommandType = CommandType.StoredProcedure
        sqlcmd.CommandText = "[PELNODEX10D_RELOAD]"
        sqlcmd.Parameters.AddWithValue("@DO_NO", Me.TbxINV_NO.Text)

        sqladt = New SqlDataAdapter
        sqladt.SelectCommand = sqlcmd

        ' The table is cleared first because Fill appends rows, and appending would double the
        ' items on a second reload.
        DataTable1.Clear()

        sqladt.Fill(DataTable1)
        CalTotalInvQty()
        CalTotalInvWt()
        Me.TbxINV_AMT.Text = "0.00"
        Me.TbxVAT_AMT.Text = "0.00"
        Me.TbxTOTAL_AMT.Text = "0.00"

        CalInvAmount_VAT()
    End Sub


End Class
