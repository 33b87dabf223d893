' Maintains customer credit settings. The joined customer and credit list is loaded into
' DataTable1 and shown in GridView1. Selecting a grid row copies it into the edit boxes and radio
' groups, and the buttons send those boxes to stored procedures that save or delete. Load sets the
' shared sqlconn connection string before any query runs, and later handlers open and close
' sqlconn themselves. TbxOldCustCode keeps the code the row had when it was selected, so a save
' passes both the old and the current customer code.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Public Class REF016_2
    ''' <summary>
    ''' Returns the edit panel to its empty state. Both radio groups go to index 0, which the grid
    ''' handlers map to IN and NN. Delete is disabled because BtnDelete_Click deletes whatever code
    ''' is in TbxCust_Code.
    ''' </summary>
    Private Sub ClearScreen()
        TbxCust_Code.Text = ""
        TbxCUST_NAME.Text = ""
        TbxCreditTerm.Text = ""
        TbxCREDIT_LINE.Text = ""
        TbxOldAR_AMT.Text = ""
        TbxPaymentDay.Text = ""
        TbxOldCustCode.Text = ""
        rdoDelMonth.SelectedIndex = 0
        rdoSkipHoliday.SelectedIndex = 0

        BtnDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' Searches the main view from row 0 for the first row whose column equals SearchText, focuses
    ''' that row and returns its handle. When nothing matches, LocateByValue returns
    ''' GridControl.InvalidRowHandle, which the caller tests. When an exception occurs, such as an
    ''' unknown column name, a message box is shown and 0 is returned.
    ''' </summary>
    Private Function FindGridRow(ByVal GridCtr As DevExpress.XtraGrid.GridControl, ByVal GridViewCtr As Views.Grid.GridView, ByVal ColumnName As String, ByVal SearchText As String) As Integer
        Dim rtn As Integer
        Dim MainView As DevExpress.XtraGrid.Views.Base.ColumnView = GridCtr.MainView
        rtn = 0
        Try
            Dim Column As DevExpress.XtraGrid.Columns.GridColumn = MainView.Columns.Item(ColumnName)
            rtn = MainView.LocateByValue(0, Column, SearchText)
            GridViewCtr.FocusedRowHandle = rtn
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return rtn
    End Function
    ''' <summary>
    ''' The WHERE join lists only customers that have a CS_CUSTOMER_CREDIT row. CONVERT style 13
    ''' turns UPDATE_DATE into text in the form dd mon yyyy hh:mi:ss:mmm.
    ''' </summary>
    Private Sub LoadTable()
        Try
            Dim SqlMas As New SqlDataAdapter
            SqlMas.SelectCommand = sqlconn.CreateCommand
            SqlMas.SelectCommand.CommandText = " SELECT A.CUST_CODE, C.CUST_NAME, A.CREDIT_TERM, A.CREDIT_LINE, " _
                 & "A.PAYMENT_DAY, A.DELIVERY_MONTH_OPTION,  A.SKIP_HOLIDAY_OPTION, A.OLD_AR_AMT, " _
                 & "A.USER_ID, CONVERT(VARCHAR(20),A.UPDATE_DATE,13) UPDATE_DATE " _
                 & " FROM CS_CUSTOMER_CREDIT A, CS_CUSTOMER C " _
                 & " WHERE C.CUST_CODE = A.CUST_CODE " _
                 & " order by A.CUST_CODE "

            ' Clearing first stops repeated loads from piling up duplicate rows. It also discards
            ' any unsaved edits made in the grid.
            DataTable1.Clear()
            SqlMas.Fill(DataTable1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the LupCust_Code lookup with customers whose CANCEL_FLAG is null. The code serves as
    ''' both the displayed text and the value.
    ''' </summary>
    Private Sub BindTbxCustCode()
        Try
            Dim SqlMas As New SqlDataAdapter
            SqlMas.SelectCommand = sqlconn.CreateCommand
            SqlMas.SelectCommand.CommandText = "select CUST_CODE, CUST_NAME from CS_CUSTOMER where CANCEL_FLAG is null order by CUST_CODE"

            Dim tb As New DataTable
            SqlMas.Fill(tb)

            LupCust_Code.Properties.DataSource = tb
            LupCust_Code.Properties.DisplayMember = "CUST_CODE"
            LupCust_Code.Properties.ValueMember = "CUST_CODE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query as BindTbxCustCode but binds the result to ResCust, the grid's customer
    ''' editor.
    ''' </summary>
    Private Sub BindResCust()
        Try
            Dim SqlMas As New SqlDataAdapter
            SqlMas.SelectCommand = sqlconn.CreateCommand
            SqlMas.SelectCommand.CommandText = "select CUST_CODE, CUST_NAME from CS_CUSTOMER where CANCEL_FLAG is null order by CUST_CODE"

            Dim tb As New DataTable
            SqlMas.Fill(tb)

            ResCust.DataSource = tb
            ResCust.DisplayMember = "CUST_CODE"
            ResCust.ValueMember = "CUST_CODE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fixed list for the delivery month option. The IN and EX codes are the values stored in
    ''' DELIVERY_MONTH_OPTION and read back by the grid handlers.
    ''' </summary>
    Private Sub BindResDelivery()
        Try
            Dim tb As New DataTable
            tb.Columns.Add("VALUE")
            tb.Columns.Add("DESCRIPTION")

            tb.Rows.Add(New String() {"IN", "Include"})
            tb.Rows.Add(New String() {"EX", "Exclude"})

            ResDeli.DataSource = tb
            ResDeli.DisplayMember = "DESCRIPTION"
            ResDeli.ValueMember = "VALUE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fixed list for the holiday option. NN, PO and PR match the codes the grid handlers map to
    ''' radio indexes 0, 1 and 2.
    ''' </summary>
    Private Sub BindResHoliday()
        Try
            Dim tb As New DataTable
            tb.Columns.Add("VALUE")
            tb.Columns.Add("DESCRIPTION")

            tb.Rows.Add(New String() {"NN", "None"})
            tb.Rows.Add(New String() {"PO", "Post-Holiday"})
            tb.Rows.Add(New String() {"PR", "Pre-Holiday"})

            ResHoli.DataSource = tb
            ResHoli.DisplayMember = "DESCRIPTION"
            ResHoli.ValueMember = "VALUE"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks only grid rows in the Added or Modified state; unchanged and deleted rows pass. The
    ''' first empty required cell shows a message and stops with False. The text boxes are not
    ''' checked here.
    ''' </summary>
    Private Function ValidateAllRow() As Boolean
        For Each row As DataRow In DataTable1.Rows
            If row.RowState = DataRowState.Modified Or row.RowState = DataRowState.Added Then
                If row("CREDIT_LINE") Is DBNull.Value Then MsgBox("กรุณากรอก Credit Line ก่อนสั่งบันทึก") : Return False
                If row("PAYMENT_DAY") Is DBNull.Value Then MsgBox("กรุณากรอก Payment Day ก่อนสั่งบันทึก") : Return False
                If row("OLD_AR_AMT") Is DBNull.Value Then MsgBox("กรุณากรอก Credit Line ก่อนสั่งบันทึก") : Return False
            End If
        Next
        Return True
    End Function
    Private Sub REF016_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before the bind and load calls, because each of them
        ' queries through sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()
        BindResCust()
        BindResDelivery()
        BindResHoliday()
        BindTbxCustCode()
        ' The table is loaded last, so the grid's lookup editors already have their data sources
        ' when the rows appear.
        LoadTable()
    End Sub
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        ' Runs only when the grid itself has focus and has rows. This keeps programmatic focus
        ' changes from touching the panel.
        If GridControl1.IsFocused = False Then Exit Sub
        If DataTable1.Rows.Count <= 0 Then Exit Sub
        ClearScreen()
        ' For a DBNull cell, ToString gives an empty string, so missing values show as empty
        ' boxes.
        TbxCust_Code.Text = GridView1.GetFocusedRowCellValue("CUST_CODE").ToString
        TbxOldCustCode.Text = GridView1.GetFocusedRowCellValue("CUST_CODE").ToString
        TbxCUST_NAME.Text = GridView1.GetFocusedRowCellValue("CUST_NAME").ToString
        TbxCreditTerm.Text = GridView1.GetFocusedRowCellValue("CREDIT_TERM").ToString
        TbxCREDIT_LINE.Text = GridView1.GetFocusedRowCellValue("CREDIT_LINE").ToString
        TbxPaymentDay.Text = GridView1.GetFocusedRowCellValue("PAYMENT_DAY").ToString
        TbxOldAR_AMT.Text = GridView1.GetFocusedRowCellValue("OLD_AR_AMT").ToString

        ' Maps the stored code to a radio index without regard to case. For example, "ex" becomes
        ' 1, and any other value gives -1, which leaves nothing selected.
        rdoDelMonth.SelectedIndex = IIf(GridView1.GetFocusedRowCellValue("DELIVERY_MONTH_OPTION").ToString.ToUpper = "IN", 0, IIf(GridView1.GetFocusedRowCellValue("DELIVERY_MONTH_OPTION").ToString.ToUpper = "EX", 1, -1))
        ' Same mapping for the holiday code. For example, "PR" becomes 2, and an unknown code
        ' becomes -1.
        rdoSkipHoliday.SelectedIndex = IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "NN", 0, IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "PO", 1, IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "PR", 2, -1)))

        BtnDelete.Enabled = True
    End Sub
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' Repeats the Click logic for keyboard navigation. After a save, FindGridRow moves the
        ' focus while the Update button holds input focus, so this guard exits and the boxes keep
        ' what was typed.
        If GridControl1.IsFocused = False Then Exit Sub
        If DataTable1.Rows.Count <= 0 Then Exit Sub
        ClearScreen()
        TbxCust_Code.Text = GridView1.GetFocusedRowCellValue("CUST_CODE").ToString
        TbxOldCustCode.Text = GridView1.GetFocusedRowCellValue("CUST_CODE").ToString
        TbxCUST_NAME.Text = GridView1.GetFocusedRowCellValue("CUST_NAME").ToString
        TbxCreditTerm.Text = GridView1.GetFocusedRowCellValue("CREDIT_TERM").ToString
        TbxCREDIT_LINE.Text = GridView1.GetFocusedRowCellValue("CREDIT_LINE").ToString
        TbxPaymentDay.Text = GridView1.GetFocusedRowCellValue("PAYMENT_DAY").ToString
        TbxOldAR_AMT.Text = GridView1.GetFocusedRowCellValue("OLD_AR_AMT").ToString

        rdoDelMonth.SelectedIndex = IIf(GridView1.GetFocusedRowCellValue("DELIVERY_MONTH_OPTION").ToString.ToUpper = "IN", 0, IIf(GridView1.GetFocusedRowCellValue("DELIVERY_MONTH_OPTION").ToString.ToUpper = "EX", 1, -1))
        rdoSkipHoliday.SelectedIndex = IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "NN", 0, IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "PO", 1, IIf(GridView1.GetFocusedRowCellValue("SKIP_HOLIDAY_OPTION").ToString.ToUpper = "PR", 2, -1)))

        BtnDelete.Enabled = True
    End Sub
    ''' <summary>
    ''' Fills in the customer name when a customer code is typed into the grid.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim row As DataRow
        ' The new-item row is not yet in DataTable1, so it is read through the view. Other rows
        ' are located by data source index, because sorting or filtering makes the row handle
        ' differ from the table position.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            row = GridView1.GetDataRow(e.RowHandle)
        Else
            row = DataTable1.Rows(GridView1.GetDataSourceRowIndex(e.RowHandle))
        End If

        If e.Column Is GridView1.Columns("CUST_CODE") Then
            ' An empty code skips the lookup. When the code is not found or is cancelled,
            ' CUST_NAME keeps its previous value.
            If row("CUST_CODE").ToString = "" Then Exit Sub
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand
                cmd = sqlconn.CreateCommand

                cmd.CommandText = " select CUST_CODE, CUST_NAME from CS_CUSTOMER where CANCEL_FLAG is null and CUST_CODE = @CUST_CODE "
                cmd.Parameters.AddWithValue("@CUST_CODE", row("CUST_CODE").ToString)
                Dim dr As SqlDataReader
                dr = cmd.ExecuteReader
                If dr.Read Then
                    row("CUST_NAME") = dr("CUST_NAME").ToString
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If
    End Sub
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' Although the save uses the text boxes, it first requires every edited or added grid row
        ' to pass validation.
        If ValidateAllRow() = False Then Exit Sub
        Dim SaveFlag As Boolean = False
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand
            cmd = sqlconn.CreateCommand

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[RF016_SAVE]"
            ' The old code is empty when the panel was cleared rather than filled from a grid row.
            ' Other trimmed empty boxes become DBNull as well.
            cmd.Parameters.AddWithValue("@P_OLD_CUST_CODE", IIf(TbxOldCustCode.Text.Trim = "", DBNull.Value, TbxOldCustCode.Text.Trim))
            ' Unlike the other boxes, the customer code is sent untrimmed, and only an exactly
            ' empty string becomes DBNull.
            cmd.Parameters.AddWithValue("@P_CUST_CODE", IIf(TbxCust_Code.Text = "", DBNull.Value, TbxCust_Code.Text))
            cmd.Parameters.AddWithValue("@P_CREDIT_TERM", IIf(TbxCreditTerm.Text.Trim = "", DBNull.Value, TbxCreditTerm.Text.Trim))
            ' An empty credit line is sent as 0 rather than DBNull.
            cmd.Parameters.AddWithValue("@P_CREDIT_LINE", IIf(TbxCREDIT_LINE.Text.Trim = "", 0, TbxCREDIT_LINE.Text.Trim))
            ' EditValue of the radio group is sent only when an item is selected; -1 becomes
            ' DBNull.
            cmd.Parameters.AddWithValue("@P_DELIVERY_MONTH", IIf(rdoDelMonth.SelectedIndex = -1, DBNull.Value, rdoDelMonth.EditValue))
            cmd.Parameters.AddWithValue("@P_SKIP_HOLIDAY", IIf(rdoSkipHoliday.SelectedIndex = -1, DBNull.Value, rdoSkipHoliday.EditValue))
            cmd.Parameters.AddWithValue("@P_PAYMENT_DAY", IIf(TbxPaymentDay.Text.Trim = "", DBNull.Value, TbxPaymentDay.Text.Trim))
            cmd.Parameters.AddWithValue("@P_OLD_AR_AMT", IIf(TbxOldAR_AMT.Text.Trim = "", DBNull.Value, TbxOldAR_AMT.Text.Trim))
            cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อย")
            SaveFlag = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        ' The table is reloaded only after a successful call. The grid is then refocused on the
        ' saved code, looked up by its trimmed value.
        If SaveFlag Then
            LoadTable()
            Dim RowIndex As Integer = FindGridRow(GridControl1, GridView1, "CUST_CODE", TbxCust_Code.Text.Trim)
            If RowIndex <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                GridView1.FocusedRowHandle = RowIndex
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes by the current TbxCust_Code, not TbxOldCustCode. If the code box was edited after
    ''' the row was selected, the typed code is what gets sent.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim SaveFlag As Boolean = False
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand
            cmd = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[RF016_DELETE]"
            cmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCust_Code.Text)
            cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("ลบข้อมูลเรียบร้อย")
            SaveFlag = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        ' After a successful delete, the panel is cleared, which disables Delete again, and the
        ' table is reloaded without the removed row.
        If SaveFlag Then
            ClearScreen()
            LoadTable()
        End If
    End Sub
    ''' <summary>
    ''' Clears only the edit panel. DataTable1 and any pending grid edits stay as they are.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
    End Sub
End Class
