' Runs a receipt-entry form that loads, saves and cancels customer receipts in CS_RECEIVE, each
' tied to one billing document whose invoice total becomes the receipt amount. Control moves
' through Leave events: the receipt number either loads an existing receipt or prepares a new one,
' then the customer code is looked up, then the bill number is checked against that customer.
' Every query opens and closes the shared sqlconn itself, so no helper may be called while the
' connection is open. The foundRCV field carries the outcome of the receipt lookup into the save
' call. The four action buttons are enabled or disabled to track whether the receipt is new,
' unpaid, paid or cancelled.
Imports System
Imports System.Data.SqlClient

Public Class PELNODEX39
    Dim foundRCV As Boolean

#Region "FORM MAIN MENU"
    ''' <summary>
    ''' Resets every field except TbxRCV_NO, so a number the user has just typed survives this call.
    ''' It also disables all four action buttons. The date is written with en-US culture, so the
    ''' year is Gregorian whatever the machine's culture.
    ''' </summary>
    Private Sub ClearScreen()
        TbxRCV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        TbxCUST_CODE.Text = ""       ' รหัสลูกค้า (PK)
        TbxCUST_NAME.Text = ""       ' ชื่อลูกค้า
        TbxBILL_NO.Text = ""         ' เลขที่ใบวางบิล
        TbxRCV_AMT.Text = ""         ' จำนวนเงินที่ชำระ
        TbxCHEQUE_AMT.Text = ""     ' เช็คค่าสั่งจ่าย
        TbxADJUST_AMT.Text = ""       ' หัก ณ จ่าย
        TbxREMARK.Text = ""          ' หมายเหตุ
        TbxUpdateUser.Text = ""      ' ปรับปรุงโดย
        TbxUpdateTime.Text = ""       ' ปรับปรุงเมื่อ

        BtnUpdate.Enabled = False      'save
        btnPrint.Enabled = False       'view report
        btnPaymentCancel.Enabled = False  'delete payment
        btnReceiptCancel.Enabled = False 'delete receipt
        GetLastRcvNo()

    End Sub
    ''' <summary>
    ''' Shows the RCV_NO that sorts highest in CS_RECEIVE. If the table is empty, TbxLastNo keeps
    ''' its previous text. It opens sqlconn itself, so callers must have closed the connection
    ''' first; an open connection would make Open throw, and that error ends up in the message box.
    ''' </summary>
    Private Sub GetLastRcvNo()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = " select TOP 1 RCV_NO from CS_RECEIVE ORDER BY RCV_NO DESC "
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read() Then
                TbxLastNo.Text = dr("RCV_NO").ToString
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    Private Sub PELNODEX39_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before GetLastRcvNo, which is the first query the form
        ' runs.
        sqlconn.ConnectionString = GetSqlConnString()
        GetLastRcvNo()
        TbxRCV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        TbxRCV_NO.Focus()
    End Sub

    'When LEAVE RCV_NO.>>PUT THE DATA INTO ALL FIELDS
    Private Sub TbxRCV_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxRCV_NO.Leave

        ' Clearing first means no values or button states from a previously shown receipt remain.
        ' A blank number therefore leaves all actions disabled.
        ClearScreen()

        'CHECK is RCV_NO leave blank?
        If TbxRCV_NO.Text = "" Then
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' The inner join with CS_CUSTOMER means a receipt whose customer code has no customer
            ' row goes down the not-found branch. Style 103 gives dd/mm/yyyy, the same layout
            ' ClearScreen writes for today's date.
            cmd.CommandText = "" _
            & " SELECT RCV_NO, CONVERT(VARCHAR(10),RCV.RCV_DATE,103) RCV_DATE " _
            & " , RCV.CUST_CODE, C.CUST_NAME, RCV.RCV_FLAG " _
            & " , RCV.CHEQUE_AMT, RCV.ADJUST_AMT " _
            & " , RCV.BILL_NO, RCV.RCV_AMT " _
            & " , RCV.REMARK " _
            & " , RCV.CANCEL_FLAG " _
            & " , RCV.USER_ID, RCV.UPDATE_DATE " _
            & " FROM CS_RECEIVE RCV, CS_CUSTOMER C " _
            & " WHERE RCV.CUST_CODE = C.CUST_CODE " _
            & " AND RCV_NO = @RCV_NO "
            cmd.Parameters.AddWithValue("@RCV_NO", TbxRCV_NO.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            'If found the RCV_NO
            If dr.Read Then
                'แสดงข้อความใบเสร็จถูกยกเลิกแล้ว
                If Not IsDBNull(dr("CANCEL_FLAG")) Then
                    MsgBox("ใบเสร็จนี้ยกเลิกแล้ว ไม่สามารถแก้ไขได้")
                    BtnUpdate.Enabled = False
                    btnPrint.Enabled = False
                    btnPaymentCancel.Enabled = False
                    btnReceiptCancel.Enabled = False
                    dr.Close()
                    TbxRCV_NO.Focus()
                    Exit Sub
                End If
                foundRCV = True
                TbxRCV_NO.Text = dr("RCV_NO").ToString
                TbxRCV_DATE.Text = dr("RCV_DATE").ToString
                TbxCUST_CODE.Text = dr("CUST_CODE").ToString
                TbxCUST_NAME.Text = dr("CUST_NAME").ToString
                TbxBILL_NO.Text = dr("BILL_NO").ToString
                TbxRCV_AMT.Text = dr("RCV_AMT").ToString
                TbxCHEQUE_AMT.Text = dr("CHEQUE_AMT").ToString
                TbxADJUST_AMT.Text = dr("ADJUST_AMT").ToString
                TbxREMARK.Text = dr("REMARK").ToString
                TbxUpdateUser.Text = dr("USER_ID").ToString
                TbxUpdateTime.Text = dr("UPDATE_DATE").ToString
                'ถ้าใบเสร็จนี้ถูกบันทึกรับชำระหนี้แล้ว>>ให้ A.Update=FALSE, A.ยกเลิกเลขที่เสร็จ=FALSE
                If Not IsDBNull(dr("RCV_FLAG")) Then
                    MsgBox("ใบเสร็จนี้บันทึกรับชำระหนี้แล้ว ไม่สามารถแก้ไขได้")
                    BtnUpdate.Enabled = False
                    ' A paid receipt can still be printed, and its payment can be reversed through
                    ' btnPaymentCancel.
                    btnPrint.Enabled = True
                    btnPaymentCancel.Enabled = True
                    btnReceiptCancel.Enabled = False
                Else
                    'ถ้าใบเสร็จนี้ยังไม่ถูกบันทึกรับชำระหนี้>>ให้ A.Update=TRUE, A.ยกเลิกใบเสร็จ=TRUE
                    BtnUpdate.Enabled = True
                    btnPrint.Enabled = True
                    btnPaymentCancel.Enabled = False
                    btnReceiptCancel.Enabled = True
                End If

                dr.Close()
            Else
                'ถ้าไม่พบ RCV_NO ให้สามารถบันทึกใบเสร็จได้
                foundRCV = False
                ' A new number can be saved; foundRCV False makes the save send DBNull as the old
                ' number.
                BtnUpdate.Enabled = True
                btnPrint.Enabled = True
                btnPaymentCancel.Enabled = False
                btnReceiptCancel.Enabled = False
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try

        ' Runs after Finally has closed the connection, because it opens sqlconn itself. It then
        ' recomputes btnReceiptCancel from the database, overriding the value set above. For a new
        ' number it shows the not-found message and leaves the button disabled.
        isAvailableToCancel()

    End Sub

    ''' <summary>
    ''' Depends on TbxCUST_CODE already holding a customer, because the bill's customer must match
    ''' it. With a blank customer code, any bill whose customer code is non-empty is rejected.
    ''' </summary>
    Private Sub TbxBILL_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBILL_NO.Leave
        'CHECK is BILL_NO leave blank?
        If TbxBILL_NO.Text = "" Then
            Exit Sub
        End If
        ' Clearing the amount first means a rejected bill leaves RCV_AMT blank, which the save
        ' validation then refuses.
        TbxRCV_AMT.Text = ""

        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            ' Adds TRANS_AMT+VAT_AMT over the bill's non-cancelled invoice lines, joined through
            ' CS_BILL_ITEM. For example, live lines of 1000+70 and 500+35 give 1605. Because the
            ' joins are inner joins, a bill with no live lines returns no row and is reported as
            ' not existing. NCOUNT is not read.
            cmd.CommandText = "" _
            & " SELECT B.BILL_NO, B.CUST_CODE, B.CANCEL_FLAG " _
            & "     , SUM(IW.TRANS_AMT+IW.VAT_AMT) RCV_AMT " _
            & "    , COUNT(IW.TRANS_NO) NCOUNT " _
            & " FROM CS_BILLING B, CS_BILL_ITEM BI, CS_INVOICE_NEW_ALL IW " _
            & " WHERE(B.BILL_NO = BI.BILL_NO) " _
            & " AND B.CUST_CODE = BI.CUST_CODE " _
            & " AND BI.BILL_NO = IW.BILL_NO " _
            & " AND BI.BRANCH_CODE = IW.BRANCH_CODE " _
            & " AND BI.TRANS_NO = IW.TRANS_NO " _
            & " AND BI.TRANS_TYPE = IW.TRANS_TYPE " _
            & " AND IW.CANCEL_FLAG IS NULL " _
            & " AND B.BILL_NO = @BILL_NO " _
            & " GROUP BY B.BILL_NO, B.CUST_CODE, B.CANCEL_FLAG  "
            cmd.Parameters.AddWithValue("@BILL_NO", TbxBILL_NO.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            'If found THE BILL_NO
            If dr.Read Then
                'แสดงข้อความใบวางบิลถูกยกเลิกแล้ว
                If Not IsDBNull(dr("CANCEL_FLAG")) Then
                    MsgBox("ใบวางบิลนี้ยกเลิกแล้ว ไม่สามารถใช้งานได้")
                    TbxBILL_NO.Focus()
                    Exit Sub
                End If
                'แสดงข้อความ CUST_CODE ได้กรอกไว้ใน 1.ข้อ CUST CODE. แล้วไม่ตรงกัน>>ขึ้นแจ้ง Warning
                If dr("CUST_CODE").ToString <> TbxCUST_CODE.Text Then
                    MsgBox("รหัสลูกค้าไม่ตรงกัน")
                    TbxBILL_NO.Focus()
                    Exit Sub
                End If
                TbxBILL_NO.Text = dr("BILL_NO").ToString
                ' The sum is kept as text and later passed as text in @P_RCV_AMT.
                TbxRCV_AMT.Text = dr("RCV_AMT").ToString
                ' Cheque and adjust amounts are reset to 0.00 here. PELNODEX39_SAVE is not passed
                ' either of them.
                TbxCHEQUE_AMT.Text = "0.00"   ' เช็คค่าสั่งจ่าย
                TbxADJUST_AMT.Text = "0.00"

                dr.Close()
            Else
                MsgBox("ไม่มีเลขที่ใบวางบิลนี้")
                TbxBILL_NO.Focus()
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical)
            TbxBILL_NO.Focus()
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the name, bill and amount first keeps a changed customer from inheriting a bill
    ''' checked against another customer. On a blank code those fields simply stay empty.
    ''' </summary>
    Private Sub TbxCUST_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxCUST_CODE.Leave
        TbxCUST_NAME.Text = ""
        TbxBILL_NO.Text = ""
        TbxRCV_AMT.Text = ""
        'CHECK is CUST_CODE leave blank?
        If TbxCUST_CODE.Text = "" Then
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "" _
            & " SELECT CUST_CODE, CUST_NAME, CANCEL_FLAG " _
            & " FROM CS_CUSTOMER " _
            & " WHERE CUST_CODE = @CUST_CODE "
            cmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            'If found THE CUST_CODE
            If dr.Read Then
                'แสดงข้อความ CUST_CODE นี้ถูกยกเลิกแล้ว
                If dr("CANCEL_FLAG").ToString = "*" Then
                    MsgBox("รหัสลูกค้านี้ได้ถูกยกเลิกแล้ว")
                    TbxCUST_CODE.Focus()
                    Exit Sub
                End If
                ' Replacing the typed code with the stored one means TbxBILL_NO_Leave compares the
                ' bill's customer code against the database form of the code.
                TbxCUST_CODE.Text = dr("CUST_CODE").ToString
                TbxCUST_NAME.Text = dr("CUST_NAME").ToString
            Else
                MsgBox("ไม่มีรหัสลูกค้านี้")
                TbxCUST_CODE.Focus()
            End If
        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical)
            TbxCUST_CODE.Focus()
        Finally
            sqlconn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Each check only tests for a blank field. The first blank field gets focus, and the method
    ''' returns before any database work.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click

        'IF RCV_NO==BLANK> Warning
        If TbxRCV_NO.Text = "" Then
            MsgBox("กรุณากรอก เลขที่ใบเสร็จ ก่อนสั่งบันทึก")
            TbxRCV_NO.Focus()
            Exit Sub
        End If
        'IF RCV_DATE==BLANK> Warning
        If TbxRCV_DATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่ชำระ ก่อนสั่งบันทึก")
            TbxRCV_DATE.Focus()
            Exit Sub
        End If
        'IF CUST_CODE==BLANK> Warning
        If TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก รหัสลูกค้า ก่อนสั่งบันทึก")
            TbxCUST_CODE.Focus()
            Exit Sub
        End If
        'IF RCV_AMT==BLANK> Warning
        If TbxRCV_AMT.Text = "" Then
            MsgBox("กรุณากรอก จำนวนเงินที่ชำระ ก่อนสั่งบันทึก")
            TbxRCV_AMT.Focus()
            Exit Sub
        End If

        'IF BILL_NO BLANK> Warning
        If TbxBILL_NO.Text = "" Then
            MsgBox("กรุณากรอก เลขที่ใบวางบิล ก่อนสั่งบันทึก")
            TbxBILL_NO.Focus()
            Exit Sub
        End If

        Dim savepass, ispassed As Boolean
        If MsgBox("คุณต้องการบันทึก เลขที่ใบเสร็จ [" & TbxRCV_NO.Text & "] ใช่หรือไม่ ?", MsgBoxStyle.YesNo, "ยืนยันบันทึกข้อมูล") = MsgBoxResult.Yes Then
            savepass = False
            ispassed = False
            sqlconn.Open()
            ' The transaction is committed or rolled back only after the Try block, based on
            ' ispassed. The success message and button changes inside Try therefore appear before
            ' the commit.
            Dim sqltran As SqlTransaction = sqlconn.BeginTransaction
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Transaction = sqltran
                cmd.CommandText = "[PELNODEX39_SAVE]"
                cmd.CommandTimeout = 200
                cmd.Parameters.AddWithValue("@P_RCV_NO", TbxRCV_NO.Text)
                ' IIf evaluates both branches and returns Object. A loaded receipt sends its own
                ' number as both old and new number; a new one sends DBNull.
                cmd.Parameters.AddWithValue("@P_OLD_RCV_NO", IIf(foundRCV = True, TbxRCV_NO.Text, DBNull.Value))
                ' The date text reaches ThaiDate2DBDate in the dd/MM/yyyy layout that the form
                ' writes.
                cmd.Parameters.AddWithValue("@P_RCV_DATE", ThaiDate2DBDate(TbxRCV_DATE.Text))
                cmd.Parameters.AddWithValue("@P_BILL_NO", TbxBILL_NO.Text)
                cmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
                cmd.Parameters.AddWithValue("@P_RCV_AMT", TbxRCV_AMT.Text)
                cmd.Parameters.AddWithValue("@P_REMARK", TbxREMARK.Text)
                cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                cmd.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                'บันทึกข้อมูลใบเสร็จเรียบร้อยแล้ว
                MsgBox("บันทึกข้อมูลใบเสร็จเรียบร้อยแล้ว")
                ' These button states match the loaded-but-unpaid state that TbxRCV_NO_Leave sets.
                BtnUpdate.Enabled = False
                btnPrint.Enabled = True
                btnPaymentCancel.Enabled = False
                btnReceiptCancel.Enabled = True
                ispassed = True
            Catch myerror As Exception
                ispassed = False
                MsgBox(myerror.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
            End Try
            If ispassed Then
                sqltran.Commit()
            Else
                sqltran.Rollback()
            End If
            sqlconn.Close()
        End If
        ' Runs whether the user answered Yes or No. By this point the connection is closed.
        GetLastRcvNo()
    End Sub
#End Region

#Region "FORM TOOL STRIP"
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' ClearScreen leaves the receipt number alone, so it is blanked here. The entry tab is
        ' reselected in case the report tab was showing.
        ClearScreen()

        XtraTabControl1.SelectedTabPage = XtraTabPage1
        TbxRCV_NO.Text = ""
        TbxRCV_NO.Focus()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'IF TbxRCV_NO=BLANK>>WARNING
        If TbxRCV_NO.Text = "" Then
            MsgBox("โปรดระบุเลขที่ใบเสร็จรับเงิน RCV-NO")
            Exit Sub
        End If
        ViewReport()
    End Sub

    Private Sub ViewReport()
        ' A fresh PELNODEX39_FORM is created on every view, and RCVNO comes straight from the text
        ' box. The form then switches to the report tab.
        Me.ReportViewerMini1.InitReport(New PELNODEX39_FORM)
        Me.ReportViewerMini1.AddParameterWithValue("RCVNO", TbxRCV_NO.Text)
        Me.ReportViewerMini1.ViewReport()
        Me.ReportViewerMini1.CrystalReportViewer1.DisplayToolbar = True
        Me.ReportViewerMini1.CrystalReportViewer1.ShowRefreshButton = False

        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

    Private Sub btnPaymentCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaymentCancel.Click
        ' Check is any RCV_NO?
        If TbxRCV_NO.Text = "" Then
            MsgBox("โปรดระบุเลขที่ใบเสร็จ RCV-NO")
            TbxRCV_NO.Focus()
            Exit Sub
        End If

        'check is date 2 month?
        If IsDateIn2Month(TbxRCV_DATE.Text) = False Then
            MsgBox("วันที่ใบเสร็จเกิน 2 เดือนแล้ว แก้ไขไม่ได้")
            Exit Sub
        End If
        ' Unlike the save, this path commits inside Try and rolls back in Catch.
        If MsgBox("คุณต้องการยกเลิกการรับชำระเงินของเลขที่ใบเสร็จ [" & TbxRCV_NO.Text & "] ใช่หรือไม่ ?", MsgBoxStyle.YesNo, "ยืนยันยกเลิกข้อมูล") = MsgBoxResult.Yes Then
            sqlconn.Open()
            Dim SqlTran As SqlTransaction = sqlconn.BeginTransaction()
            Try
                Me.Cursor = Cursors.WaitCursor
                Dim vOutResult As String
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.Transaction = SqlTran
                cmd.CommandText = "[PELNODEX36_DELETE]"
                cmd.CommandTimeout = 200
                cmd.Parameters.AddWithValue("@P_RCV_NO", TbxRCV_NO.Text)
                cmd.Parameters.AddWithValue("@P_RCV_DATE", ThaiDate2DBDate(TbxRCV_DATE.Text))
                cmd.Parameters.AddWithValue("@P_BILL_NO", TbxBILL_NO.Text)
                cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                ' @OUT_RESULT is declared as a VarChar of up to 8000 characters, and its text is
                ' appended to the success message.
                cmd.Parameters.Add("@OUT_RESULT", SqlDbType.VarChar, 8000)
                cmd.Parameters("@OUT_RESULT").Direction = ParameterDirection.Output
                cmd.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                vOutResult = CStr(cmd.Parameters("@OUT_RESULT").Value)
                ' The commit comes before the message box is shown, so the transaction is
                ' closed while the box is open.
                SqlTran.Commit()
                MsgBox("ยกเลิกข้อมูลการชำระเงินเรียบร้อยแล้ว" & vbCrLf & vOutResult)
                ' ยกเลิกข้อมูลรับชำระเสร็จเรียบร้อยแล้ว  REVERSE กลับ
                BtnUpdate.Enabled = True
                btnPaymentCancel.Enabled = False
            Catch myError As Exception
                SqlTran.Rollback()
                MsgBox(myError.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
                sqlconn.Close()
            End Try
        End If

        ' Runs even when the user answered No, and refreshes btnReceiptCancel from the database.
        isAvailableToCancel()
    End Sub

    Private Sub btnReceiptCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiptCancel.Click
        If MessageBox.Show("ต้องการยกเลิกใบเสร็จเลขที่ " & TbxRCV_NO.Text & " หรือไม่?", _
                           "ยืนยันการยกเลิกข้อมูล", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Exclamation) = DialogResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                ' This is a single procedure call with no explicit transaction.
                cmd.CommandText = "[PELNODEX40R_DELETE]"
                cmd.CommandTimeout = 200
                cmd.Parameters.AddWithValue("@P_RCV_NO", TbxRCV_NO.Text)
                cmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                cmd.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                MsgBox("ยกเลิกข้อมูลใบเสร็จเลขที่ " & TbxRCV_NO.Text & " เรียบร้อยแล้ว")
                btnReceiptCancel.Enabled = False
                MsgBox("ดำเนินการเรียบร้อยแล้ว")
            Catch myerror As Exception
                MsgBox(myerror.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
                sqlconn.Close()
                ' Finally clears the form and blanks the receipt number even if the call failed,
                ' so the user must enter the number again either way.
                ClearScreen()

                XtraTabControl1.SelectedTabPage = XtraTabPage1
                TbxRCV_NO.Text = ""
                TbxRCV_NO.Focus()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs two counts in sequence on one connection, closing the first reader before the second
    ''' command runs. The first count looks for a receipt that is not cancelled; if there is none,
    ''' the method shows a message and exits, leaving btnReceiptCancel as it was. The second count
    ''' also requires RCV_FLAG to be null. For example, a paid receipt gives counts 1 and 0, which
    ''' disables the button, while an unpaid one gives 1 and 1, which enables it.
    ''' </summary>
    Private Sub isAvailableToCancel()
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = " SELECT COUNT(*) NCOUNT " _
                            & " FROM CS_RECEIVE " _
                            & " WHERE RCV_NO = @RCV_NO AND CANCEL_FLAG IS NULL "
            cmd.Parameters.AddWithValue("@RCV_NO", TbxRCV_NO.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read Then
                If CInt(dr("NCOUNT")) = 0 Then
                    MsgBox("ไม่มีใบเสร็จหมายเลขนี้")
                    Exit Sub
                End If
            End If
            dr.Close()

            Dim cmd2 As SqlCommand = sqlconn.CreateCommand
            cmd2.CommandText = " SELECT COUNT(*) NCOUNT " _
                             & " FROM CS_RECEIVE " _
                             & " WHERE RCV_NO = @RCV_NO2 " _
                             & " AND RCV_FLAG IS NULL " _
                             & " AND CANCEL_FLAG IS NULL "
            cmd2.Parameters.AddWithValue("@RCV_NO2", TbxRCV_NO.Text)
            dr = cmd2.ExecuteReader
            If dr.Read AndAlso CInt(dr("NCOUNT")) = 0 Then
                btnReceiptCancel.Enabled = False
            Else
                btnReceiptCancel.Enabled = True
            End If
            dr.Close()
        Catch myerror As Exception
            MsgBox(myerror.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub

#End Region
End Class
