' A Windows Forms screen that looks up rows of the CS_MATERIAL table by material code and shows
' their fields in text boxes. Keys pressed in the code box call a lookup function (lowest,
' highest, next, previous or prefix match), and Search then loads the chosen row into the form.
' Every database helper shares SqlConnection1, opening it and closing it in its own Finally block,
' so the helpers must run one after another and never while another holds the connection open. The
' connection string is set on Load, before any lookup can run.
Imports System.Data.SqlClient

Public Class RF004

#Region " Script Code Generate Procedure "

    ''' <summary>
    ''' Checks six boxes in a fixed order and stops at the first empty one, showing a message,
    ''' moving focus there and returning False. A box holding only spaces passes, and the cancel
    ''' date and remarks boxes are not checked.
    ''' </summary>
    Private Function DataValidator() As Boolean
        If TbxMAT_CODE.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกรหัสวัสดุ")
            TbxMAT_CODE.Focus()
            Return False
        End If
        If TbxMAT_KIND.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกชนิด")
            TbxMAT_KIND.Focus()
            Return False
        End If
        If TbxMAT_TYPE.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกประเภท")
            TbxMAT_TYPE.Focus()
            Return False
        End If
        If TbxMAT_SPEC.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอก Spec")
            TbxMAT_SPEC.Focus()
            Return False
        End If
        If TbxMAT_ABV.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกชื่อย่อ")
            TbxMAT_ABV.Focus()
            Return False
        End If
        If TbxMAT_THICK.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกความหนา")
            TbxMAT_THICK.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Turns a dd/mm/yyyy string into yyyy-mm-dd by position: characters 6-9 become the year, 3-4
    ''' the month and 0-1 the day. Empty input gives empty output, and an input shorter than 10
    ''' characters makes Substring throw.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then Return ""
        Return ThaiDate.Substring(6, 4) & "-" & ThaiDate.Substring(3, 2) & "-" & ThaiDate.Substring(0, 2)
    End Function

    ''' <summary>
    ''' Reverse of ThaiDate2DBDate: it takes characters 8-9, 5-6 and 0-3 of a yyyy-mm-dd string. It
    ''' has no empty check, so any input under 10 characters throws.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Return DBDate.Substring(8, 2) & "/" & DBDate.Substring(5, 2) & "/" & DBDate.Substring(0, 4)
    End Function


    ''' <summary>
    ''' Leaves TbxMAT_CODE as it is, so the key handlers can clear the screen and still read the
    ''' current code to move from it.
    ''' </summary>
    Private Sub ClearScreen()
        TbxMAT_KIND.Text = ""
        TbxMAT_TYPE.Text = ""
        TbxMAT_SPEC.Text = ""
        TbxMAT_ABV.Text = ""
        TbxMAT_THICK.Text = ""
        TbxCANCEL_DATE.Text = ""
        CbxCANCEL_FLAG.Checked = False
        TbxREMARKS.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub
    Private Sub Search(ByVal Data As String)
        ' The lookup functions return "" when nothing is found or the query fails, so this exits
        ' without a further message and leaves the screen as ClearScreen left it.
        If Data = "" Then Exit Sub

        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        ' Style 103 in CONVERT gives dd/mm/yyyy text, which is read below as UPDATE_D and CANCEL_D
        ' in place of the raw datetime columns.
        Dim SearchStr As String = "SELECT *,CONVERT(VARCHAR(20),UPDATE_TIME,103) UPDATE_D, CONVERT(VARCHAR(20),CANCEL_DATE,103) CANCEL_D FROM CS_MATERIAL WHERE MAT_CODE = @MAT_CODE"
        SqlCmd.CommandText = SearchStr
        SqlCmd.Parameters.AddWithValue("@MAT_CODE", Data)
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                TbxMAT_CODE.Text = SqlReader("MAT_CODE")
                TbxMAT_KIND.Text = IIf(IsDBNull(SqlReader("MAT_KIND")), "", SqlReader("MAT_KIND"))
                TbxMAT_TYPE.Text = IIf(IsDBNull(SqlReader("MAT_TYPE")), "", SqlReader("MAT_TYPE"))
                TbxMAT_SPEC.Text = IIf(IsDBNull(SqlReader("MAT_SPEC")), "", SqlReader("MAT_SPEC"))
                TbxMAT_ABV.Text = IIf(IsDBNull(SqlReader("MAT_ABV")), "", SqlReader("MAT_ABV"))
                TbxMAT_THICK.Text = IIf(IsDBNull(SqlReader("MAT_THICK")), "", SqlReader("MAT_THICK"))
                TbxCANCEL_DATE.Text = IIf(IsDBNull(SqlReader("CANCEL_D")), "", SqlReader("CANCEL_D"))
                TbxREMARKS.Text = IIf(IsDBNull(SqlReader("REMARKS")), "", SqlReader("REMARKS"))
                ' The box is ticked whenever CANCEL_FLAG holds any non-null value, so a stored 0
                ' also ticks it.
                CbxCANCEL_FLAG.Checked = IIf(IsDBNull(SqlReader("CANCEL_FLAG")), False, True)
                TbxUpdateUser.Text = IIf(IsDBNull(SqlReader("USER_ID")), "", SqlReader("USER_ID"))
                TbxUpdateTime.Text = IIf(IsDBNull(SqlReader("UPDATE_D")), "", SqlReader("UPDATE_D"))
            Else
                ' Reached only when a code returned by a lookup has no row by the time this query
                ' runs.
                MessageBox.Show("ไม่พบข้อมูลนี้ " & Data)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Closing here frees the shared connection for the next helper; the open reader is not
            ' used after this point.
            SqlConnection1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the lowest code. When the table is empty it returns "" after a message; on error it
    ''' shows the error and returns "".
    ''' </summary>
    Private Function GetTop() As String
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        Dim SearchStr As String = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE"
        Dim Result As String = ""

        SqlCmd.CommandText = SearchStr
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                ' Rows are sorted ascending, so the first row read holds the lowest code.
                Result = IIf(IsDBNull(SqlReader("MAT_CODE")), "", SqlReader("MAT_CODE"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try

        Return Result
    End Function

    Private Function GetUp(ByVal InData As String) As String
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        Dim SearchStr As String = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE > @MAT_CODE ORDER BY MAT_CODE"
        Dim Result As String = ""

        SqlCmd.CommandText = SearchStr
        SqlCmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                Result = IIf(IsDBNull(SqlReader("MAT_CODE")), "", SqlReader("MAT_CODE"))
            Else
                Result = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On error this returns straight away without wrapping, and Finally still closes the
            ' connection.
            Return ""
        Finally
            ' The connection must be closed before GetTop runs below, because GetTop opens the
            ' same connection object.
            SqlConnection1.Close()
        End Try
        ' Past the last code this wraps round to the first code. For
        ' example, with A, B and C stored, PageUp from C shows A.
        If Result = "" Then Result = GetTop()
        Return Result
    End Function

    Private Function GetLess() As String
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        ' Sorted descending, so this returns the highest code and is what PageDown uses when the
        ' code box is empty or GetDown wraps.
        Dim SearchStr As String = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE DESC"
        Dim Result As String = ""

        SqlCmd.CommandText = SearchStr
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                Result = IIf(IsDBNull(SqlReader("MAT_CODE")), "", SqlReader("MAT_CODE"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try

        Return Result
    End Function

    Private Function GetDown(ByVal InData As String) As String
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        Dim SearchStr As String = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE < @MAT_CODE ORDER BY MAT_CODE DESC"
        Dim Result As String = ""

        SqlCmd.CommandText = SearchStr
        SqlCmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                Result = IIf(IsDBNull(SqlReader("MAT_CODE")), "", SqlReader("MAT_CODE"))
            Else
                Result = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' As in GetUp, an error skips the wrap to GetLess.
            Return ""
        Finally
            SqlConnection1.Close()
        End Try
        ' Mirror of GetUp: below the first code this wraps to the last
        ' code.
        If Result = "" Then Result = GetLess()
        Return Result
    End Function

    Private Function GetLike(ByVal InData As String) As String
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        ' Prefix match ordered by code, so when several codes match, the lowest is returned and
        ' an exact code comes first. A % or _ typed by the user acts as a wildcard.
        Dim SearchStr As String = "SELECT TOP 1 MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE LIKE @MAT_CODE + '%' ORDER BY MAT_CODE"
        Dim Result As String = ""

        SqlCmd.CommandText = SearchStr
        SqlCmd.Parameters.AddWithValue("@MAT_CODE", InData)
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                Result = IIf(IsDBNull(SqlReader("MAT_CODE")), "", SqlReader("MAT_CODE"))
            Else
                ' After this message the function returns "", so Search exits and the screen stays
                ' cleared.
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Returns True when a row with exactly this code exists. The Return inside Try still runs
    ''' Finally, so the connection is closed. The Catch is empty, so an error falls through and the
    ''' function returns Boolean's default, False.
    ''' </summary>
    Private Function IsExist(ByVal Data As String) As Boolean
        Dim SqlCmd As SqlCommand = SqlConnection1.CreateCommand
        Dim SearchStr As String = "SELECT MAT_CODE FROM CS_MATERIAL WHERE MAT_CODE = @MAT_CODE"
        SqlCmd.CommandText = SearchStr
        SqlCmd.Parameters.AddWithValue("@MAT_CODE", Data)
        Try
            SqlConnection1.Open()
            Dim SqlReader As SqlDataReader = SqlCmd.ExecuteReader()
            If SqlReader.Read Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        Finally
            SqlConnection1.Close()
        End Try
    End Function

#End Region

    ''' <summary>
    ''' The connection string must be set before any lookup, because each helper opens
    ''' SqlConnection1 without setting it.
    ''' </summary>
    Private Sub RF004_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString()
        ClearScreen()
    End Sub

    ''' <summary>
    ''' With an empty code box, PageUp and Enter show the lowest code and PageDown shows the
    ''' highest. Otherwise PageUp moves to the next code, PageDown to the previous one, and Enter to
    ''' the first code starting with the typed text. Each branch clears the screen first, so a
    ''' failed lookup leaves only the code box filled.
    ''' </summary>
    Private Sub TbxMAT_CODE_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxMAT_CODE.KeyUp
        If e.KeyData = Keys.PageUp Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetTop)
            Else
                ClearScreen()
                Search(GetUp(TbxMAT_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetLess)
            Else
                ClearScreen()
                Search(GetDown(TbxMAT_CODE.Text))
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxMAT_CODE.Text = "" Then
                ClearScreen()
                Search(GetTop)
            Else
                ClearScreen()
                ' Only the Enter search trims the text. PageUp and PageDown compare the code
                ' exactly as typed, so trailing spaces change where they land.
                Search(GetLike(TbxMAT_CODE.Text.Trim))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also empties the code box, which ClearScreen leaves alone, so the form is ready for a new
    ''' code.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ClearScreen()
        TbxMAT_CODE.Text = ""
        TbxMAT_CODE.Focus()
    End Sub

End Class
