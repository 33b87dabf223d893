' Picks one database profile from an INI file by matching this machine's IP address against each
' profile's IP prefix, then loads that profile's connection settings into the module's public
' fields. ConfigLoader must run and find exactly one match before GetSqlConnString or
' GetFactorySqlConnString is useful, since both only read those shared fields. The login fields
' are declared here but not set by this code.
Imports IniFileLibrary
Imports System.Data.SqlClient

Module Configuration

    Public CFDescription As String
    Public CFDataSource As String
    Public CFDatabase As String
    Public CFFactoryDatabase As String
    Public CFUser As String
    Public CFPasswd As String

    Public CFBranchCode As String
    Public CFBranchName As String

    Public LoginUser As String
    Public LoginName As String
    Public LoginLevel As String
    Public LoginManagerFlag As String
    Public LoginAccountFlag As String
    Public AuthenStatus As Boolean

    ''' <summary>
    ''' Returns the 1-based numbers of the matching DATABASE_nn sections. The CF fields are loaded
    ''' only when exactly one section matches.
    ''' </summary>
    Public Function ConfigLoader(ByVal inipath As String) As ArrayList

        Dim hostEntry As System.Net.IPHostEntry = _
                System.Net.Dns.GetHostEntry(System.Environment.MachineName)
        Dim ip As System.Net.IPAddress() = hostEntry.AddressList
        ' The first non-loopback IPv4 address the host resolves to is used for matching.
        Dim myip As String = ip(0).ToString
        For Each addr As System.Net.IPAddress In ip
            If addr.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork AndAlso Not System.Net.IPAddress.IsLoopback(addr) Then
                myip = addr.ToString
                Exit For
            End If
        Next

        ConfigLoader = New ArrayList()

        Dim Ini As IniFile = New IniFile(inipath)
        Dim arrIPFormat As ArrayList = New ArrayList

        ' Val turns a non-numeric value into 0, so the loop below does not run and an empty list
        ' is returned.
        Dim databasecount As Integer = Val(Ini.GetString("GENERAL", "DATABASE_COUNT", "5"))
        Dim loadservermode As String = Ini.GetString("GENERAL", "AUTO_SELECT_SERVER", "")
        ' Only the value FALSE, in any letter case, stops matching here; an empty or other value
        ' carries on.
        If loadservermode.ToUpper.CompareTo("FALSE") = 0 Then
            Return ConfigLoader
        End If

        Dim i As Integer
        For i = 1 To databasecount
            ' Sections are named with two-digit numbers, such as DATABASE_01, and a missing
            ' IPFORMAT is read as 192.168.1.
            arrIPFormat.Add(Ini.GetString("DATABASE_" + i.ToString("00"), "IPFORMAT", "192.168.1"))
        Next

        Dim selectedindex As Integer = 0
        Dim ipformat As String
        For i = 0 To arrIPFormat.Count - 1
            ' An address shorter than the prefix is skipped, which keeps Substring in range.
            If myip.Length >= arrIPFormat.Item(i).ToString.Length Then
                ipformat = myip.Substring(0, arrIPFormat.Item(i).ToString.Length)
                If String.Compare(arrIPFormat.Item(i).ToString, ipformat) = 0 AndAlso _
                   (ipformat.Length = 0 OrElse myip.Length = ipformat.Length OrElse _
                    ipformat.EndsWith(".") OrElse myip.Chars(ipformat.Length) = "."c) Then
                    ConfigLoader.Add(i + 1)
                End If
            End If
        Next

        ' With no match, or with more than one, the CF fields keep their previous values and the
        ' caller gets the list as it stands.
        If ConfigLoader.Count = 0 Then
            Return ConfigLoader
        ElseIf ConfigLoader.Count = 1 Then

            selectedindex = CInt(ConfigLoader.Item(0))

            Try
                CFDescription = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "DESCRIPTION", "-")
                CFDataSource = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "DATASOURCE", "XXX")
                CFDatabase = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "DATABASE_ACCOUNT", "XXX")
                CFFactoryDatabase = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "DATABASE_FACTORY", "XXX")
                CFUser = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "SQLUSER", "XXX")
                CFPasswd = Ini.GetString("DATABASE_" + selectedindex.ToString("00"), "SQLPASSWD", "YOUR_SQL_PASSWORD")
                FillCFBranchCodeBranchName()

            Catch ex As Exception
                ' The error is shown but not rethrown, and an empty list is returned.
                MsgBox(ex.Message)
                ConfigLoader.Clear()
            End Try

        Else

            'do nothing

        End If

    End Function

    Public Function GetSqlConnString() As String
        ' The connection string is built by plain concatenation from the fields ConfigLoader set,
        ' and CFDataSource also serves as the workstation id.
        Dim sqlconninfo As String = "workstation id=" + CFDataSource + ";packet size=4096" + _
                                    ";user id=" + CFUser + _
                                    ";Password=" + CFPasswd + _
                                    ";data source=" + CFDataSource + _
                                    ";persist security info=False" + _
                                    ";initial catalog=" + CFDatabase
        GetSqlConnString = sqlconninfo
    End Function

    Public Function GetFactorySqlConnString() As String
        ' Differs from GetSqlConnString only in using CFFactoryDatabase as the initial catalog.
        Dim sqlconninfo As String = "workstation id=" + CFDataSource + ";packet size=4096" + _
                                    ";user id=" + CFUser + _
                                    ";Password=" + CFPasswd + _
                                    ";data source=" + CFDataSource + _
                                    ";persist security info=False" + _
                                    ";initial catalog=" + CFFactoryDatabase
        GetFactorySqlConnString = sqlconninfo
    End Function

End Module
