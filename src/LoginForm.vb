Imports System.Data.SqlClient

''' <summary>
''' Checks a user id and password against CS_USER. On success it fills the login fields of
''' Configuration and sets AuthenStatus; MainMenu reads them when this form closes.
''' </summary>
Public Class LoginForm

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Configuration.AuthenStatus = False
        TbxPassword.Text = ""
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If TbxUserID.Text.Trim = "" Or TbxPassword.Text = "" Then
            MsgBox("Please enter user id and password")
            Exit Sub
        End If

        Dim sqlconn As SqlConnection = New SqlConnection(Configuration.GetSqlConnString())
        Try
            sqlconn.Open()
            Dim sqlcmd As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandText = "SELECT USER_ID, USER_NAME, MANAGER_FLAG FROM CS_USER WHERE USER_ID = @USER_ID AND PASSWORD = @PASSWORD"
            sqlcmd.Parameters.AddWithValue("@USER_ID", TbxUserID.Text.Trim)
            sqlcmd.Parameters.AddWithValue("@PASSWORD", TbxPassword.Text)
            Dim sqlreader As SqlDataReader = sqlcmd.ExecuteReader
            If sqlreader.Read Then
                Configuration.LoginUser = sqlreader("USER_ID").ToString
                Configuration.LoginName = sqlreader("USER_NAME").ToString
                Configuration.LoginManagerFlag = sqlreader("MANAGER_FLAG").ToString
                Configuration.AuthenStatus = True
            End If
            sqlreader.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        If Configuration.AuthenStatus Then
            Me.Close()
        Else
            MsgBox("Wrong user id or password")
            TbxPassword.Text = ""
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Configuration.AuthenStatus = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' MainMenu closes itself from this form's Closed event when the login is cancelled. Mono keeps
    ''' the other forms disabled until ShowDialog returns, and a disabled form ignores Close, so they
    ''' are enabled again before Closed is raised.
    ''' </summary>
    Protected Overrides Sub OnClosed(ByVal e As System.EventArgs)
        For Each f As Form In Application.OpenForms
            If f IsNot Me Then f.Enabled = True
        Next
        MyBase.OnClosed(e)
    End Sub

End Class
