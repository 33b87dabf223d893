' Looks up one receipt in CS_RECEIVE by its number, shows it with the customer name, and lets the
' user save edited amounts or cancel it through the PELNODEX36_SAVE and PELNODEX36_DELETE stored
' procedures. Leaving the receipt-number box runs the lookup, and the lookup decides which of
' BtnUpdate and BtnCancel is enabled from RCV_FLAG and IsDateIn2Month. Each handler opens the
' form-wide sqlconn and closes it in Finally, so the next handler can open it again. Save and
' cancel swap the two buttons afterwards, so a receipt only moves between these two states.
Imports System.Data.SqlClient

Public Class PELNODEX36

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Resets every field except TbxRCV_NO, so a number just typed survives the lookup that calls
    ''' this. Both action buttons stay disabled until a lookup enables one of them.
    ''' </summary>
    Private Sub ClearScreen()
        ' The en-US culture keeps the Gregorian year and Western digits whatever the machine's
        ' regional settings are. The text matches the dd/mm/yyyy form that the lookup query
        ' returns.
        Me.TbxRCV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        Me.TbxCUST_CODE.Text = ""
        Me.TbxCUST_NAME.Text = ""
        Me.TbxBILL_NO.Text = ""
        Me.TbxRCV_AMT.Text = ""
        Me.TbxCHEQUE_AMT.Text = ""
        Me.TbxADJUST_AMT.Text = ""
        Me.TbxREMARK.Text = ""
        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""
        Me.BtnUpdate.Enabled = False
        Me.BtnCancel.Enabled = False
    End Sub

    Private Sub PELNODEX36_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set here, before any handler calls sqlconn.Open.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        Me.TbxRCV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        Me.TbxRCV_NO.Focus()
    End Sub

    Private Sub TbxRCV_NO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxRCV_NO.Leave
        ' Clearing first means a failed or empty lookup leaves no stale values and no enabled
        ' button behind.
        ClearScreen()
        If Me.TbxRCV_NO.Text = "" Then Exit Sub
        Try
            sqlconn.Open()
            Dim SQL1 As SqlCommand = sqlconn.CreateCommand
            ' The inner join to CS_CUSTOMER means a receipt whose CUST_CODE has no customer row is
            ' reported as not found. CONVERT style 103 yields dd/mm/yyyy, the same shape the date
            ' checks and ThaiDate2DBDate receive elsewhere.
            SQL1.CommandText = " SELECT RCV_NO, " & _
                               "CONVERT(VARCHAR(10),RCV.RCV_DATE,103) RCV_DATE  , " & _
                               "RCV.CUST_CODE, C.CUST_NAME, RCV.RCV_FLAG  , " & _
                               "RCV.CHEQUE_AMT, RCV.ADJUST_AMT  , " & _
                               "RCV.BILL_NO, RCV.RCV_AMT  , " & _
                               "RCV.REMARK  , " & _
                               "RCV.CANCEL_FLAG  , RCV.USER_ID, RCV.UPDATE_DATE  FROM CS_RECEIVE RCV, CS_CUSTOMER C  " & _
                               "WHERE RCV.CUST_CODE = C.CUST_CODE  " & _
                               "AND RCV_NO = @RCV_NO "
            SQL1.Parameters.AddWithValue("@RCV_NO", Me.TbxRCV_NO.Text)
            Dim myreader As SqlDataReader = SQL1.ExecuteReader
            If myreader.Read = True Then
                Me.TbxRCV_NO.Text = myreader.Item("RCV_NO").ToString
                Me.TbxRCV_DATE.Text = myreader.Item("RCV_DATE").ToString
                Me.TbxCUST_CODE.Text = myreader.Item("CUST_CODE").ToString
                Me.TbxCUST_NAME.Text = myreader.Item("CUST_NAME").ToString
                Me.TbxBILL_NO.Text = myreader.Item("BILL_NO").ToString
                Me.TbxRCV_AMT.Text = myreader.Item("RCV_AMT").ToString
                Me.TbxCHEQUE_AMT.Text = myreader.Item("CHEQUE_AMT").ToString
                Me.TbxADJUST_AMT.Text = myreader.Item("ADJUST_AMT").ToString
                Me.TbxREMARK.Text = myreader.Item("REMARK").ToString
                Me.TbxUpdateUser.Text = myreader.Item("USER_ID").ToString
                Me.TbxUpdateTime.Text = myreader.Item("UPDATE_DATE").ToString
                ' A "*" flag allows only cancelling, and any other value allows only updating.
                ' This mirrors the button swap done after a successful save or cancel.
                If myreader.Item("RCV_FLAG").ToString = "*" Then
                    Me.BtnCancel.Enabled = True
                    Me.BtnUpdate.Enabled = False
                Else
                    Me.BtnCancel.Enabled = False
                    Me.BtnUpdate.Enabled = True
                End If
                ' This runs after the flag test, so an out-of-range date disables both buttons
                ' whatever the flag says.
                If IsDateIn2Month(Me.TbxRCV_DATE.Text) = False Then
                    Me.BtnCancel.Enabled = False
                    Me.BtnUpdate.Enabled = False
                    MsgBox("วันที่ใบเสร็จเกิน 2 เดือนแล้ว แก้ไขไม่ได้")
                End If
            Else
                MsgBox("ไม่มีเลขที่ใบเสร็จนี้")
                Me.TbxRCV_NO.Focus()
            End If
            ' On an exception this line is skipped, and only sqlconn.Close in Finally ends the
            ' open reader.
            myreader.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.TbxRCV_NO.Focus()
        Finally
            sqlconn.Close()
        End Try
    End Sub


    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' The checks run in order, and the first failure focuses the offending box and stops. The
        ' date check is repeated here because the date box can be edited after the lookup.
        If Me.TbxRCV_NO.Text = "" Then
            MsgBox("โปรดระบุเลขที่ใบเสร็จ RCV-NO")
            Me.TbxRCV_NO.Focus()
            Exit Sub
        End If
        If Me.TbxRCV_DATE.Text = "" Then
            MsgBox("กรุณากรอก วันที่ชำระ ก่อนสั่งบันทึก")
            Me.TbxRCV_DATE.Focus()
            Exit Sub
        End If
        If IsDateIn2Month(Me.TbxRCV_DATE.Text) = False Then
            MsgBox("วันที่ใบเสร็จเกิน 2 เดือนแล้ว แก้ไขไม่ได้")
            Exit Sub
        End If
        If Me.TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก รหัสลูกค้า ก่อนสั่งบันทึก")
            Me.TbxCUST_CODE.Focus()
            Exit Sub
        End If
        ' Val reads only the leading number, so text such as "abc" gives 0 and is rejected like an
        ' empty box.
        If Me.TbxCHEQUE_AMT.Text = "" Or Val(Me.TbxCHEQUE_AMT.Text) = "0" Then
            MsgBox("กรุณากรอก จำนวนเงินที่ชำระ ก่อนสั่งบันทึก")
            Me.TbxCHEQUE_AMT.Focus()
            Exit Sub
        End If
        If Me.TbxRCV_AMT.Text = "" Then
            MsgBox("กรุณากรอก จำนวนเงินตามใบเสร็จ ก่อนสั่งบันทึก")
            Me.TbxRCV_AMT.Focus()
            Exit Sub
        End If
        If Me.TbxADJUST_AMT.Text = "" Then
            MsgBox("กรุณากรอก ปรับปรุงยอด ก่อนสั่งบันทึก")
            Me.TbxADJUST_AMT.Focus()
            Exit Sub
        End If
        If Me.TbxBILL_NO.Text = "" Then
            MsgBox("กรุณากรอก เลขที่ใบวางบิล ก่อนสั่งบันทึก")
            Me.TbxBILL_NO.Focus()
            Exit Sub
        End If
        ' The amounts are converted to Decimal to avoid Double rounding. For example, 1000.00
        ' against 950.50 + 49.50 passes. Val also stops at a comma, so "1,000" counts as 1.
        If CDec(Val(Me.TbxRCV_AMT.Text)) <> CDec(Val(Me.TbxCHEQUE_AMT.Text)) + CDec(Val(Me.TbxADJUST_AMT.Text)) Then
            MsgBox("จำนวนเงินไม่ตรงกับในใบวางบิล")
            Me.TbxCHEQUE_AMT.Focus()
            Exit Sub
        End If

        If MsgBox("คุณต้องการบันทึกการรับชำระหนี้ เลขที่ใบเสร็จ [" & Me.TbxRCV_NO.Text & "] ใช่หรือไม่ ?", MsgBoxStyle.YesNo, "ยืนยันบันทึกข้อมูล") = MsgBoxResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor

                sqlconn.Open()
                Dim MESSAGE_RESULT As String
                Dim SQL2 As SqlCommand = sqlconn.CreateCommand
                SQL2.CommandType = CommandType.StoredProcedure
                SQL2.CommandText = "[PELNODEX36_SAVE]"
                SQL2.CommandTimeout = 200
                ' Amounts go to the procedure as the raw box text, not as the parsed values.
                SQL2.Parameters.AddWithValue("@P_RCV_NO", Me.TbxRCV_NO.Text)
                SQL2.Parameters.AddWithValue("@P_RCV_DATE", ThaiDate2DBDate(Me.TbxRCV_DATE.Text))
                SQL2.Parameters.AddWithValue("@P_BILL_NO", Me.TbxBILL_NO.Text)
                SQL2.Parameters.AddWithValue("@P_CUST_CODE", Me.TbxCUST_CODE.Text)
                SQL2.Parameters.AddWithValue("@P_RCV_AMT", Me.TbxRCV_AMT.Text)
                SQL2.Parameters.AddWithValue("@P_CHEQUE_AMT", Me.TbxCHEQUE_AMT.Text)
                SQL2.Parameters.AddWithValue("@P_ADJUST_AMT", Me.TbxADJUST_AMT.Text)
                SQL2.Parameters.AddWithValue("@P_REMARK", Me.TbxREMARK.Text)
                SQL2.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                ' An output parameter of variable length needs an explicit size, or SqlClient
                ' rejects the command. The text returned here is appended to the success message.
                SQL2.Parameters.Add("@OUT_RESULT", SqlDbType.VarChar, 8000)
                SQL2.Parameters("@OUT_RESULT").Direction = ParameterDirection.Output
                SQL2.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                MESSAGE_RESULT = SQL2.Parameters("@OUT_RESULT").Value
                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว" & vbCrLf & MESSAGE_RESULT)
                ' After a save the receipt is in the same state as a loaded "*"-flagged receipt,
                ' where only cancel is allowed.
                Me.BtnUpdate.Enabled = False
                Me.BtnCancel.Enabled = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
                sqlconn.Close()
            End Try
        End If

    End Sub


    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Cancelling checks only the receipt number and the date, because the procedure receives
        ' just the number, date, bill number and user.
        If Me.TbxRCV_NO.Text = "" Then
            MsgBox("โปรดระบุเลขที่ใบเสร็จ RCV-NO")
            Me.TbxRCV_NO.Focus()
            Exit Sub
        End If
        If IsDateIn2Month(Me.TbxRCV_DATE.Text) = False Then
            MsgBox("วันที่ใบเสร็จเกิน 2 เดือนแล้ว แก้ไขไม่ได้")
            Exit Sub
        End If

        If MsgBox("คุณต้องการยกเลิก เลขที่ใบเสร็จ [" & Me.TbxRCV_NO.Text & "] ใช่หรือไม่ ?", MsgBoxStyle.YesNo, "ยืนยันยกเลิกข้อมูล") = MsgBoxResult.Yes Then
            Try
                Me.Cursor = Cursors.WaitCursor

                sqlconn.Open()
                Dim MESSAGE_RESULT As String
                Dim SQL2 As SqlCommand = sqlconn.CreateCommand
                SQL2.CommandType = CommandType.StoredProcedure
                SQL2.CommandText = "[PELNODEX36_DELETE]"
                SQL2.CommandTimeout = 200
                SQL2.Parameters.AddWithValue("@P_RCV_NO", Me.TbxRCV_NO.Text)
                SQL2.Parameters.AddWithValue("@P_RCV_DATE", ThaiDate2DBDate(Me.TbxRCV_DATE.Text))
                SQL2.Parameters.AddWithValue("@P_BILL_NO", Me.TbxBILL_NO.Text)
                SQL2.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                SQL2.Parameters.Add("@OUT_RESULT", SqlDbType.VarChar, 8000)
                SQL2.Parameters("@OUT_RESULT").Direction = ParameterDirection.Output
                SQL2.ExecuteNonQuery()
                Me.Cursor = Cursors.Default
                MESSAGE_RESULT = SQL2.Parameters("@OUT_RESULT").Value
                MsgBox("ยกเลิกข้อมูลเรียบร้อยแล้ว" & vbCrLf & MESSAGE_RESULT)
                ' After a cancel only saving is allowed again, as for a receipt whose flag is not
                ' "*".
                Me.BtnUpdate.Enabled = True
                Me.BtnCancel.Enabled = False
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                Me.Cursor = Cursors.Default
                sqlconn.Close()
            End Try
        End If
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
        ' ClearScreen leaves TbxRCV_NO alone, so the number is blanked here. Focusing the box
        ' starts a new lookup cycle when the user leaves it.
        Me.TbxRCV_NO.Text = ""
        Me.TbxRCV_NO.Focus()
    End Sub

    Private Sub TbxCHEQUE_AMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxCHEQUE_AMT.Leave
        ' Fills the adjustment with the difference, so the balance check in BtnUpdate_Click passes
        ' unless the user changes it. For example, a receipt of 1000 and a cheque of 950.5 give
        ' "49.50".
        Me.TbxADJUST_AMT.Text = Format(Val(Me.TbxRCV_AMT.Text) - Val(Me.TbxCHEQUE_AMT.Text), "0.00")
        ' An empty format string gives the general numeric form, so "950.50" becomes "950.5" and
        ' non-numeric text becomes "0".
        Me.TbxCHEQUE_AMT.Text = Format(Val(Me.TbxCHEQUE_AMT.Text), "")
    End Sub

End Class
