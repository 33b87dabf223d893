Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Startup order: load the server list, pick a server if needed, log in, set menus and status
    ''' labels, then read the branch flags and set the restricted link.
    ''' </summary>
    Private Sub MainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Holds whatever ConfigLoader read from the INIPATH file; only its Count is used here, and
        ' the list itself is passed to the server dialog.
        Dim Server_List As ArrayList

        ' The entry count decides the next step. With exactly one entry the server dialog is
        ' skipped. With zero or with two or more it is shown, so a count of 0 or 3 opens it and a
        ' count of 1 goes straight to the login.
        Server_List = Configuration.ConfigLoader(INIPATH)
        ' Keeps the menu hidden while the server and login dialogs run. LoginForm_Closed shows it
        ' only after a successful login.
        Me.Hide()

        'ShowSelectServerDialog if
        If Server_List.Count = 0 Or Server_List.Count > 1 Then
            ' Both values are assigned before ShowDialog, so the dialog opens with the same path
            ' and list just loaded. With an empty list it still opens and is handed that empty
            ' list.
            FormSelectServer.inipath = INIPATH
            FormSelectServer.FiltedServerList = Server_List
            ' ShowDialog blocks until the server dialog closes, so the login label below reads
            ' CFDescription only after any choice made there.
            FormSelectServer.ShowDialog()
        End If
        'Show Login Dialog 
        FormLogin.LblServer.Text = "Server : " & Configuration.CFDescription.ToString
        ' FormLogin.Closed fires before ShowDialog returns. By the time the next line runs,
        ' LoginForm_Closed has already shown this form, or closed it after a failed login.
        FormLogin.ShowDialog()
        ' LoginForm_Closed has set the menu permissions and the program info on success.
        If Configuration.AuthenStatus = False Then
            ' Leaving here skips the connection string, the branch query and the NavRF000 check,
            ' so after a failed login the database is not queried again and NavRF000 keeps its
            ' designer state.
            Exit Sub
        End If

        ' Built after both dialogs, so it uses whatever configuration they left behind.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

        ' sqlconn is not declared in this method; it is a class-level field, and its
        ' ConnectionString was set just above from the configuration the dialogs left.
        Try
            sqlconn.Open()
            Dim cmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' Only rows whose USE_FLAG is '*' come back, and there is no ORDER BY, so when several
            ' branches are active the database decides which row is read first.
            cmd.CommandText = " SELECT BRANCH_CODE, ACC_BRANCH_CODE, USE_FLAG, HEADOFFICE_FLAG " & _
                              " FROM CS_ACCOUNT_BRANCH " & _
                              " WHERE USE_FLAG = '*' "
            Dim sqlrdr As SqlClient.SqlDataReader = cmd.ExecuteReader

            ' Only the first active branch row counts. A HEADOFFICE_FLAG of "*" enables tab page 5
            ' and any other value disables it. With no active row, or after a query error, the
            ' page keeps its designer setting.
            If sqlrdr.Read Then
                ' The test is an exact, case-sensitive string match. A NULL column gives an empty
                ' string from ToString and takes the Else branch, and a padded value such as "* "
                ' does not match either, so both disable tab page 5.
                If sqlrdr.Item("HEADOFFICE_FLAG").ToString = "*" Then
                    Me.XtraTabPage5.PageEnabled = True
                Else
                    Me.XtraTabPage5.PageEnabled = False
                End If

            End If
            ' The reader is closed here, before the connection is closed in Finally.
            sqlrdr.Close()
        Catch ex As Exception
            ' Any failure from Open, ExecuteReader or Read is shown as a message box and Load
            ' carries on, so the NavRF000 setting below still runs.
            MsgBox(ex.Message)
        Finally
            ' Runs whether or not the query failed. If Open itself failed, Close on a connection
            ' that never opened does not throw.
            sqlconn.Close()
        End Try

        ' NavRF000 is enabled for these two fixed login IDs only and disabled for everyone else,
        ' whatever the manager flag.
        If Configuration.LoginUser = "00001" Or Configuration.LoginUser = "jdoe" Then
            ' LoginUser holds the USER_ID text read at login, and the match is exact and
            ' case-sensitive: an ID that differs only in case or has trailing spaces leaves the
            ' link disabled. Set_MenuPermission does not touch NavRF000, so this is the only place
            ' that sets it.
            NavRF000.Enabled = True
        Else
            NavRF000.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' AuthenStatus False means the login did not succeed, so the main menu is closed instead of
    ''' shown.
    ''' </summary>
    Private Sub LoginForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormLogin.Closed
        ' Raised while FormLogin.ShowDialog is still running inside MainMenu_Load, so this runs
        ' before the branch query. LoginForm's OnClosed has already re-enabled the other open
        ' forms by the time this event is raised, which is why the Show or Close here takes
        ' effect.
        If Configuration.AuthenStatus = True Then
            Me.Show()
            ' Both calls read fields LoginForm's OK handler filled from the CS_USER row just
            ' before it closed: LoginManagerFlag here and LoginName in GetProgramInfo.
            Set_MenuPermission()
            GetProgramInfo()
        Else
            ' Cancel and a login that never succeeded both arrive here with AuthenStatus False.
            ' Load then reaches its own AuthenStatus check and exits, so nothing further runs on
            ' this form.
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Only a manager flag of "*" enables the system-parameter and unlock links. Any other value,
    ''' including an empty flag, disables both.
    ''' </summary>
    Private Sub Set_MenuPermission()
        ' The match is exact. For example, a MANAGER_FLAG of "Y", " *" or a NULL read as empty
        ' text all take the Else branch, so only the single character "*" enables system
        ' parameters and unlock.
        If Configuration.LoginManagerFlag = "*" Then
            NavFSYSP.Enabled = True
            NavUNLOCK1.Enabled = True
        Else
            NavFSYSP.Enabled = False
            NavUNLOCK1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the status labels from the configuration left by the server dialog and login.
    ''' ProductVersion comes from the assembly's version attributes.
    ''' </summary>
    Private Sub GetProgramInfo()
        ' LoginName comes from the USER_NAME column of the matched CS_USER row.
        Me.LblUserName.Text = "User : " & Configuration.LoginName
        ' The server and database labels read CFDataSource and CFDatabase, while the login dialog
        ' and the window title show CFDescription instead.
        Me.LblServer.Text = "Server : " & Configuration.CFDataSource
        Me.LblDatabase.Text = " Database : " & Configuration.CFDatabase
        Me.LblVersion.Text = "Version : " & Application.ProductVersion
        ' Appends rather than replaces; it runs once, when the login closes.
        Me.Text = Me.Text & "   [ " & Configuration.CFDescription & " ]"
    End Sub

    Private Sub btnReleaseNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ShowDialog keeps the menu blocked until the release-note dialog closes, unlike the
        ' non-modal Show used by the link handlers below.
        Dim dialog As New ReleaseNoteDialog
        dialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each click creates a new non-modal form, so repeated clicks open separate, independent
    ''' copies.
    ''' </summary>
    Private Sub NavRF002_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRF002.LinkClicked
        Dim f As New RF002
        f.Show()
    End Sub

    ''' <summary>
    ''' The link can only be clicked when MainMenu_Load enabled it for one of its two fixed login
    ''' IDs. Otherwise it behaves like the other plain links and opens a new copy on every click.
    ''' </summary>
    Private Sub NavRF000_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRF000.LinkClicked
        Dim f As New RF000
        f.Show()
    End Sub
    Private Sub NavRF003_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRF003.LinkClicked
        Dim f As New RF003
        f.Show()
    End Sub
    Private Sub NavRF004_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRF004.LinkClicked
        Dim f As New RF004
        f.Show()
    End Sub
    Private Sub NavRFR002A_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRFR002A.LinkClicked
        ' ReportForm is given the report code as text, so a misspelt code is not caught at compile
        ' time.
        Dim frm As New ReportForm("RFR002A")
        frm.Show()
    End Sub
    Private Sub NavRFR002_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRFR002.LinkClicked
        ' Same pattern as the report link above: the text passed picks the report, and every click
        ' opens a separate ReportForm window.
        Dim frm As New ReportForm("RFR002")
        frm.Show()
    End Sub
    Private Sub NavRFR003_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRFR003.LinkClicked
        Dim frm As New ReportForm("RFR003")
        frm.Show()
    End Sub
    Private Sub NavRFR004_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRFR004.LinkClicked
        Dim frm As New ReportForm("RFR004")
        frm.Show()
    End Sub
    ''' <summary>
    ''' The PF screens follow the plain pattern. The link stays enabled, so each click opens another
    ''' independent window.
    ''' </summary>
    Private Sub NavPF001_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPF001.LinkClicked
        Dim f As New PF001
        f.Show()
    End Sub
    Private Sub NavPF005_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPF005.LinkClicked
        Dim f As New PF005
        f.Show()
    End Sub
    Private Sub NavPF006_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPF006.LinkClicked
        Dim f As New PF006
        f.Show()
    End Sub
    Private Sub NavPF007_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPF007.LinkClicked
        Dim f As New PF007
        f.Show()
    End Sub
    ''' <summary>
    ''' The handler names leave off the "_2" suffix, but the Handles clauses bind to NavCSR008D_2,
    ''' NavCSR008E_2 and NavCSR008F_2. Those link names must stay as they are for the clicks to
    ''' reach these handlers.
    ''' </summary>
    Private Sub NavCSR008D_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR008D_2.LinkClicked
        Dim frm As New ReportForm("CSR008D")
        frm.Show()
    End Sub
    Private Sub NavCSR008E_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR008E_2.LinkClicked
        Dim frm As New ReportForm("CSR008E")
        frm.Show()
    End Sub
    Private Sub NavCSR008F_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR008F_2.LinkClicked
        Dim frm As New ReportForm("CSR008F")
        frm.Show()
    End Sub
    ''' <summary>
    ''' Only a user whose manager flag is "*" can reach this link, because Set_MenuPermission
    ''' disables it for everyone else after login.
    ''' </summary>
    Private Sub NavFSYSP_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavFSYSP.LinkClicked
        Dim f As New FSYSP
        f.Show()
    End Sub
    ''' <summary>
    ''' DELINV, DELINV3 and DELINV4 are plain forms titled with their own codes. Each click adds
    ''' another window, because none of these links is disabled after opening.
    ''' </summary>
    Private Sub NavDELINV_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDELINV.LinkClicked
        Dim f As New DELINV
        f.Show()
    End Sub
    Private Sub NavDELINV3_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDELINV3.LinkClicked
        Dim f As New DELINV3
        f.Show()
    End Sub
    Private Sub NavDELINV4_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDELINV4.LinkClicked
        Dim f As New DELINV4
        f.Show()
    End Sub

    ''' <summary>
    ''' Like NavFSYSP, this link is enabled only for a manager flag of "*". It opens a new UNLOCK1
    ''' window on every click.
    ''' </summary>
    Private Sub NavUNLOCK1_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavUNLOCK1.LinkClicked
        Dim f As New UNLOCK1
        f.Show()
    End Sub

    Private Sub NavPELNODEX90_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX90.LinkClicked
        ' The PELNODEX screens open through the same non-modal Show with no shared state. Only
        ' PELNODEX10D gets a property set before it is shown.
        Dim f As New PELNODEX90
        f.Show()
    End Sub

    Private Sub NavPELNODEX91_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX91.LinkClicked
        Dim f As New PELNODEX91
        f.Show()
    End Sub
  
    ''' <summary>
    ''' TRACKAGE_ONLY is set before Show, so the form already sees False when it loads.
    ''' </summary>
    Private Sub NavPELNODEX10D_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX10D.LinkClicked
        Dim f As New PELNODEX10D
        f.TRACKAGE_ONLY = False
        f.Show()
    End Sub
    Private Sub NavDCN01B_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDCN01B.LinkClicked
        ' DCN01B opens as a form. DCN01B_FORM is the separate report class tied to the
        ' DCN01B_FORM.rpt layout.
        Dim f As New DCN01B
        f.Show()
    End Sub
    Private Sub NavPELNODEX18_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX18.LinkClicked
        Dim f As New PELNODEX18
        f.Show()
    End Sub
    Private Sub NavCSR061_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR061.LinkClicked
        ' The variable is named f here, but like the other report links it is a ReportForm chosen
        ' by the report code text.
        Dim f As New ReportForm("CSR061")
        f.Show()
    End Sub
    Private Sub NavDCN03_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDCN03.LinkClicked
        Dim f As New ReportForm("DCN03")
        f.Show()
    End Sub
    Private Sub NavCSR061G_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR061G.LinkClicked
        Dim f As New ReportForm("CSR061G")
        f.Show()
    End Sub
    Private Sub NavCSR066_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR066.LinkClicked
        Dim f As New ReportForm("CSR066")
        f.Show()
    End Sub
    Private Sub NavCSR074B_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR074B.LinkClicked
        Dim f As New ReportForm("CSR074B")
        f.Show()
    End Sub
    Private Sub NavCSR068_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR068.LinkClicked
        Dim f As New ReportForm("CSR068")
        f.Show()
    End Sub
    Private Sub NavCSR068D_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR068D.LinkClicked
        Dim f As New ReportForm("CSR068D")
        f.Show()
    End Sub

    Private Sub NavCSR068G_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR068G.LinkClicked
        ' The CSR068 family is three separate report codes; the D and G suffixes are passed
        ' through unchanged as part of the code.
        Dim f As New ReportForm("CSR068G")
        f.Show()
    End Sub
    Private Sub NavCSR31_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR31.LinkClicked
        Dim f As New ReportForm("CSR31")
        f.Show()
    End Sub

    Private Sub NavCSR060A_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR060A.LinkClicked
        Dim f As New ReportForm("CSR060A")
        f.Show()
    End Sub

    Private Sub NavCSR060B_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR060B.LinkClicked
        Dim f As New ReportForm("CSR060B")
        f.Show()
    End Sub

    Private Sub NavCSR070A_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR070A.LinkClicked
        ' CSR070A, B and C each open their own ReportForm, so all three can be open at once with
        ' no shared state between them.
        Dim f As New ReportForm("CSR070A")
        f.Show()
    End Sub
    Private Sub NavCSR070B_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR070B.LinkClicked
        Dim f As New ReportForm("CSR070B")
        f.Show()
    End Sub
    Private Sub NavCSR070C_LinkClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR070C.LinkClicked
        Dim f As New ReportForm("CSR070C")
        f.Show()
    End Sub


    ''' <summary>
    ''' This link and several below react to LinkPressed rather than LinkClicked.
    ''' </summary>
    Private Sub NavREF016_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavREF016.LinkPressed
        Dim f As New REF016
        f.Show()
    End Sub
    Private Sub NavREF016_2_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavREF016_2.LinkPressed
        ' REF016_2 is its own form class, reached from a separate link, and not a second instance
        ' of REF016.
        Dim f As New REF016_2
        f.Show()
    End Sub


    ''' <summary>
    ''' This one and PELNODEX39 and PELNODEX40R use LinkClicked, while the PELNODEX links around
    ''' them use LinkPressed. Changing which event a link handles changes how it is triggered, so
    ''' keep each Handles clause as it is.
    ''' </summary>
    Private Sub NavPELNODEX33_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX33.LinkClicked
        Dim f As New PELNODEX33
        f.Show()
    End Sub

    Private Sub NavPELNODEX33C_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX33C.LinkPressed
        Dim f As New PELNODEX33C
        f.Show()
    End Sub

    Private Sub NavPELNODEX34_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX34.LinkPressed
        Dim f As New PELNODEX34
        f.Show()
    End Sub

    Private Sub NavPELNODEX35_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX35.LinkPressed
        Dim f As New PELNODEX35
        f.Show()
    End Sub

    Private Sub NavPELNODEX39_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX39.LinkClicked
        Dim f As New PELNODEX39
        f.Show()
    End Sub

    Private Sub NavPELNODEX36_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX36.LinkPressed
        Dim f As New PELNODEX36
        f.Show()
    End Sub

    Private Sub NavPELNODEX40B_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX40B.LinkPressed
        Dim f As New PELNODEX40B
        f.Show()
    End Sub

    Private Sub NavPELNODEX40R_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPELNODEX40R.LinkClicked
        Dim f As New PELNODEX40R
        f.Show()
    End Sub

    Private Sub NavRFR016_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavRFR016.LinkPressed
        ' RFR016 is a report code given to ReportForm, while NavREF016 above opens the REF016 form
        ' class directly.
        Dim frm As New ReportForm("RFR016")
        frm.Show()
    End Sub

    Private Sub NavCSR38C_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR38C.LinkPressed
        Dim frm As New ReportForm("CSR38C")
        frm.Show()
    End Sub
    Private Sub NavCSR50_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR50.LinkPressed
        Dim frm As New ReportForm("CSR50")
        frm.Show()
    End Sub
    Private Sub NavCSR51_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR51.LinkPressed
        Dim frm As New ReportForm("CSR51")
        frm.Show()
    End Sub
    Private Sub NavCSR51_AP_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR51_AP.LinkPressed
        ' The code text includes the _AP suffix exactly as written, so the report for this link is
        ' looked up as CSR51_AP.
        Dim frm As New ReportForm("CSR51_AP")
        frm.Show()
    End Sub
    Private Sub NavCSR52_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR52.LinkPressed
        Dim frm As New ReportForm("CSR52")
        frm.Show()
    End Sub
    Private Sub NavCSR53_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR53.LinkPressed
        ' The code passed here and for CSR53EV carries a _Report suffix, unlike most report links,
        ' where the code matches the link name.
        Dim frm As New ReportForm("CSR53_Report")
        frm.Show()
    End Sub
    Private Sub NavCSR53EV_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR53EV.LinkPressed
        ' Passes CSR53EV_Report, following the same suffixed naming as CSR53 just above.
        Dim frm As New ReportForm("CSR53EV_Report")
        frm.Show()
    End Sub
    Private Sub NavCSR54_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR54.LinkPressed
        Dim frm As New ReportForm("CSR54")
        frm.Show()
    End Sub
    Private Sub NavCSR42_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR42.LinkPressed
        Dim frm As New ReportForm("CSR42")
        frm.Show()
    End Sub

    Private Sub NavCSR38_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR38.LinkPressed
        Dim frm As New ReportForm("CSR38")
        frm.Show()
    End Sub

    Private Sub NavCSR38A_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR38A.LinkPressed
        Dim frm As New ReportForm("CSR38A")
        frm.Show()
    End Sub
    Private Sub NavCSR39_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR39.LinkPressed
        Dim frm As New ReportForm("CSR39")
        frm.Show()
    End Sub

    Private Sub NavCSR41R_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR41R.LinkPressed
        Dim frm As New ReportForm("CSR41R")
        frm.Show()
    End Sub
    Private Sub NavCSR41M_LinkPressed(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCSR41M.LinkPressed
        ' CSR41R and CSR41M differ only in their last letter and open as separate reports.
        Dim frm As New ReportForm("CSR41M")
        frm.Show()
    End Sub


    ''' <summary>
    ''' Disabling the link after opening stops this menu from starting a second copy of the same
    ''' screen.
    ''' </summary>
    Private Sub NavEX021_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavEX021.LinkClicked
        Dim frm As New EX021
        frm.Show()
        Me.NavEX021.Enabled = False
    End Sub

    Private Sub NavEX022_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavEX022.LinkClicked
        ' Same one-window guard as NavEX021. Whether the link becomes usable again depends on the
        ' form that was opened.
        Dim frm As New EX022
        frm.Show()
        Me.NavEX022.Enabled = False
    End Sub

    Private Sub NavEX023_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavEX023.LinkClicked
        ' EX023's FormClosed handler sets MainMenu.NavEX023.Enabled back to True. So this link is
        ' off only while that window is open, and closing the window lets it be opened again.
        Dim frm As New EX023
        frm.Show()
        Me.NavEX023.Enabled = False
    End Sub

    Private Sub NavPC001_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC001.LinkClicked
        ' The PC screens use the same guard: the link is disabled right after Show, so this menu
        ' allows only one copy of each.
        Dim frm As New PC001
        frm.Show()
        Me.NavPC001.Enabled = False
    End Sub

    Private Sub NavPC002_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC002.LinkClicked
        Dim frm As New PC002
        frm.Show()
        Me.NavPC002.Enabled = False
    End Sub

    Private Sub NavPC004_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC004.LinkClicked
        Dim frm As New PC004
        frm.Show()
        Me.NavPC004.Enabled = False
    End Sub

    Private Sub NavPC005_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC005.LinkClicked
        Dim frm As New PC005
        frm.Show()
        Me.NavPC005.Enabled = False
    End Sub

    Private Sub NavPCR001_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPCR001.LinkClicked
        ' Unlike the PC screens around it, this report link is not disabled, so several PCR001
        ' windows can be open together.
        Dim frm As New ReportForm("PCR001")
        frm.Show()
    End Sub

    Private Sub NavPC006_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC006.LinkClicked
        Dim frm As New PC006
        frm.Show()
        Me.NavPC006.Enabled = False
    End Sub

    Private Sub NavPC007_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC007.LinkClicked
        Dim frm As New PC007
        frm.Show()
        Me.NavPC007.Enabled = False
    End Sub

    Private Sub NavPC008_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPC008.LinkClicked
        ' The last of the guarded links. Once clicked, PC008 cannot be opened from this menu again
        ' unless something sets NavPC008.Enabled back to True.
        Dim frm As New PC008
        frm.Show()
        Me.NavPC008.Enabled = False
    End Sub

End Class
