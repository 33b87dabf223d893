Imports TALRAZO

' The program's start: MainMenu loads the settings, shows the login, then sets its links and labels.
Public Class StartupTests

    ' Opens the main menu as the program does and answers its login form with the given steps.
    Friend Shared Function StartWith(ByVal answer As Action(Of LoginForm), Optional ByRef texts As List(Of String) = Nothing) As MainMenu
        ' The program reads .\CFG_MULTISERVER.INI from the folder it starts in.
        IO.Directory.SetCurrentDirectory(IO.Path.GetDirectoryName(Db.IniPath()))
        ' Cleared before each start, so the later assertions see only the outcome of this run's
        ' login.
        Configuration.AuthenStatus = False
        Dim menu As New MainMenu
        texts = Dialogs.Capture(
            Sub()
                ' Answers come from a timer tick that polls every 50 ms while menu.Show is
                ' running, and nothing is done until a LoginForm is open and visible.
                Using timer As New Timer With {.Interval = 50}
                    AddHandler timer.Tick,
                        Sub()
                            Dim login As LoginForm = Application.OpenForms.OfType(Of LoginForm)().FirstOrDefault()
                            If login Is Nothing OrElse Not login.Visible Then Return
                            ' Stopped before answering, so the steps run once even when the login
                            ' stays open after a refused entry.
                            timer.Stop()
                            answer(login)
                        End Sub
                    timer.Start()
                    menu.Show()
                End Using
            End Sub)
        ' Any texts shown during startup, login messages included, come back through texts.
        Return menu
    End Function

    Friend Shared Sub Enter(ByVal login As LoginForm, ByVal user As String, ByVal password As String)
        login.TbxUserID.Text = user
        login.TbxPassword.Text = password
        login.BtnOK.PerformClick()
    End Sub

    <Fact>
    Public Sub ManagerLoginOpensTheMenuWithManagerLinks()
        Dim menu As MainMenu = StartWith(Sub(login) Enter(login, "00001", "manager"))
        Try
            Assert.True(menu.Visible)
            Assert.Equal("00001", Configuration.LoginUser)
            Assert.True(menu.NavFSYSP.Enabled)
            Assert.True(menu.NavUNLOCK1.Enabled)
            Assert.True(menu.NavRF000.Enabled)
            Assert.True(menu.XtraTabPage5.PageEnabled)
            Assert.Equal("User : MANAGER", menu.LblUserName.Text)
            Assert.Equal("Server : 127.0.0.1", menu.LblServer.Text)
            Assert.Equal(" Database : CS_ACCOUNT", menu.LblDatabase.Text)
            Assert.Contains("[ " & Configuration.CFDescription & " ]", menu.Text)
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PlainUserGetsNoManagerLinks()
        Dim menu As MainMenu = StartWith(Sub(login) Enter(login, "00002", "clerk"))
        Try
            Assert.True(menu.Visible)
            Assert.Equal("User : CLERK", menu.LblUserName.Text)
            Assert.False(menu.NavFSYSP.Enabled)
            Assert.False(menu.NavUNLOCK1.Enabled)
            Assert.False(menu.NavRF000.Enabled)
        Finally
            menu.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WrongOrEmptyEntryIsRefusedAndCancelClosesTheProgram()
        ' Records, after each refused entry, whether the login form stayed open.
        Dim stayed As New List(Of Boolean)
        Dim texts As List(Of String) = Nothing
        Dim menu As MainMenu = StartWith(
            Sub(login)
                Enter(login, "00001", "wrong")
                stayed.Add(login.Visible)
                Enter(login, "", "")
                stayed.Add(login.Visible)
                login.BtnCancel.PerformClick()
            End Sub, texts)
        Assert.Equal({True, True}, stayed)
        Assert.Equal({"Wrong user id or password", "Please enter user id and password"}, texts)
        Assert.False(Configuration.AuthenStatus)
        ' Cancelling the login leaves the user unauthenticated and disposes the menu, which is how
        ' the program closes.
        Assert.True(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub BranchWithoutHeadOfficeFlagDisablesItsTab()
        ' Takes the head office flag off every active branch, and the Finally block puts '*' back
        ' so later tests see the usual data.
        Db.Execute("UPDATE CS_ACCOUNT_BRANCH SET HEADOFFICE_FLAG = NULL WHERE USE_FLAG = '*'")
        Try
            Dim menu As MainMenu = StartWith(Sub(login) Enter(login, "00001", "manager"))
            Assert.False(menu.XtraTabPage5.PageEnabled)
            menu.Close()
        Finally
            Db.Execute("UPDATE CS_ACCOUNT_BRANCH SET HEADOFFICE_FLAG = '*' WHERE USE_FLAG = '*'")
        End Try
    End Sub

    <Fact>
    Public Sub SelectServerFormTakesTheChosenSection()
        Dim root As String = IO.File.ReadAllText(Db.IniPath())
        ' Builds a second section by copying the first one, renaming its header to DATABASE_02 and
        ' prefixing its description with "Second ".
        Dim second As String = root.Substring(root.IndexOf("[DATABASE_01]")).Replace("[DATABASE_01]", "[DATABASE_02]").Replace("DESCRIPTION=", "DESCRIPTION=Second ")
        ' The count is raised to 2 so the file declares both sections.
        Dim ini As String = ConfigLoaderTests.WriteIni(root.Replace("DATABASE_COUNT=1", "DATABASE_COUNT=2") & vbLf & second)
        ' Blanked so that the StartsWith check below can only pass if the selection wrote the
        ' description.
        Configuration.CFDescription = ""
        Dim form As New SelectServerForm
        form.inipath = ini
        form.FiltedServerList = New ArrayList From {1, 2}
        form.Show()
        Assert.Equal(2, form.ServerListBox.Items.Count)
        ' Index 1 picks the copied second section.
        form.ServerListBox.SelectedIndex = 1
        Dim texts As List(Of String) = Dialogs.Capture(Sub() form.BtnSelect.PerformClick())
        Assert.Empty(texts)
        Assert.StartsWith("Second ", Configuration.CFDescription)
        ' The database name matches the first section because the second one was copied from it.
        Assert.Equal("CS_ACCOUNT", Configuration.CFDatabase)
        Assert.True(form.IsDisposed)
    End Sub

End Class
