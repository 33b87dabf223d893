' Maintains rows of the CS_BILL_TYPE table, each holding a code, a remark and a from/to
' day-of-month range, through two sections of one form: a lookup section keyed by TbxBILL_TYPE and
' an add section with its own "Add" text boxes. The lookup box loads a row when focus leaves it or
' on PageUp, PageDown and Enter, where GetTop, GetUp, GetLess, GetDown or GetLike first picks a
' code and Search then loads it. Updates and adds both go through the PELNODEX33_SAVE stored
' procedure, and deletes go through PELNODEX33_DELETE. Every database method opens and closes the
' form's one sqlconn connection itself, so none may be called while another holds it open.
Imports System.Data.SqlClient

Public Class PELNODEX33

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Empties the lookup fields and disables delete until a later lookup enables it again.
    ''' TbxBILL_TYPE is left as it is, because callers still need the code it holds.
    ''' </summary>
    Private Sub ClearScreen()

        Me.TbxBILL_REM.Text = ""
        Me.tbxStartDate.Text = ""
        Me.tbxEndDate.Text = ""

        Me.TbxUpdateUser.Text = ""
        Me.TbxUpdateTime.Text = ""

        Me.BtnDelete.Enabled = False  'view

    End Sub

    ''' <summary>
    ''' Loads one bill type into the lookup section. An empty code returns at once, which is how a
    ''' failed GetLike leaves the screen blank. It also enables update, and enables delete only when
    ''' no CS_BILL_CUSTOMER row uses the code.
    ''' </summary>
    Private Sub Search(ByVal bill_type As String)
        If bill_type = "" Then
            Return
        End If

        '*** Find 
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        ' Style 13 cut to VARCHAR(20) keeps day, month name, year and time to the second, and
        ' drops the milliseconds.
        pCmd.CommandText = " SELECT BILL_TYPE, BILL_REM, DAY_FROM, DAY_TO  , USER_ID, CONVERT(VARCHAR(20),UPDATE_DATE,13) UPDATE_DATE  " & _
                           " FROM CS_BILL_TYPE  WHERE BILL_TYPE = @BILL_TYPE "
        pCmd.CommandText &= " ORDER BY BILL_TYPE "
        pCmd.Parameters.AddWithValue("@BILL_TYPE", bill_type)

        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read = True Then

                Me.TbxBILL_TYPE.Text = pDr("BILL_TYPE").ToString
                Me.TbxBILL_REM.Text = pDr("BILL_REM").ToString
                Me.tbxStartDate.Text = pDr("DAY_FROM").ToString
                Me.tbxEndDate.Text = pDr("DAY_TO").ToString


                Me.TbxUpdateUser.Text = pDr("USER_ID").ToString
                Me.TbxUpdateTime.Text = pDr("UPDATE_DATE").ToString

                ' The first reader must be closed before pCmd2 runs on the same connection, since
                ' the connection allows only one open reader here.
                pDr.Close()

                Me.BtnUpdate.Enabled = True  'view

                '*** Validate for  Delete 
                Dim pCmd2 As SqlCommand = sqlconn.CreateCommand
                pCmd2.CommandText = "Select Distinct BILL_TYPE From CS_BILL_CUSTOMER  Where BILL_TYPE = @BillType"
                pCmd2.Parameters.AddWithValue("@BillType", Me.TbxBILL_TYPE.Text)
                Dim pDr2 As SqlDataReader = pCmd2.ExecuteReader
                If pDr2.Read = True Then
                    Me.BtnDelete.Enabled = False  'view
                Else
                    Me.BtnDelete.Enabled = True  'view
                End If
                pDr2.Close()
            Else
                MessageBox.Show("ไม่พบข้อมูลของประเภทใบวางบิล " & bill_type)
                ' Returning inside Try still runs Finally, so the connection is closed on the
                ' not-found path too.
                Return
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the lowest code in sort order, or "" for an empty table. It shows any query error
    ''' and then returns "".
    ''' </summary>
    Private Function GetTop() As String
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = " SELECT TOP 1 BILL_TYPE FROM CS_BILL_TYPE ORDER BY BILL_TYPE "
        Dim RTN As String = ""
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                RTN = IIf(IsDBNull(pDr("BILL_TYPE")), "", pDr("BILL_TYPE"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
        Return RTN
    End Function

    ''' <summary>
    ''' Returns the next code above InData and wraps to the lowest code when none is higher. For
    ''' codes A, B, C and InData "C", the query finds nothing and GetTop gives "A". Errors are
    ''' ignored and end in the same fallback.
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = " SELECT TOP 1 BILL_TYPE FROM CS_BILL_TYPE WHERE BILL_TYPE > @BILL_TYPE ORDER BY BILL_TYPE "
        pCmd.Parameters.AddWithValue("@BILL_TYPE", InData)
        Dim RTN As String = ""
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                RTN = IIf(IsDBNull(pDr("BILL_TYPE")), "", pDr("BILL_TYPE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try
        ' GetTop opens the connection itself, so it can only be called here, after Finally has
        ' closed it.
        If RTN = "" Then
            RTN = GetTop()
        End If
        Return RTN
    End Function

    ''' <summary>
    ''' Returns the highest code in sort order, or "" for an empty table or on a swallowed error.
    ''' </summary>
    Private Function GetLess() As String
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = " SELECT TOP 1 BILL_TYPE FROM CS_BILL_TYPE ORDER BY BILL_TYPE DESC"
        Dim RTN As String = ""
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                RTN = IIf(IsDBNull(pDr("BILL_TYPE")), "", pDr("BILL_TYPE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try
        Return RTN
    End Function

    ''' <summary>
    ''' Mirrors GetUp downwards. For codes A, B, C and InData "A", nothing is lower, so GetLess
    ''' wraps to "C".
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = " SELECT TOP 1 BILL_TYPE FROM CS_BILL_TYPE WHERE BILL_TYPE < @BILL_TYPE ORDER BY BILL_TYPE DESC"
        pCmd.Parameters.AddWithValue("@BILL_TYPE", InData)
        Dim RTN As String = ""
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                RTN = IIf(IsDBNull(pDr("BILL_TYPE")), "", pDr("BILL_TYPE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try
        If RTN = "" Then
            RTN = GetLess()
        End If
        Return RTN
    End Function

    ''' <summary>
    ''' Prefix match: InData "B" becomes the pattern "B%", and the first matching code in sort order
    ''' is returned. Any % or _ typed by the user acts as a wildcard. No match or an error gives "".
    ''' </summary>
    Private Function GetLike(ByVal InData As String) As String
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = " SELECT TOP 1 BILL_TYPE FROM CS_BILL_TYPE WHERE BILL_TYPE LIKE @BILL_TYPE ORDER BY BILL_TYPE "
        pCmd.Parameters.AddWithValue("@BILL_TYPE", InData & "%")
        Dim RTN As String = ""
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                RTN = IIf(IsDBNull(pDr("BILL_TYPE")), "", pDr("BILL_TYPE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try
        Return RTN
    End Function


    ''' <summary>
    ''' Any query error is passed on to the caller after the connection is closed.
    ''' </summary>
    Private Function IsExist(ByVal BillType As String) As Boolean
        ' Returns True when a row with exactly this code exists.
        Dim rtn As Boolean
        '*** Find 
        Dim pCmd As SqlCommand = sqlconn.CreateCommand
        pCmd.CommandText = "SELECT BILL_TYPE FROM CS_BILL_TYPE WHERE BILL_TYPE = @BILL_TYPE ORDER BY BILL_TYPE "
        pCmd.Parameters.AddWithValue("@BILL_TYPE", BillType)
        Try
            sqlconn.Open()
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read = True Then
                rtn = True
            Else
                rtn = False
            End If
        Finally
            sqlconn.Close()
        End Try
        Return rtn
    End Function

    ''' <summary>
    ''' Accepts whole day numbers 1 through 31 inclusive, so "0" gives False and "31" gives True.
    ''' Empty text leaves by Exit Function with the default False. Non-numeric text makes CInt
    ''' throw, and this method does not catch it.
    ''' </summary>
    Private Function IsInvoiceDayOK(ByVal invoiceDay As String) As Boolean
        Dim rtn As Boolean
        If invoiceDay = "" Then
            Exit Function
        End If

        If (CInt(invoiceDay) >= 1) And (CInt(invoiceDay) <= 31) Then
            rtn = True
        Else
            rtn = False
        End If
        Return rtn
    End Function

    Private Sub tbxStartDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxStartDate.Leave

        ' A blank day is allowed here, so the user can leave the field empty. isAllData catches
        ' the blank later on save.
        If Me.tbxStartDate.Text = "" Then Exit Sub  'view

        If Not IsInvoiceDayOK(Me.tbxStartDate.Text) Then   '##view
            MsgBox("กรุณาระบุวันที่ ระหว่าง 1-31")
            ' An invalid day is cleared and focus is put back, so the user cannot leave the box
            ' with an out-of-range value.
            Me.tbxStartDate.Text = ""
            Me.tbxStartDate.Focus()
        End If

    End Sub

    Private Sub tbxEndDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxEndDate.Leave

        If Me.tbxEndDate.Text = "" Then Exit Sub  'view

        If Not IsInvoiceDayOK(Me.tbxEndDate.Text) Then
            MsgBox("กรุณาระบุวันที่ ระหว่าง 1-31")
            Me.tbxEndDate.Text = ""
            Me.tbxEndDate.Focus()
        End If

    End Sub


    Private Sub tbxStartDateAdd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxStartDateAdd.Leave

        ' Same rule as the lookup day boxes, applied to the add section.
        If Me.tbxStartDateAdd.Text = "" Then Exit Sub

        If Not IsInvoiceDayOK(Me.tbxStartDateAdd.Text) Then
            MsgBox("กรุณาระบุวันที่ ระหว่าง 1-31")
            Me.tbxStartDateAdd.Text = ""
            Me.tbxStartDateAdd.Focus()
        End If

    End Sub

    Private Sub tbxEndDateAdd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxEndDateAdd.Leave

        If Me.tbxEndDateAdd.Text = "" Then Exit Sub

        If Not IsInvoiceDayOK(Me.tbxEndDateAdd.Text) Then
            MsgBox("กรุณาระบุวันที่ ระหว่าง 1-31")
            Me.tbxEndDateAdd.Text = ""
            Me.tbxEndDateAdd.Focus()
        End If

    End Sub

    Private Sub PELNODEX33_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The connection string must be set before any handler opens sqlconn.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        Me.TbxBILL_TYPE.Focus()

    End Sub

    ''' <summary>
    ''' Loads the typed code exactly as typed, with no prefix match. Delete is first enabled for a
    ''' found code, and then the second query disables it again if any CS_BILL_CUSTOMER row refers
    ''' to the code.
    ''' </summary>
    Private Sub TbxBILL_TYPE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBILL_TYPE.Leave

        ' The screen is cleared even for an empty code, so no stale values stay next to a blank
        ' code.
        ClearScreen()

        If Me.TbxBILL_TYPE.Text = "" Then
            Exit Sub
        End If

        Try
            sqlconn.Open()
            '*** Find 
            Dim pCmd As SqlCommand = sqlconn.CreateCommand
            pCmd.CommandText = " SELECT BILL_TYPE, BILL_REM, OPTION1, DAY_FROM, DAY_TO  , USER_ID, CONVERT(VARCHAR(20),UPDATE_DATE,13) UPDATE_DATE  " & _
                               " FROM CS_BILL_TYPE  WHERE BILL_TYPE = @BILL_TYPE "
            pCmd.Parameters.AddWithValue("@BILL_TYPE", Me.TbxBILL_TYPE.Text)
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read = True Then

                Me.TbxBILL_TYPE.Text = pDr("BILL_TYPE").ToString
                Me.TbxBILL_REM.Text = pDr("BILL_REM").ToString
                Me.tbxStartDate.Text = pDr("DAY_FROM").ToString
                Me.tbxEndDate.Text = pDr("DAY_TO").ToString

                Me.TbxUpdateUser.Text = pDr("USER_ID").ToString
                Me.TbxUpdateTime.Text = pDr("UPDATE_DATE").ToString

                pDr.Close()
                Me.BtnDelete.Enabled = True  'view

            Else
                Me.BtnDelete.Enabled = False  'view
                ' Exit Sub still runs Finally and closes the connection, so the second query is
                ' skipped for an unknown code.
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Me.TbxBILL_TYPE.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        Try
            sqlconn.Open()
            '*** Validate for  Delete 
            Dim pCmd As SqlCommand = sqlconn.CreateCommand
            pCmd.CommandText = "SELECT DISTINCT BILL_TYPE  FROM CS_BILL_CUSTOMER  WHERE BILL_TYPE = @BILL_TYPE"
            pCmd.Parameters.AddWithValue("@BILL_TYPE", Me.TbxBILL_TYPE.Text)
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read = True Then
                Me.BtnDelete.Enabled = False  'view
            End If
            pDr.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    Private Sub TbxBILL_TYPE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxBILL_TYPE.KeyUp

        ' PageUp steps to the next higher code and PageDown to the next lower one, both wrapping
        ' around. With the box empty they start from the lowest or highest code.
        If e.KeyData = Keys.PageUp Then

            ClearScreen()

            If Me.TbxBILL_TYPE.Text = "" Then
                Search(GetTop())
            Else
                Search(GetUp(Me.TbxBILL_TYPE.Text))
            End If

        ElseIf e.KeyData = Keys.PageDown Then

            ClearScreen()

            If Me.TbxBILL_TYPE.Text = "" Then
                Search(GetLess())
            Else
                Search(GetDown(Me.TbxBILL_TYPE.Text))
            End If

        ElseIf e.KeyData = Keys.Enter Then
            ClearScreen()

            If Me.TbxBILL_TYPE.Text = "" Then
                Search(GetTop())
            Else
                ' Enter uses a trimmed prefix search, while focus leaving the box uses an exact
                ' match on the untrimmed text.
                Search(GetLike(Me.TbxBILL_TYPE.Text.Trim))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Checks the lookup fields in order and stops at the first failure, focusing that field.
    ''' </summary>
    Private Function isAllData() As Boolean

        If Me.TbxBILL_TYPE.Text = "" Then
            MessageBox.Show("กรุณากรอกประเภทใบวางบิล", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TbxBILL_TYPE.Focus()
            Return False
        End If

        If Me.TbxBILL_REM.Text = "" Then
            MessageBox.Show("กรุณากรอกคำอธิบายของประเภทใบวางบิล", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.TbxBILL_REM.Focus()
            Return False
        End If

        If Me.tbxStartDate.Text = "" Then
            MessageBox.Show("กรุณากรอกวันเริ่มต้น", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tbxStartDate.Focus()
            Return False
        End If

        If Me.tbxEndDate.Text = "" Then
            MessageBox.Show("กรุณากรอกวันสิ้นสุด", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tbxEndDate.Focus()
            Return False
        End If

        ' The days are compared as numbers: start "5" and end "10" pass because 5 <= 10, where a
        ' text comparison would have put "5" after "10".
        If CInt(Me.tbxStartDate.Text) > CInt(Me.tbxEndDate.Text) Then
            MessageBox.Show("วันเริ่มต้นมากกว่าวันสิ้นสุด", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.tbxStartDate.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click

        '*** Validate ***
        If isAllData() = False Then
            Exit Sub
        End If

        Dim IsEXIT As Boolean
        Try
            ' The result only decides which old code is sent to the save procedure. A query error
            ' is reported and the save is skipped.
            If Me.IsExist(Me.TbxBILL_TYPE.Text.Trim) = False Then
                IsEXIT = False
            Else
                IsEXIT = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' Save Section 
        Try
            sqlconn.Open()
            Dim pCmd As SqlCommand = sqlconn.CreateCommand
            pCmd.CommandType = CommandType.StoredProcedure
            pCmd.CommandText = "[PELNODEX33_SAVE]"
            ' For an existing code, the current code is sent as both old and new code. For a code
            ' not yet in the table, old code is NULL, as in BtnAdd_Click.
            pCmd.Parameters.AddWithValue("@P_OLD_BILL_TYPE", IIf(IsEXIT = False, DBNull.Value, Me.TbxBILL_TYPE.Text))
            pCmd.Parameters.AddWithValue("@P_BILL_TYPE", Me.TbxBILL_TYPE.Text)
            pCmd.Parameters.AddWithValue("@P_BILL_REM", Me.TbxBILL_REM.Text)
            pCmd.Parameters.AddWithValue("@P_DAY_FROM", Me.tbxStartDate.Text)
            pCmd.Parameters.AddWithValue("@P_DAY_TO", Me.tbxEndDate.Text)
            pCmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            pCmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            ' Exit Sub inside Try still runs Finally, which closes the connection.
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click

        Try
            ' Existence is checked again, because the row may have gone since the lookup enabled
            ' the button.
            If Me.IsExist(Me.TbxBILL_TYPE.Text.Trim) = False Then   '##view
                MsgBox("ไม่พบข้อมูลที่ต้องการลบในฐานข้อมูล", MsgBoxStyle.Critical, "พบข้อผิดพลาด")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' Deletion runs only if the user answers Yes. Any other answer leaves the data and the
        ' screen unchanged.
        If MessageBox.Show("ต้องการลบข้อมูลของ Bill Type : " & Me.TbxBILL_TYPE.Text & " หรือไม่?", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            '*** Save 
            Try
                sqlconn.Open()
                Dim pCmd As SqlCommand = sqlconn.CreateCommand

                pCmd.CommandType = CommandType.StoredProcedure
                pCmd.CommandText = "[PELNODEX33_DELETE]"
                pCmd.Parameters.AddWithValue("@P_BILL_TYPE", Me.TbxBILL_TYPE.Text)
                pCmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                pCmd.ExecuteNonQuery()
                MsgBox("ลบข้อมูลเรียบร้อยแล้ว")

                ' After a successful delete both the fields and the code are cleared, so the
                ' deleted code is not shown any more.
                ClearScreen()
                Me.TbxBILL_TYPE.Text = ""

                Exit Sub

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Resets only the lookup section. The add section keeps its values.
    ''' </summary>
    Private Sub BtnClear_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
        Me.TbxBILL_TYPE.Text = ""
        Me.TbxBILL_TYPE.Focus()
    End Sub

    ''' <summary>
    ''' Validates the add fields in the same order and with the same numeric day-range rule as
    ''' isAllData, then rejects a code that is already present before saving.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        If Me.TbxBill_Type_Add.Text = "" Then
            MsgBox("กรุณากรอก Bill Type ก่อนสั่งบันทึก")
            Me.TbxBill_Type_Add.Focus()
            Exit Sub
        End If

        If Me.TbxBILL_REM_Add.Text = "" Then
            MsgBox("กรุณากรอก Bill Remark ก่อนสั่งบันทึก")
            Me.TbxBILL_REM_Add.Focus()
            Exit Sub
        End If

        If Me.tbxStartDateAdd.Text = "" Then
            MsgBox("กรุณากรอก Start Date ก่อนสั่งบันทึก")
            Me.tbxStartDateAdd.Focus()
            Exit Sub
        End If

        If Me.tbxEndDateAdd.Text = "" Then
            MsgBox("กรุณากรอก End Date ก่อนสั่งบันทึก")
            Me.tbxEndDateAdd.Focus()
            Exit Sub
        End If

        If CInt(Me.tbxStartDateAdd.Text) > CInt(Me.tbxEndDateAdd.Text) Then
            MsgBox("วันเริ่มต้นมากกว่าวันสิ้นสุด")
            Me.tbxStartDateAdd.Focus()
            Exit Sub
        End If

        '*** Validate Duplicate KEY 
        Try
            sqlconn.Open()
            Dim pCmd As SqlCommand = sqlconn.CreateCommand
            ' COUNT(*) always returns exactly one row, so Read succeeds and NCOUNT is 0 when the
            ' code is free.
            pCmd.CommandText = "SELECT COUNT(*) NCOUNT FROM CS_BILL_TYPE WHERE BILL_TYPE = @BILLTYPE"
            pCmd.Parameters.AddWithValue("@BILLTYPE", Me.TbxBill_Type_Add.Text)
            Dim pDr As SqlDataReader = pCmd.ExecuteReader
            If pDr.Read Then
                If (Val(pDr("NCOUNT"))) > 0 Then
                    MsgBox("ข้อมูล BILL TYPE ซ้ำกับข้อมูลเดิม")
                    ' Leaving with the reader still open is covered by Finally, which closes the
                    ' connection and so the reader.
                    Exit Sub
                Else
                    pDr.Close()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        '*** Save ***
        Try
            sqlconn.Open()
            Dim pCmd As SqlCommand = sqlconn.CreateCommand
            pCmd.CommandType = CommandType.StoredProcedure
            pCmd.CommandText = "[PELNODEX33_SAVE]"
            ' NULL old code makes PELNODEX33_SAVE receive a new-type request, as BtnUpdate_Click does
            ' for a code not in the table.
            pCmd.Parameters.AddWithValue("@P_OLD_BILL_TYPE", DBNull.Value)
            pCmd.Parameters.AddWithValue("@P_BILL_TYPE", Me.TbxBill_Type_Add.Text)
            pCmd.Parameters.AddWithValue("@P_BILL_REM", Me.TbxBILL_REM_Add.Text)
            pCmd.Parameters.AddWithValue("@P_DAY_FROM", Me.tbxStartDateAdd.Text)
            pCmd.Parameters.AddWithValue("@P_DAY_TO", Me.tbxEndDateAdd.Text)
            pCmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            pCmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears only the add section and puts focus back on its code box. The lookup section is not
    ''' touched.
    ''' </summary>
    Private Sub BtnClearAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearAdd.Click
        Me.TbxBill_Type_Add.Text = ""
        Me.TbxBILL_REM_Add.Text = ""
        Me.tbxStartDateAdd.Text = ""
        Me.tbxEndDateAdd.Text = ""
        Me.TbxBill_Type_Add.Focus()
    End Sub

End Class
