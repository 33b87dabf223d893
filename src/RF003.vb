''' <summary>
''' Windows form that browses material records in the CS_MATERIAL table by material code and shows
''' one record at a time. Key presses in the code box choose a target code through a lookup function
''' (first, last, next, previous or prefix match), and Search then loads that row into the fields.
''' The screen is cleared before each Search, so a failed lookup leaves it blank. Every query shares
''' SqlConnection1, opening it and closing it in a Finally block, so lookups must run one after
''' another rather than inside each other's open connection.
''' </summary>
Public Class RF003

    ''' <summary>
    ''' Checks the four required boxes in order and stops at the first empty one, focusing it and
    ''' returning False. It returns True only when all four hold text, and whitespace counts as
    ''' filled.
    ''' </summary>
    Private Function DataValidator() As Boolean
        If TbxMAT_CODE.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกรหัสวัสดุ")
            TbxMAT_CODE.Focus()
            DataValidator = False
            Exit Function
        End If
        If TbxMAT_SPEC.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอก Spec")
            TbxMAT_SPEC.Focus()
            DataValidator = False
            Exit Function
        End If
        If TbxMAT_ABV.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกชื่อย่อ")
            TbxMAT_ABV.Focus()
            DataValidator = False
            Exit Function
        End If
        If TbxMAT_THICK.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกความหนา")
            TbxMAT_THICK.Focus()
            DataValidator = False
            Exit Function
        End If

        DataValidator = True
    End Function

    ''' <summary>
    ''' Reorders a dd/MM/yyyy string into yyyy-MM-dd by fixed character positions (day 0-1, month
    ''' 3-4, year 6-9). Empty input returns empty, and any other input must be at least ten
    ''' characters.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then
            Return ""
        End If
        ThaiDate2DBDate = ThaiDate.Substring(6, 4) & "-" & ThaiDate.Substring(3, 2) & "-" & ThaiDate.Substring(0, 2)
    End Function

    ''' <summary>
    ''' Reverses ThaiDate2DBDate by taking year 0-3, month 5-6 and day 8-9 of a yyyy-MM-dd string.
    ''' It has no empty check, so callers must pass at least ten characters.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        DBDate2ThaiDate = DBDate.Substring(8, 2) & "/" & DBDate.Substring(5, 2) & "/" & DBDate.Substring(0, 4)
    End Function

    ''' <summary>
    ''' TbxMAT_CODE is left untouched so the key handler can still read the typed code after
    ''' clearing, and BtnNew_Click clears it separately.
    ''' </summary>
    Private Sub ClearScreen()
        TbxMAT_SPEC.Text = ""
        TbxMAT_ABV.Text = ""
        TbxMAT_THICK.Text = ""
        TbxCANCEL_DATE.Text = ""
        CbxCANCEL_FLAG.Checked = False
        TbxREMARKS.Text = ""
        ChkISO.Checked = False
        ChkRoHS.Checked = False
        ChkSoC.Checked = False
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the row whose code equals Data exactly. An empty Data returns at once, which is how a
    ''' failed lookup (one that returned "") leaves the cleared screen as it is.
    ''' </summary>
    Private Sub Search(ByVal Data As String)
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        If Data = "" Then Exit Sub

        cmd = SqlConnection1.CreateCommand
        ' SQL Server style 103 formats UPDATE_TIME and CANCEL_DATE as dd/mm/yyyy text in the extra
        ' columns UPDATE_D and CANCEL_D, which fill the date boxes below.
        strSQL = "SELECT *,CONVERT(VARCHAR(20),UPDATE_TIME,103) UPDATE_D, CONVERT(VARCHAR(20),CANCEL_DATE,103) CANCEL_D FROM CS_MATERIAL WHERE MAT_CODE = @MAT_CODE"
        cmd.CommandText = strSQL
        cmd.Parameters.AddWithValue("@MAT_CODE", Data)
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                TbxMAT_CODE.Text = CStr(dr.Item("MAT_CODE"))
                TbxMAT_SPEC.Text = IIf(IsDBNull(dr.Item("MAT_SPEC")), "", dr.Item("MAT_SPEC"))
                TbxMAT_ABV.Text = IIf(IsDBNull(dr.Item("MAT_ABV")), "", dr.Item("MAT_ABV"))
                TbxMAT_THICK.Text = IIf(IsDBNull(dr.Item("MAT_THICK")), "", dr.Item("MAT_THICK"))
                TbxCANCEL_DATE.Text = IIf(IsDBNull(dr.Item("CANCEL_D")), "", dr.Item("CANCEL_D"))
                TbxREMARKS.Text = IIf(IsDBNull(dr.Item("REMARKS")), "", dr.Item("REMARKS"))
                ' A logo box is ticked only when its column text is exactly "*". A null column
                ' gives "" from ToString, so it stays unticked.
                ChkISO.Checked = IIf(dr.Item("LOGO_ID1").ToString = "*", True, False)
                ChkRoHS.Checked = IIf(dr.Item("LOGO_ID2").ToString = "*", True, False)
                ChkSoC.Checked = IIf(dr.Item("LOGO_ID3").ToString = "*", True, False)
                ' Any non-null CANCEL_FLAG ticks the box, whatever its value.
                CbxCANCEL_FLAG.Checked = IIf(IsDBNull(dr.Item("CANCEL_FLAG")), False, True)
                TbxUpdateUser.Text = IIf(IsDBNull(dr.Item("USER_ID")), "", dr.Item("USER_ID"))
                TbxUpdateTime.Text = IIf(IsDBNull(dr.Item("UPDATE_D")), "", dr.Item("UPDATE_D"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ " & Data)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Closing here lets the next lookup reopen the shared connection.
            SqlConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lowest code overall. Errors are shown and give "", which Search then ignores.
    ''' </summary>
    Private Function GetTop() As String
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        GetTop = ""

        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE"
        cmd.CommandText = strSQL
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                GetTop = IIf(IsDBNull(dr.Item("MAT_CODE")), "", dr.Item("MAT_CODE"))
            Else
                ' An empty table gives no row, so this shows a message and returns "".
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the next code above InData in sort order and wraps to the lowest code after the last
    ''' one. With codes A, B and C, GetUp("C") finds nothing and falls back to GetTop, which returns
    ''' "A".
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        GetUp = ""

        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE > @MAT_CODE ORDER BY MAT_CODE"
        cmd.CommandText = strSQL
        cmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                GetUp = IIf(IsDBNull(dr.Item("MAT_CODE")), "", dr.Item("MAT_CODE"))
            Else
                GetUp = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On error the function returns "" at once and skips the GetTop fallback. Finally
            ' still closes the connection.
            Exit Function
        Finally
            SqlConnection1.Close()
        End Try
        ' This runs after Finally has closed the connection, so GetTop can open it again. Calling
        ' GetTop inside the Try would try to open a connection that is already open.
        If GetUp = "" Then GetUp = GetTop()
    End Function

    ''' <summary>
    ''' Highest code overall, the counterpart of GetTop. Errors or an empty table show a message and
    ''' return "".
    ''' </summary>
    Private Function GetLess() As String
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        GetLess = ""

        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE DESC"
        cmd.CommandText = strSQL
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                GetLess = IIf(IsDBNull(dr.Item("MAT_CODE")), "", dr.Item("MAT_CODE"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Mirrors GetUp downward. With codes A, B and C, GetDown("A") finds nothing below and wraps to
    ''' GetLess, which returns "C".
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        GetDown = ""

        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE < @MAT_CODE ORDER BY MAT_CODE DESC"
        cmd.CommandText = strSQL
        cmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                GetDown = IIf(IsDBNull(dr.Item("MAT_CODE")), "", dr.Item("MAT_CODE"))
            Else
                GetDown = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Function
        Finally
            SqlConnection1.Close()
        End Try
        If GetDown = "" Then GetDown = GetLess()
    End Function

    ''' <summary>
    ''' Returns the lowest code that starts with InData. For example, "AB" picks "AB01" before
    ''' "AB02". When nothing matches it shows a message and returns "".
    ''' </summary>
    Private Function GetLike(ByVal InData As String) As String
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        GetLike = ""

        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE LIKE @MAT_CODE + '%' ORDER BY MAT_CODE"
        cmd.CommandText = strSQL
        cmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()

            If dr.Read Then
                GetLike = IIf(IsDBNull(dr.Item("MAT_CODE")), "", dr.Item("MAT_CODE"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' True when a row with exactly this code exists. If the query throws, the function returns its
    ''' default value, False.
    ''' </summary>
    Private Function IsExist(ByVal Data As String) As Boolean
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim strSQL As String
        cmd = SqlConnection1.CreateCommand
        strSQL = "SELECT MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE = @MAT_CODE"
        cmd.CommandText = strSQL
        cmd.Parameters.AddWithValue("@MAT_CODE", Data)
        Try
            SqlConnection1.Open()
            dr = cmd.ExecuteReader()
            If dr.Read() Then
                IsExist = True
            Else
                IsExist = False
            End If
        Catch ex As Exception

        Finally
            SqlConnection1.Close()
        End Try
    End Function

    Private Sub RF003_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before any query, because every lookup opens SqlConnection1 with this
        ' connection string.
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString()
        ClearScreen()
    End Sub

    ''' <summary>
    ''' PageUp moves to higher codes and PageDown to lower ones, both wrapping at the ends. Enter
    ''' does a prefix search. In every case an empty code box starts from the first or last record.
    ''' </summary>
    Private Sub TbxMAT_CODE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxMAT_CODE.KeyUp
        If e.KeyData = Keys.PageUp Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetTop())
            Else
                ClearScreen()
                Search(GetUp(TbxMAT_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetLess())
            Else
                ClearScreen()
                Search(GetDown(TbxMAT_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetTop())
            Else
                ClearScreen()
                ' Only the Enter path trims the typed code. The PageUp and PageDown paths pass it
                ' as typed to the greater-than or less-than comparisons.
                Search(GetLike(TbxMAT_CODE.Text.Trim))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the code box as well, which ClearScreen does not do, so a new code can be typed from
    ''' scratch.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ClearScreen()
        TbxMAT_CODE.Text = ""
        TbxMAT_CODE.Focus()
    End Sub
End Class
