Imports TALRAZO

' The database rules of Global.vb and the start-up's settings, through the SQL Server stand-in.
Public Class GlobalDatabaseTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this setup runs before each one and every
    ''' test starts with the same settings and with user 00001 as the logged-in user.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
    End Sub

    ''' <summary>
    ''' Adds a CS_INVOICE_NEW row of type '1' in branch '01' with the given LOCK_FLAG. The tests
    ''' pass '*' for a locked invoice and Nothing for an open one.
    ''' </summary>
    Private Shared Sub AddInvoice(ByVal no As String, ByVal lockFlag As String)
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, LOCK_FLAG) VALUES (@p0, '1', '01', @p1)", no, lockFlag)
    End Sub

    ''' <summary>
    ''' Wraps IsInvoiceLocked and fails the test if the call shows any message box. A lookup of an
    ''' invoice number that has no row must therefore stay silent as well.
    ''' </summary>
    Private Shared Function Locked(ByVal no As String) As Boolean
        Dim result As Boolean
        Assert.Empty(Dialogs.Capture(Sub() result = [Global].IsInvoiceLocked(no)))
        Return result
    End Function

    <Fact>
    Public Sub ConfigLoaderTakesTheOneMatchingSectionAndTheBranch()
        ' Both values are cleared first, so the asserts on them can only pass if ConfigLoader
        ' itself sets the database and the branch code.
        Configuration.CFDatabase = Nothing
        Configuration.CFBranchCode = Nothing
        Dim found As ArrayList = Nothing
        Assert.Empty(Dialogs.Capture(Sub() found = Configuration.ConfigLoader(Db.IniPath())))
        ' The loader's result holds a single element, 1, which is the one matching section that
        ' the test name speaks of.
        Assert.Equal(New Object() {1}, found.ToArray())
        Assert.Equal("127.0.0.1", Configuration.CFDataSource)
        Assert.Equal("CS_ACCOUNT", Configuration.CFDatabase)
        Assert.Equal("CS_FACTORY", Configuration.CFFactoryDatabase)
        Assert.Equal("talrazo", Configuration.CFUser)
        Assert.Equal("01", Configuration.CFBranchCode)
        Assert.Equal("HEAD OFFICE", Configuration.CFBranchName)
    End Sub

    <Fact>
    Public Sub FillCFBranchCodeBranchNameReadsTheActiveBranch()
        ' The values are set to "x" first, so the asserts can only pass if
        ' FillCFBranchCodeBranchName overwrites them with the active branch.
        Configuration.CFBranchCode = "x"
        Configuration.CFBranchName = "x"
        Assert.Empty(Dialogs.Capture(Sub() [Global].FillCFBranchCodeBranchName()))
        Assert.Equal("01", Configuration.CFBranchCode)
        Assert.Equal("HEAD OFFICE", Configuration.CFBranchName)
    End Sub

    <Fact>
    Public Sub YearMonthIsLockedOnlyByTheAccountingFlag()
        ' May 2031 has only ACCOUNT_LOCK_FLAG set, June has only LOCK_FLAG set, and July has no
        ' row at all. The asserts below show that only the accounting flag locks a month and that
        ' a month with no row is open.
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, LOCK_FLAG, ACCOUNT_LOCK_FLAG) VALUES (2031, 5, NULL, '*'), (2031, 6, '*', NULL)")
        Dim may, june, july, empty, noDate As Boolean
        Assert.Empty(Dialogs.Capture(Sub()
                                         may = [Global].IS_YEARMONTH_LOCKED("15/05/2031")
                                         june = [Global].IS_YEARMONTH_LOCKED("15/06/2031")
                                         july = [Global].IS_YEARMONTH_LOCKED("15/07/2031")
                                         ' An empty date returns False without a message box,
                                         ' because the capture around all four calls must come
                                         ' back empty.
                                         empty = [Global].IS_YEARMONTH_LOCKED("")
                                     End Sub))
        Assert.True(may)
        Assert.False(june)
        Assert.False(july)
        Assert.False(empty)
        ' A date the database can't take is shown in a message box and counts as open.
        Assert.Single(Dialogs.Capture(Sub() noDate = [Global].IS_YEARMONTH_LOCKED("31/02/2031")))
        Assert.False(noDate)
    End Sub

    <Fact>
    Public Sub IsInvoiceLockedReadsTheLockFlag()
        ' The three cases are covered in turn: '*' is locked, a row with no flag is open, and a
        ' number with no row (TL9999) is open.
        AddInvoice("TL0001", "*")
        AddInvoice("TL0002", Nothing)
        Assert.True(Locked("TL0001"))
        Assert.False(Locked("TL0002"))
        Assert.False(Locked("TL9999"))
    End Sub

    <Fact>
    Public Sub LockInvoiceLocksThatInvoiceOnly()
        AddInvoice("TL0011", Nothing)
        AddInvoice("TL0012", Nothing)
        ' TL0012 was added with the same type and branch, so it staying open shows that the lock
        ' is applied by invoice number alone.
        Assert.Empty(Dialogs.Capture(Sub() [Global].LockInvoice("TL0011", "1")))
        Assert.True(Locked("TL0011"))
        Assert.False(Locked("TL0012"))
    End Sub

    ' LockInvoice2's command joins no transaction: inside one, SqlClient refuses it and the caller
    ' gets the exception; after the commit, as PELNODEX10D saves, it locks on the open connection.
    <Fact>
    Public Sub LockInvoice2RunsOnTheOpenConnectionOutsideATransaction()
        AddInvoice("TL0021", Nothing)
        AddInvoice("TL0022", Nothing)
        Using conn As New SqlClient.SqlConnection(Configuration.GetSqlConnString())
            conn.Open()
            Dim trans As SqlClient.SqlTransaction = conn.BeginTransaction()
            ' The transaction is open on conn but is not passed to LockInvoice2. SqlClient refuses
            ' a command on a connection with a pending local transaction unless the command has
            ' that transaction set, so the call throws InvalidOperationException.
            Assert.Throws(Of InvalidOperationException)(Sub() [Global].LockInvoice2(conn, "TL0022", "1"))
            ' After the commit, the connection has no pending transaction. The next call on the
            ' same connection succeeds and leaves the connection open for its caller.
            trans.Commit()
            [Global].LockInvoice2(conn, "TL0021", "1")
            Assert.Equal(ConnectionState.Open, conn.State)
        End Using
        Assert.True(Locked("TL0021"))
        ' TL0022 stays open, which shows that the refused command changed nothing.
        Assert.False(Locked("TL0022"))
    End Sub

End Class
