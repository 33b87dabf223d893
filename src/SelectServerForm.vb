''' <summary>
''' Lets the user pick one database server from an INI file and loads its settings into
''' Configuration. On load it lists each section's DESCRIPTION, either for sections 1 to
''' DATABASE_COUNT or for the section numbers in FiltedServerList. The select button maps the chosen
''' row back to a section number in the same way, fills Configuration and then closes the form. Both
''' inipath and FiltedServerList must be set before the form loads.
''' </summary>
Public Class SelectServerForm
    Public inipath As String
    Public FiltedServerList As ArrayList
    Private Sub SelectServerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim maxindex As Integer
        Dim config As New IniFile(inipath)
        maxindex = Val(config.GetString("GENERAL", "DATABASE_COUNT", "5"))
        If FiltedServerList.Count = 0 Then
            For idx As Integer = 1 To maxindex
                ' Section names are padded to two digits, so idx 3 reads DATABASE_03.
                ServerListBox.Items.Add(config.GetString("DATABASE_" & idx.ToString("00"), "DESCRIPTION", ""))
            Next
        Else
            For Each cidx As Integer In FiltedServerList
                ServerListBox.Items.Add(config.GetString("DATABASE_" & cidx.ToString("00"), "DESCRIPTION", ""))
            Next
        End If
       
    End Sub

    Private Sub BtnSelect_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        If ServerListBox.SelectedIndex <> -1 Then 'เมื่อมีค่า == ถูกต้อง 
            Dim config As New IniFile(inipath)
            Dim idx As Integer
            If FiltedServerList.Count > 0 Then
                ' With a filter of {2,5}, selecting the second row gives section 5.
                idx = FiltedServerList(ServerListBox.SelectedIndex)
            Else
                ' Without a filter, rows start at section 1, so row 0 maps to DATABASE_01.
                idx = ServerListBox.SelectedIndex + 1
            End If

            Configuration.CFDescription = config.GetString("DATABASE_" & idx.ToString("00"), "DESCRIPTION", "-")
            Configuration.CFDataSource = config.GetString("DATABASE_" & idx.ToString("00"), "DATASOURCE", "XXX")
            Configuration.CFDatabase = config.GetString("DATABASE_" & idx.ToString("00"), "DATABASE_ACCOUNT", "XXX")
            Configuration.CFFactoryDatabase = config.GetString("DATABASE_" & idx.ToString("00"), "DATABASE_FACTORY", "XXX")
            Configuration.CFUser = config.GetString("DATABASE_" & idx.ToString("00"), "SQLUSER", "XXX")
            Configuration.CFPasswd = config.GetString("DATABASE_" & idx.ToString("00"), "SQLPASSWD", "<SQL_PASSWORD>")

            'ปิด Form ได้เลย ไม่ต้อง Show Login Database จบ
            [Global].FillCFBranchCodeBranchName()
            Me.Close()
        Else
            MsgBox("กรุณาเลือก Server ก่อน")
        End If

    End Sub

    Private Sub BtnExit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        End
    End Sub
End Class
