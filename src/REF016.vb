' Maintains customer credit settings in CS_CUSTOMER_CREDIT through a tabbed form: one tab browses
' and edits an existing customer's row, the other adds a new one. A customer code that is typed,
' or stepped through with Page Up, Page Down or Enter, is resolved by the Get lookup functions.
' Search then loads the joined credit and customer row into the edit controls and decides which
' buttons are enabled. Saves go through the RF016_SAVE stored procedure and deletes through
' RF016_DELETE. Every database method shares the one sqlconn connection, opening it and closing it
' in Finally, so a method calls another query method only after its own Finally has closed the
' connection.
Imports System.Data.SqlClient
Imports DevExpress.Utils

Public Class REF016

    ''' <summary>
    ''' Resets the edit-tab fields and sets both groups of radio buttons to their first option. It
    ''' disables Update and Delete until Search finds a row. TbxCUST_CODE is left as is, because the
    ''' key and leave handlers read it right after clearing.
    ''' </summary>
    Private Sub ClearScreen()
        TbxCUST_NAME.Text = ""
        TbxCREDIT_LINE.Text = ""
        TbxOldAR_AMT.Text = ""
        TbxPaymentDay.Text = ""

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
        BtnUpdate.Enabled = False
        BtnDelete.Enabled = False

        rdoCreditTerm.SelectedIndex = 0
        rdoDelMonth.SelectedIndex = 0
        rdoSkipHoliday.SelectedIndex = 0

        ' The add-tab radio groups are reset here as well, though the add tab's text boxes are
        ' cleared only by BtnClearAdd_Click.
        rdoCreditTermAdd.SelectedIndex = 0
        rdoDelMonthAdd.SelectedIndex = 0
        rdoSkipHolidayAdd.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Loads the first credit row for a customer code into the edit tab. An empty code, as returned
    ''' by a lookup that found nothing, ends the method at once without a message. Callers run
    ''' ClearScreen first, so any field the row does not set keeps its cleared value.
    ''' </summary>
    Private Sub Search(ByVal CustCode As String)
        If CustCode = "" Then Exit Sub
        Dim cmd As SqlCommand = sqlconn.CreateCommand
        ' The WHERE clause joins the two tables, so a customer with a credit row but no
        ' CS_CUSTOMER row is reported as not found. CONVERT style 13 gives day, month name, year
        ' and 24-hour time with milliseconds; VARCHAR(20) keeps the first 20 characters, which end
        ' at the seconds.
        cmd.CommandText = " SELECT A.CUST_CODE, C.CUST_NAME, A.CREDIT_TERM, A.CREDIT_LINE, " & _
                "A.PAYMENT_DAY, A.DELIVERY_MONTH_OPTION, " & _
                " A.SKIP_HOLIDAY_OPTION, A.OLD_AR_AMT, A.USER_ID, CONVERT(VARCHAR(20),A.UPDATE_DATE,13) UPDATE_DATE " & _
                " FROM CS_CUSTOMER_CREDIT A, CS_CUSTOMER C " & _
                " WHERE A.CUST_CODE = @CUST_CODE   " & _
                " AND C.CUST_CODE = A.CUST_CODE"
        ' Only the first row is read, so if a customer has several credit terms, this ordering
        ' means the lowest one is shown.
        cmd.CommandText += " ORDER BY A.CUST_CODE, A.CREDIT_TERM "

        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)
        Dim dr As SqlDataReader
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                TbxCUST_CODE.Text = dr("CUST_CODE").ToString
                TbxCUST_NAME.Text = dr("CUST_NAME").ToString


                ' setSelectedOption maps the stored code to a radio index; a code it does not
                ' recognise leaves the index that ClearScreen set, which is 0.
                setSelectedOption(1, dr("CREDIT_TERM").ToString)
                TbxCREDIT_LINE.Text = dr("CREDIT_LINE").ToString
                TbxOldAR_AMT.Text = dr("OLD_AR_AMT").ToString
                setSelectedOption(2, dr("DELIVERY_MONTH_OPTION").ToString)
                setSelectedOption(3, dr("SKIP_HOLIDAY_OPTION").ToString)
                TbxPaymentDay.Text = dr("PAYMENT_DAY").ToString

                TbxUpdateUser.Text = dr("USER_ID").ToString
                TbxUpdateTime.Text = dr("UPDATE_DATE").ToString

                ' The reader must be closed before cmdc runs on the same connection, because a
                ' connection with an open reader cannot execute another command unless multiple
                ' active result sets are enabled.
                dr.Close()
                BtnUpdate.Enabled = True

                ' Delete is offered only when CS_INVOICE_NEW holds no row for the customer. Any
                ' invoice row keeps it disabled, so a customer with one invoice can be edited but
                ' not deleted.
                Dim cmdc As SqlCommand = sqlconn.CreateCommand
                cmdc.CommandText = "Select Distinct CUST_CODE From CS_INVOICE_NEW  " & _
                    "Where CUST_CODE = @CUST_CODE"
                cmdc.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE.Text)
                Dim drc As SqlDataReader
                drc = cmdc.ExecuteReader
                If drc.Read() = True Then
                    BtnDelete.Enabled = False
                Else
                    BtnDelete.Enabled = True
                End If
                drc.Close()
            Else
                MessageBox.Show("ไม่พบข้อมูลของรหัสลูกค้า " & CustCode)
                ' Exit Sub inside Try still runs Finally, so the connection is closed on this path
                ' too.
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the smallest customer code in CS_CUSTOMER_CREDIT, or an empty string when the table
    ''' is empty or the query fails (the error is shown in a message box). GetUp wraps around to
    ''' this value.
    ''' </summary>
    Private Function GetTop() As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "ORDER BY CUST_CODE "

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                ' A NULL code becomes an empty string, which Search treats as nothing to show.
                Str = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Works like GetTop but for credit terms within one customer: it returns the lowest
    ''' CREDIT_TERM stored for CustCode, or an empty string. The empty Catch swallows errors without
    ''' a message.
    ''' </summary>
    Private Function GetTop_CREDITTERM(ByVal CustCode As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CREDIT_TERM FROM CS_CUSTOMER_CREDIT " & _
          "WHERE CUST_CODE = @CUST_CODE " & _
            "ORDER BY CREDIT_TERM"
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CREDIT_TERM")), "", dr("CREDIT_TERM"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Steps forward to the next customer code strictly greater than InData in the column's sort
    ''' order. When none exists, or the query fails and the empty Catch leaves Str blank, it wraps
    ''' to GetTop. Example: with codes A001, A002 and A005 and InData A005, no code is greater, so
    ''' A001 is returned. With InData A003, A005 is returned even though A003 itself has no row.
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CUST_CODE > @IN_DATA " & _
            "ORDER BY CUST_CODE "
        cmd.Parameters.AddWithValue("@IN_DATA", InData)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        ' GetTop is called after Finally has closed the shared connection, so it can open the
        ' connection again.
        If Str = "" Then Str = GetTop()

        Return Str
    End Function

    ''' <summary>
    ''' Steps forward over one customer's credit terms and wraps to GetTop_CREDITTERM. SQL Server
    ''' compares CREDIT_TERM against the string parameter, so the order is whatever that comparison
    ''' gives for the column's type.
    ''' </summary>
    Private Function GetUp_CREDITTERM(ByVal InData As String, ByVal CustCode As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CREDIT_TERM FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CREDIT_TERM > @IN_DATA AND " & _
            "CUST_CODE = @CUST_CODE " & _
            "ORDER BY CREDIT_TERM"
        cmd.Parameters.AddWithValue("@IN_DATA", InData)
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CREDIT_TERM")), "", dr("CREDIT_TERM"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        If Str = "" Then Str = GetTop_CREDITTERM(CustCode)

        Return Str
    End Function

    ''' <summary>
    ''' Returns the largest customer code, which GetDown wraps to. The result is empty when there
    ''' are no rows or the query fails.
    ''' </summary>
    Private Function GetLess() As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "ORDER BY CUST_CODE DESC"

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Returns the highest CREDIT_TERM stored for one customer, or an empty string;
    ''' GetDown_CREDITTERM wraps to this value.
    ''' </summary>
    Private Function GetLess_CREDITTERM(ByVal CustCode As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CREDIT_TERM FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CUST_CODE = @CUST_CODE " & _
            "ORDER BY CREDIT_TERM DESC"
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CREDIT_TERM")), "", dr("CREDIT_TERM"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Steps backward to the largest code strictly below InData and wraps to GetLess when none is
    ''' found. Example: with codes A001, A002 and A005, InData A001 gives A005 and InData A004 gives
    ''' A002.
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CUST_CODE < @IN_DATA " & _
            "ORDER BY CUST_CODE DESC"
        cmd.Parameters.AddWithValue("@IN_DATA", InData)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        If Str = "" Then Str = GetLess()

        Return Str
    End Function

    ''' <summary>
    ''' Steps backward over one customer's credit terms and falls back to the highest term through
    ''' GetLess_CREDITTERM.
    ''' </summary>
    Private Function GetDown_CREDITTERM(ByVal InData As String, ByVal CustCode As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = "SELECT TOP 1 CREDIT_TERM FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CREDIT_TERM < @IN_DATA AND " & _
            "CUST_CODE = @CUST_CODE " & _
            "ORDER BY CREDIT_TERM DESC"
        cmd.Parameters.AddWithValue("@IN_DATA", InData)
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CREDIT_TERM")), "", dr("CREDIT_TERM"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        If Str = "" Then Str = GetLess_CREDITTERM(CustCode)

        Return Str
    End Function

    ''' <summary>
    ''' Prefix search that returns the smallest code starting with InData; for example, InData A0
    ''' with codes A001 and A002 returns A001. There is no wrap-around: when nothing matches, it
    ''' returns an empty string and Search then does nothing. Characters such as % or _ in InData
    ''' keep their LIKE meaning, because the parameter is joined into the pattern.
    ''' </summary>
    Private Function GetLike(ByVal InData As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CUST_CODE LIKE @IN_DATA + '%' " & _
            "ORDER BY CUST_CODE "
        cmd.Parameters.AddWithValue("@IN_DATA", InData)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CUST_CODE")), "", dr("CUST_CODE"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Prefix match on CREDIT_TERM within one customer; the result is an empty string when nothing
    ''' matches.
    ''' </summary>
    Private Function GetLike_CREDITTERM(ByVal InData As String, ByVal CustCode As String) As String
        Dim cmd As SqlCommand = sqlconn.CreateCommand

        cmd.CommandText = " SELECT TOP 1 CREDIT_TERM FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CREDIT_TERM LIKE @IN_DATA + '%' AND " & _
            "CUST_CODE = @CUST_CODE " & _
            "ORDER BY CREDIT_TERM "
        cmd.Parameters.AddWithValue("@IN_DATA", InData)
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)

        Dim dr As SqlDataReader
        Dim Str As String = ""
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Str = IIf(IsDBNull(dr("CREDIT_TERM")), "", dr("CREDIT_TERM"))
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try

        Return Str
    End Function

    ''' <summary>
    ''' Returns True when a row with this exact customer code and credit term exists. On an
    ''' exception the empty Catch lets the function end without Return, so the Boolean default,
    ''' False, comes back.
    ''' </summary>
    Private Function IsExist(ByVal CustCode As String, ByVal CreditTerm As String) As Boolean
        Dim cmd As SqlCommand = sqlconn.CreateCommand
        cmd.CommandText = "SELECT CUST_CODE FROM CS_CUSTOMER_CREDIT " & _
            "WHERE CUST_CODE = @CUST_CODE AND CREDIT_TERM = @CREDIT_TERM " & _
            "ORDER BY CUST_CODE "
        cmd.Parameters.AddWithValue("@CUST_CODE", CustCode)
        cmd.Parameters.AddWithValue("@CREDIT_TERM", CreditTerm)

        Dim dr As SqlDataReader
        Try
            sqlconn.Open()
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
        Finally
            sqlconn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Accepts whole days from 0 to 31 inclusive, so 15 is valid and 32 is not. An empty string
    ''' takes the first branch, which has no Return, so False is returned. Both callers exit before
    ''' calling it with empty text.
    ''' </summary>
    Private Function IsPaymentDayOK(ByVal paymentDay As String) As Boolean
        If paymentDay = "" Then
        ElseIf CInt(paymentDay) >= 0 And CInt(paymentDay) <= 31 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub TbxPaymentDay_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TbxPaymentDay.Leave
        ' An empty payment day is allowed here; BtnUpdate_Click is where it becomes required for
        ' the edit tab.
        If Me.TbxPaymentDay.Text = "" Then Exit Sub
        If Not IsPaymentDayOK(Me.TbxPaymentDay.Text) Then
            MsgBox("กรุณาระบุวันที่ชำระเงิน ระหว่าง 0-31")
            ' The invalid text is cleared and focus is put back, so the user cannot leave the
            ' field with an out-of-range value.
            Me.TbxPaymentDay.Text = ""
            Me.TbxPaymentDay.Focus()
        End If
    End Sub

    Private Sub TbxPaymentDayAdd_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TbxPaymentDayAdd.Leave
        ' Empty is allowed; BtnAdd_Click does not require a payment day, so it may be saved blank.
        If Me.TbxPaymentDayAdd.Text = "" Then Exit Sub
        If Not IsPaymentDayOK(Me.TbxPaymentDayAdd.Text) Then
            MsgBox("กรุณาระบุวันที่ชำระเงิน ระหว่าง 0-31")
            Me.TbxPaymentDayAdd.Text = ""
            Me.TbxPaymentDayAdd.Focus()
        End If
    End Sub

    Private Sub REF016_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before any handler touches sqlconn, since every query
        ' method opens it.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        Me.XtraTabControl1.SelectedTabPageIndex = 0

        ' Starting each radio group at index 0 gives the save handlers' Items(SelectedIndex)
        ' lookup a valid index.
        Me.rdoCreditTerm.SelectedIndex = 0
        Me.rdoDelMonth.SelectedIndex = 0
        Me.rdoSkipHoliday.SelectedIndex = 0

        Me.rdoCreditTermAdd.SelectedIndex = 0
        Me.rdoDelMonthAdd.SelectedIndex = 0
        Me.rdoSkipHolidayAdd.SelectedIndex = 0

        Me.TbxCUST_CODE.Focus()
    End Sub

    ''' <summary>
    ''' Page Up and Page Down step to the next higher or lower customer code with wrap-around,
    ''' starting from the first or last code when the box is empty. Enter finds the first code that
    ''' begins with the typed text. The screen is cleared first so values from the previous customer
    ''' never remain.
    ''' </summary>
    Private Sub TbxCUST_CODE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles TbxCUST_CODE.KeyUp

        If e.KeyData = Keys.PageUp Then
            ClearScreen()
            If TbxCUST_CODE.Text = "" Then
                Search(GetTop())
            Else
                Search(GetUp(TbxCUST_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            ClearScreen()
            If TbxCUST_CODE.Text = "" Then
                Search(GetLess())
            Else
                Search(GetDown(TbxCUST_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.Enter Then
            ' แสดงรายการ รหัสลูกค้าที่พิมพ์เข้าไป หรือ Like ตัวแรก
            ClearScreen()
            If TbxCUST_CODE.Text = "" Then
                Search(GetTop())
            Else
                ' The text is trimmed only for the prefix search; GetUp and GetDown compare the
                ' untrimmed text.
                Search(GetLike(TbxCUST_CODE.Text.Trim))
            End If
        End If

    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
        Me.TbxCUST_CODE.Text = ""
        Me.TbxCUST_CODE.Focus()
    End Sub

    ''' <summary>
    ''' Checks the add-tab code against CS_CUSTOMER and fills in the name. A code flagged cancelled
    ''' with * or not found shows a message and returns focus, leaving the name blank because it was
    ''' cleared first. Only the customer table is checked here; duplicates in CS_CUSTOMER_CREDIT are
    ''' checked in BtnAdd_Click.
    ''' </summary>
    Private Sub TbxCUST_CODE_ADD_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxCUST_CODE_ADD.Leave
        TbxCUST_NAME_ADD.Text = ""

        If TbxCUST_CODE_ADD.Text = "" Then Exit Sub
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = " SELECT CUST_CODE, CUST_NAME, CANCEL_FLAG " & _
                " FROM CS_CUSTOMER " & _
                " WHERE CUST_CODE = @CUST_CODE "
            cmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE_ADD.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                If dr("CANCEL_FLAG").ToString = "*" Then
                    MsgBox("รหัสลูกค้านี้ได้ถูกยกเลิกแล้ว")
                    Me.TbxCUST_CODE_ADD.Focus()
                Else
                    ' Writing the code back from the row replaces the typed text with the stored
                    ' form of the code.
                    TbxCUST_CODE_ADD.Text = dr("CUST_CODE").ToString
                    TbxCUST_NAME_ADD.Text = dr("CUST_NAME").ToString
                End If
            Else
                MsgBox("ไม่มีรหัสลูกค้านี้")
                Me.TbxCUST_CODE_ADD.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.TbxCUST_CODE_ADD.Focus()
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edit tab through RF016_SAVE, passing the current code as both the old and the new
    ''' code. All four text fields must be filled; the first empty one gets focus and the save
    ''' stops. The text values are sent as strings, so conversion to the column types happens on the
    ''' server side.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' ถ้าไม่กรอก เพิ่มเติม ให้บี้ กลับ
        If TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก Cust Code ก่อนสั่งบันทึก")
            TbxCUST_CODE.Focus()
            Exit Sub
        ElseIf TbxCREDIT_LINE.Text = "" Then
            MsgBox("กรุณากรอก Credit Line ก่อนสั่งบันทึก")
            TbxCREDIT_LINE.Focus()
            Exit Sub
        ElseIf TbxPaymentDay.Text = "" Then
            MsgBox("กรุณากรอก Payment Day ก่อนสั่งบันทึก")
            TbxPaymentDay.Focus()
            Exit Sub
        ElseIf TbxOldAR_AMT.Text = "" Then
            MsgBox("กรุณากรอก Old A/R Amount ก่อนสั่งบันทึก")
            TbxOldAR_AMT.Focus()
            Exit Sub
        End If
        'CREDIT_TERM      30,60,90,120
        'DELIVERY_MONTH   IN, EX
        'SKIP_HOLIDAY_OPTION    NN, PO, PR

        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[RF016_SAVE]"
            cmd.Parameters.AddWithValue("@P_OLD_CUST_CODE", TbxCUST_CODE.Text)
            cmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
            ' Each radio group sends the Value of its selected item, the stored code such as a
            ' credit term of 30, not the index.
            cmd.Parameters.AddWithValue("@P_CREDIT_TERM", rdoCreditTerm.Properties.Items(rdoCreditTerm.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_CREDIT_LINE", TbxCREDIT_LINE.Text)
            cmd.Parameters.AddWithValue("@P_DELIVERY_MONTH", rdoDelMonth.Properties.Items(rdoDelMonth.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_SKIP_HOLIDAY", rdoSkipHoliday.Properties.Items(rdoSkipHoliday.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_PAYMENT_DAY", TbxPaymentDay.Text)
            cmd.Parameters.AddWithValue("@P_OLD_AR_AMT", TbxOldAR_AMT.Text)
            ' Configuration.LoginUser is sent as the user ID for the change.
            cmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a credit row from the add tab. Code, credit line and old A/R amount are required;
    ''' payment day is not. A first query blocks the add when the customer already has any credit
    ''' row, whatever its term. A second call to RF016_SAVE then passes a null old code where
    ''' BtnUpdate_Click passes the existing one.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' ถ้าไม่กรอก เพิ่มเติม ให้บี้ กลับ
        ' เริ่มต้นให้ ตรวจสอบ ค่าที่เข้ามา ให้ครบ
        If TbxCUST_CODE_ADD.Text = "" Then
            MsgBox("กรุณากรอก Cust Code ก่อนสั่งบันทึก")
            TbxCUST_CODE_ADD.Focus()
            Exit Sub
        ElseIf TbxCREDIT_LINE_ADD.Text = "" Then
            MsgBox("กรุณากรอก Credit Line ก่อนสั่งบันทึก")
            TbxCREDIT_LINE_ADD.Focus()
            Exit Sub
        ElseIf TbxOldAR_AMT_ADD.Text = "" Then
            MsgBox("กรุณากรอก Old A/R Amount ก่อนสั่งบันทึก")
            TbxOldAR_AMT_ADD.Focus()
            Exit Sub
        End If

        'Check Duplicate
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "SELECT COUNT(*) NCOUNT FROM CS_CUSTOMER_CREDIT " & _
                "WHERE CUST_CODE = @CUST_CODE"
            cmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE_ADD.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                ' Val turns the count into a number; any count above zero, such as 1, means the
                ' code is already present.
                If Val(dr("NCOUNT")) > 0 Then
                    MsgBox("ข้อมูล CUST-CODE ซ้ำกับข้อมูลเดิม")
                    ' Exit Sub inside Try still runs Finally, which closes the connection, and the
                    ' save below is skipped.
                    Exit Sub
                Else
                    dr.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' A failed duplicate check stops the add instead of saving without the check.
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        ' The previous Finally closed the connection, so it is reopened here for the save.
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[RF016_SAVE]"
            cmd.Parameters.AddWithValue("@P_OLD_CUST_CODE", DBNull.Value)
            cmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE_ADD.Text)
            cmd.Parameters.AddWithValue("@P_CREDIT_TERM", rdoCreditTermAdd.Properties.Items(rdoCreditTermAdd.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_CREDIT_LINE", TbxCREDIT_LINE_ADD.Text)
            cmd.Parameters.AddWithValue("@P_DELIVERY_MONTH", rdoDelMonthAdd.Properties.Items(rdoDelMonthAdd.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_SKIP_HOLIDAY", rdoSkipHolidayAdd.Properties.Items(rdoSkipHolidayAdd.SelectedIndex).Value)
            cmd.Parameters.AddWithValue("@P_PAYMENT_DAY", TbxPaymentDayAdd.Text)
            cmd.Parameters.AddWithValue("@P_OLD_AR_AMT", TbxOldAR_AMT_ADD.Text)
            cmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            cmd.ExecuteNonQuery()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the displayed customer's credit data through RF016_DELETE after a Yes/No
    ''' confirmation. Only Search enables the button, and only when the customer has no
    ''' CS_INVOICE_NEW rows. The procedure receives the customer code and user, not the credit term.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If TbxCUST_CODE.Text = "" Then
            MsgBox("ยังไม่ได้ระบุ Cust Code ที่ต้องการลบ")
            TbxCUST_CODE.Focus()
            Exit Sub
        End If

        If MessageBox.Show("ต้องการลบข้อมูล Credit Term ของลูกค้ารหัส " & TbxCUST_CODE.Text & " หรือไม่?", _
                           "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[RF016_DELETE]"
                cmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
                cmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
                cmd.ExecuteNonQuery()
                MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
                ' After a successful delete, the edit tab and the code box are emptied, which also
                ' disables Update and Delete again.
                ClearScreen()
                TbxCUST_CODE.Text = ""
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                sqlconn.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the code box. It clears the screen, checks the code against
    ''' CS_CUSTOMER, and calls Search only for an existing customer that is not cancelled. Search
    ''' opens sqlconn itself, so it is called after Finally has closed the connection; bShow and
    ''' tmpCustCode carry the result out of the Try.
    ''' </summary>
    Private Sub TbxCUST_CODE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TbxCUST_CODE.Leave
        ClearScreen()
        Dim bShow As Boolean = False
        Dim tmpCustCode As String = String.Empty

        If Me.TbxCUST_CODE.Text = "" Then
            Exit Sub
        End If
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = " SELECT CUST_CODE, CUST_NAME, CANCEL_FLAG " & _
                " FROM CS_CUSTOMER " & _
                " WHERE CUST_CODE = @CUST_CODE "
            cmd.Parameters.AddWithValue("@CUST_CODE", Me.TbxCUST_CODE.Text)
            Dim dr As SqlDataReader
            dr = cmd.ExecuteReader
            If dr.Read() = True Then
                ' An asterisk in CANCEL_FLAG marks a cancelled customer; the screen stays cleared
                ' and focus returns to the box.
                If dr("CANCEL_FLAG").ToString = "*" Then
                    MsgBox("รหัสลูกค้านี้ได้ถูกยกเลิกแล้ว")
                    Me.TbxCUST_CODE.Focus()
                    Exit Sub
                End If

                bShow = True
                ' The stored code from the row, not the typed text, is passed to Search.
                tmpCustCode = dr("CUST_CODE").ToString
            Else
                MsgBox("ไม่มีรหัสลูกค้านี้")
                Me.TbxCUST_CODE.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Me.TbxCUST_CODE.Focus()
        Finally
            sqlconn.Close()
        End Try

        If bShow = True Then
            Me.Search(tmpCustCode)
        End If
    End Sub

    ''' <summary>
    ''' Maps a stored code to a radio index: group 1 is the credit term, group 2 the delivery month
    ''' and group 3 the holiday skip. For example, group 1 with 90 selects index 2. The indexes
    ''' assume the items are in the order given in the comments; a value not listed leaves the
    ''' group's current selection.
    ''' </summary>
    Private Sub setSelectedOption(ByVal rdoGroup As Integer, ByVal value As String)
        Select Case rdoGroup
            Case 1
                'CREDIT_TERM      30,60,90,120
                Select Case value
                    Case "30"
                        Me.rdoCreditTerm.SelectedIndex = 0
                    Case "60"
                        Me.rdoCreditTerm.SelectedIndex = 1
                    Case "90"
                        Me.rdoCreditTerm.SelectedIndex = 2
                    Case "120"
                        Me.rdoCreditTerm.SelectedIndex = 3
                End Select
            Case 2
                'DELIVERY_MONTH   IN, EX
                Select Case value
                    Case "IN"
                        Me.rdoDelMonth.SelectedIndex = 0
                    Case "EX"
                        Me.rdoDelMonth.SelectedIndex = 1
                End Select
            Case 3
                'SKIP_HOLIDAY_OPTION    NN, PO, PR
                Select Case value
                    Case "NN"
                        Me.rdoSkipHoliday.SelectedIndex = 0
                    Case "PO"
                        Me.rdoSkipHoliday.SelectedIndex = 1
                    Case "PR"
                        Me.rdoSkipHoliday.SelectedIndex = 2
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Resets every add-tab input and sets each radio group back to its first option.
    ''' </summary>
    Private Sub BtnClearAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearAdd.Click
        Me.TbxCUST_CODE_ADD.Text = ""
        Me.TbxCUST_NAME_ADD.Text = ""
        Me.TbxCREDIT_LINE_ADD.Text = ""
        Me.TbxOldAR_AMT_ADD.Text = ""
        Me.TbxPaymentDayAdd.Text = ""
        Me.rdoCreditTermAdd.SelectedIndex = 0
        Me.rdoDelMonthAdd.SelectedIndex = 0
        Me.rdoSkipHolidayAdd.SelectedIndex = 0

        Me.TbxCUST_CODE_ADD.Focus()
    End Sub
End Class
