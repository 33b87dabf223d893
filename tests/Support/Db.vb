Imports TALRAZO

' The program's own settings and database for tests: Configuration's CF* fields loaded from the
' root CFG_MULTISERVER.INI through ConfigLoader, and SQL run against the account database through
' the SQL Server stand-in with Configuration.GetSqlConnString. In Execute, Query and Scalar,
' @p0, @p1, ... take the values in order.
Public Module Db

    Public Function IniPath() As String
        Dim dir As New IO.DirectoryInfo(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location))
        While Not IO.File.Exists(IO.Path.Combine(dir.FullName, "CFG_MULTISERVER.INI"))
            dir = dir.Parent
        End While
        Return IO.Path.Combine(dir.FullName, "CFG_MULTISERVER.INI")
    End Function

    ' Returns ConfigLoader's list of matching sections; a message box on the way is a failure.
    Public Function LoadSettings() As ArrayList
        Dim found As ArrayList = Nothing
        Dim texts As List(Of String) = Dialogs.Capture(Sub() found = Configuration.ConfigLoader(IniPath()))
        If texts.Count > 0 Then Throw New InvalidOperationException("ConfigLoader: " & String.Join(" / ", texts))
        Return found
    End Function

    Public Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using conn As SqlClient.SqlConnection = Open()
            Return Command(conn, sql, values).ExecuteNonQuery()
        End Using
    End Function

    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using conn As SqlClient.SqlConnection = Open()
            Dim table As New DataTable()
            Call New SqlClient.SqlDataAdapter(Command(conn, sql, values)).Fill(table)
            Return table
        End Using
    End Function

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn As SqlClient.SqlConnection = Open()
            Return Command(conn, sql, values).ExecuteScalar()
        End Using
    End Function

    ' A connection to the account database, opened with the root INI's settings.
    Public Function Open() As SqlClient.SqlConnection
        LoadSettings()
        Dim conn As New SqlClient.SqlConnection(Configuration.GetSqlConnString())
        conn.Open()
        Return conn
    End Function

    Private Function Command(ByVal conn As SqlClient.SqlConnection, ByVal sql As String, ByVal values() As Object) As SqlClient.SqlCommand
        Dim cmd As SqlClient.SqlCommand = conn.CreateCommand()
        cmd.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

End Module
