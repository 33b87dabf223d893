''' <summary>
''' Shared helpers for the program: converting between DD/MM/YYYY display dates and YYYY-MM-DD
''' database dates, checking whether a date's period or an invoice is locked, locking invoices,
''' loading the account branch into Configuration, and formatting or exporting data. Each helper
''' that opens its own connection takes the connection string from Configuration.GetSqlConnString,
''' shows any exception in a message box and closes the connection in Finally, so a failure gives
''' the default result (False) instead of throwing. LockInvoice2 and DataTable2CSV let exceptions
''' reach the caller. Date checks run their input through ThaiDate2DBDate first, so they expect
''' DD/MM/YYYY.
''' </summary>
Module [Global]
    Public Const FORMAT_QTY As String = "0"
    Public Const FORMAT_WT As String = "0"
    Public Const FORMAT_AMT As String = "0.00"

    ''' <summary>
    ''' Cuts the string at fixed positions without checking the separators, so "05/03/2024" gives
    ''' "2024-03-05". An empty string returns empty, but any other input shorter than 10 characters
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Public Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        'Input ThaiDate Format = DD/MM/YYYY
        'Output DBDate Format = YYYY-MM-DD
        If ThaiDate = "" Then
            Return ""
        Else
            Return ThaiDate.Substring(6, 4) & "-" & ThaiDate.Substring(3, 2) & "-" & ThaiDate.Substring(0, 2)
        End If
    End Function

    ''' <summary>
    ''' Does the reverse at fixed positions, so "2024-03-05" gives "05/03/2024". Unlike
    ''' ThaiDate2DBDate there is no empty-string case, and input shorter than 10 characters throws.
    ''' </summary>
    Public Function DBDate2ThaiDate(ByVal DBDate As String) As String
        'Input DBDate Format = YYYY-MM-DD 
        'Output ThaiDate Format = DD/MM/YYYY
        Return DBDate.Substring(8, 2) & "/" & DBDate.Substring(5, 2) & "/" & DBDate.Substring(0, 4)
    End Function

    Public Function IS_YEARMONTH_LOCKED(ByVal THdate As String) As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader
        Dim ret As Boolean = False

        ' An empty date counts as unlocked and returns before any database call.
        If THdate = "" Then Return False
        Dim sqlconn As New SqlClient.SqlConnection

        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        cmd = sqlconn.CreateCommand
        cmd.CommandText = "[IS_YEARMONTH_LOCKED_ACCOUNT]"
        cmd.CommandType = CommandType.StoredProcedure
        Try
            sqlconn.Open()
            cmd.Parameters.AddWithValue("@p_process_date", ThaiDate2DBDate(THdate))
            rd = cmd.ExecuteReader

            If rd.Read Then
                ' The stored procedure's first row decides the result: only a LOCKED value of "Y"
                ' means locked. No row, or any error, leaves the result False.
                If rd.Item("LOCKED") = "Y" Then
                    ret = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        Return ret
    End Function

    Public Function IsDateIn2Month(ByVal THdate As String) As Boolean
        Try
            ' The converted ISO text is parsed with en-US culture. A malformed or short date lands
            ' in the Catch and returns False.
            Dim dt As DateTime = DateTime.Parse(ThaiDate2DBDate(THdate), New System.Globalization.CultureInfo("en-US"))
            Dim min_dt As DateTime = DateTime.Now.AddMonths(-2)
            Dim max_dt As DateTime = DateTime.Now.AddMonths(+2)
            ' Parse gives midnight, but the bounds carry the current time of day. If now is
            ' 2024-05-15 10:00, 2024-03-15 is before min_dt and returns False, while 2024-07-15 is
            ' inside and returns True.
            If dt < min_dt Or dt > max_dt Then
                Return False
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function

    Public Function IsInvoiceLocked(ByVal InvoiceNo As String) As Boolean
        Dim ret As Boolean = False
        Dim sqlconn As New SqlClient.SqlConnection

        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        Try
            sqlconn.Open()
            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            cmd.CommandText = "SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_NO = @INVOICE_NO"
            cmd.Parameters.AddWithValue("@INVOICE_NO", InvoiceNo)
            Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader
            If rd.Read Then
                ' ToString turns a database null into an empty string. Only "*" means locked, and
                ' a missing invoice is reported as unlocked.
                If rd.Item("LOCK_FLAG").ToString = "*" Then
                    ret = True
                Else
                    ret = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Runs LOCK1_SAVE with the invoice, its type and the logged-in user. Errors are only shown, so
    ''' the caller cannot tell whether the lock was saved.
    ''' </summary>
    Public Sub LockInvoice(ByVal InvoiceNo As String, ByVal InvoiceType As String)
        Dim sqlconn As New SqlClient.SqlConnection

        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        Try
            sqlconn.Open()
            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[LOCK1_SAVE]"
            cmd.Parameters.AddWithValue("@P_INV_NO", InvoiceNo)
            cmd.Parameters.AddWithValue("@P_INV_TYPE", InvoiceType)
            cmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the caller's connection, which must already be open. It leaves that connection open and
    ''' lets any exception propagate.
    ''' </summary>
    Public Sub LockInvoice2(ByVal conn As SqlClient.SqlConnection, ByVal InvoiceNo As String, ByVal InvoiceType As String)
        Dim cmd As SqlClient.SqlCommand = conn.CreateCommand
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "[LOCK1_SAVE]"
        cmd.Parameters.AddWithValue("@P_INV_NO", InvoiceNo)
        cmd.Parameters.AddWithValue("@P_INV_TYPE", InvoiceType)
        cmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub FillCFBranchCodeBranchName()
        Dim sqlconn As New SqlClient.SqlConnection

        sqlconn.ConnectionString = Configuration.GetSqlConnString()
        Try
            sqlconn.Open()
            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT ACC_BRANCH_CODE BRANCH_CODE, BRANCH_NAME_ENG BRANCH_NAME FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*'"

            Dim rdr As SqlClient.SqlDataReader = cmd.ExecuteReader
            ' Only the first matching branch is read, and with no ORDER BY the choice is not fixed
            ' when several rows match. With no row, the Configuration values keep their previous
            ' contents.
            If rdr.Read Then
                Configuration.CFBranchCode = rdr.Item("BRANCH_CODE").ToString
                Configuration.CFBranchName = rdr.Item("BRANCH_NAME").ToString
            End If
            rdr.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Public Function NumToString2Decimal(ByVal Number As Decimal) As String
        Dim dblStr As String
        ' "0.00" always gives two decimals with no group separator, so 1234.5 gives "1234.50".
        dblStr = Number.ToString(FORMAT_AMT) '"0.00"
        Return dblStr
    End Function

    Public Sub DataTable2CSV(ByVal table As DataTable, ByVal filename As String, ByVal sepChar As String)
        Dim writer As System.IO.StreamWriter = Nothing
        Try

            ' The StreamWriter overwrites any existing file.
            writer = New System.IO.StreamWriter(filename)

            ' first write a line with the columns name
            Dim sep As String = ""
            Dim builder As New System.Text.StringBuilder
            For Each col As DataColumn In table.Columns
                ' Header names are written unquoted, unlike the data cells below.
                builder.Append(sep).Append(col.ColumnName)
                sep = sepChar
            Next
            writer.WriteLine(builder.ToString())

            ' then write all the rows
            For Each row As DataRow In table.Rows
                sep = ""
                builder = New System.Text.StringBuilder

                For Each col As DataColumn In table.Columns
                    ' Concatenating with "" turns a DBNull cell into an empty string. Inner quotes
                    ' are doubled, so ab"c is written as "ab""c".
                    builder.Append(sep).Append("""" & ("" & row(col.ColumnName)).Replace("""", """""") & """")
                    sep = sepChar
                Next
                writer.WriteLine(builder.ToString())
            Next
        Finally
            ' The file is closed even when writing fails. The exception still reaches the caller
            ' because there is no Catch.
            If Not writer Is Nothing Then writer.Close()
        End Try
    End Sub

End Module
