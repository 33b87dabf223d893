Imports TALRAZO

' Configuration.ConfigLoader on INI files the tests write; these branches need no database.
Public Class ConfigLoaderTests

    ''' <summary>
    ''' The method takes the host's first IPv4 address that is not loopback, or else the first
    ''' address of any family. If(x, y) falls back only when x is Nothing. The tests write this
    ''' address into IPFORMAT so that a section matches this machine.
    ''' </summary>
    Friend Shared Function MachineAddress() As String
        Dim list As Net.IPAddress() = Net.Dns.GetHostEntry(Environment.MachineName).AddressList
        Return If(list.FirstOrDefault(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork AndAlso Not Net.IPAddress.IsLoopback(a)), list(0)).ToString()
    End Function

    ''' <summary>
    ''' GetTempFileName creates an empty file with a unique name. The INI text overwrites it, and
    ''' the path is passed to ConfigLoader.
    ''' </summary>
    Friend Shared Function WriteIni(ByVal text As String) As String
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Return path
    End Function

    <Fact>
    Public Sub AutoSelectOffReturnsNothingToChoose()
        Configuration.CFDatabase = "before"
        Dim ini As String = WriteIni("[GENERAL]" & vbLf & "DATABASE_COUNT=1" & vbLf & "AUTO_SELECT_SERVER=false" & vbLf &
                                     "[DATABASE_01]" & vbLf & "IPFORMAT=" & MachineAddress() & vbLf & "DATABASE_ACCOUNT=acc" & vbLf)
        ' Section 01 matches this machine, yet with AUTO_SELECT_SERVER false the list comes back
        ' empty. CFDatabase keeps the value set before, so nothing was loaded.
        Assert.Empty(Configuration.ConfigLoader(ini))
        Assert.Equal("before", Configuration.CFDatabase)
    End Sub

    <Fact>
    Public Sub SeveralMatchingSectionsAreListedAndNotLoaded()
        Configuration.CFDatabase = "before"
        Dim ip As String = MachineAddress()
        Dim ini As String = WriteIni("[GENERAL]" & vbLf & "DATABASE_COUNT=3" & vbLf &
                                     "[DATABASE_01]" & vbLf & "IPFORMAT=" & ip & vbLf & "DATABASE_ACCOUNT=one" & vbLf &
                                     "[DATABASE_02]" & vbLf & "IPFORMAT=999.999" & vbLf &
                                     "[DATABASE_03]" & vbLf & "IPFORMAT=" & ip.Substring(0, ip.IndexOf(".")) & vbLf & "DATABASE_ACCOUNT=three" & vbLf)
        ' DATABASE_COUNT=3 makes sections 01 to 03 be read. 01 matches on the full address and 03
        ' on its first part alone, while 02 matches nothing. Two matches return their section
        ' numbers and load neither.
        Dim found As ArrayList = Configuration.ConfigLoader(ini)
        ' The ArrayList holds boxed Integers, so it is compared with an Object array of 1 and 3.
        Assert.Equal(New Object() {1, 3}, found.ToArray())
        Assert.Equal("before", Configuration.CFDatabase)
    End Sub

    <Fact>
    Public Sub NoMatchingSectionGivesAnEmptyList()
        Dim ip As String = MachineAddress()
        Dim ini As String = WriteIni("[GENERAL]" & vbLf & "DATABASE_COUNT=3" & vbLf &
                                     "[DATABASE_01]" & vbLf & "IPFORMAT=999.1" & vbLf &
                                     "[DATABASE_02]" & vbLf & "IPFORMAT=999.2" & vbLf &
                                     "[DATABASE_03]" & vbLf & "IPFORMAT=" & ip.Substring(0, ip.IndexOf(".") - 1) & vbLf)
        Dim found As ArrayList = Nothing
        ' Capture absorbs any message box the loader shows when nothing matches. Only the empty
        ' list is checked.
        Dialogs.Capture(Sub() found = Configuration.ConfigLoader(ini))
        Assert.Empty(found)
    End Sub

End Class
