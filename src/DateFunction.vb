' Converts dates between day/month/year text and year-month-day text, formats today's date, and
' checks a year-month lock flag in the database. It uses GetSqlConnString, so the Configuration
' settings must already be loaded.
Imports System.Data.SqlClient

Module DateFunction
    Public Function ThDate2DBDate(ByVal ThDate As String) As String
        If ThDate = "" Then
            Return ""
        End If
        Dim sqldate As String = ""
        Try
            Dim arrDate() As String = ThDate.Split("/")
            ' The parts are reversed with no checks, so 05/03/2024 becomes 2024-03-05. Input with
            ' fewer than three parts shows an error and returns an empty string.
            sqldate = arrDate(2) + "-" + arrDate(1) + "-" + arrDate(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return sqldate
    End Function

    Public Function DBDate2ThDate(ByVal DBDate As String) As String
        If DBDate = "" Then
            Return ""
        End If
        Dim strdate As String = ""
        Try
            Dim arrDate() As String = DBDate.Split("-")
            ' Reverse of ThDate2DBDate: 2024-03-05 becomes 05/03/2024.
            strdate = arrDate(2) + "/" + arrDate(1) + "/" + arrDate(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return strdate
    End Function

    Public Function THDateNow() As String
        ' Day and month are padded to two digits, and the year is left as it is.
        Dim strdatenow As String = Date.Now.Day.ToString("00") + "/" + Date.Now.Month.ToString("00") + "/" + Date.Now.Year.ToString
        Return strdatenow
    End Function

    Public Function IsYearMonthLocked(ByVal Year As String, ByVal Month As String) As Boolean
        ' The result stays False when no row exists, when the flag is not "*", or when any error
        ' occurs.
        IsYearMonthLocked = False
        Dim sqlconn As SqlConnection = New SqlConnection(GetSqlConnString)
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandText = "select LOCK_FLAG from CS_YEARMONTH_LOCK where LOCK_YEAR = @LOCK_YEAR and LOCK_MONTH = @LOCK_MONTH"
            sqlcmd.Parameters.AddWithValue("@LOCK_YEAR", Year)
            sqlcmd.Parameters.AddWithValue("@LOCK_MONTH", Month)
            Dim sqlreader As SqlDataReader = sqlcmd.ExecuteReader
            ' Only the first matching row is checked.
            If sqlreader.Read Then
                If sqlreader("LOCK_FLAG").ToString = "*" Then
                    IsYearMonthLocked = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing in Finally releases the connection even when the query fails.
            sqlconn.Close()
        End Try
    End Function

End Module
