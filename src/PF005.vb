' Shows one finished-goods record on the form, keyed by pack number, and lets the user move
' between records from the pack-number box. A key press in that box picks a pack number through
' one of the lookup functions: first, last, next, previous or prefix match. The form is then
' cleared, and Search loads that record's columns into the controls. Every query opens and closes
' the one shared SqlConnection1 itself, so calls run one after another and never overlap on it.
' The load handler must set the connection string before any lookup runs.
Imports System.Data.SqlClient

Partial Public Class PF005
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reorders a DD/MM/YYYY string into YYYY-MM-DD by fixed character positions. An empty string
    ''' returns empty. Any other string shorter than 10 characters throws from Substring.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then
            Return ""
        Else
            Return ThaiDate.Substring(6, 4) & "-" & ThaiDate.Substring(3, 2) & "-" & ThaiDate.Substring(0, 2)
        End If
    End Function

    ''' <summary>
    ''' Does the reverse by position, reading the YYYY-MM-DD prefix and ignoring anything after
    ''' character 10. There is no empty check, so an empty or short string throws.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Return DBDate.Substring(8, 2) & "/" & DBDate.Substring(5, 2) & "/" & DBDate.Substring(0, 4)
    End Function

    ''' <summary>
    ''' Resets every field except TbxPACK_NO. The typed key therefore survives, and the key handler
    ''' can still read it after clearing.
    ''' </summary>
    Private Sub ClearScreen()
        TbxGRADE.Text = ""
        TbxORDER_NO.Text = ""
        TbxCONTRACT_NO.Text = ""
        TbxDUE_DATE.Text = ""
        TbxCOIL_NO.Text = ""
        TbxIN_MC.Text = ""
        TbxPART_CODE.Text = ""
        TbxCUST_CODE.Text = ""
        TbxSKID_SIZE.Text = ""
        TbxIN_DATE.Text = ""
        TbxIN_NO.Text = ""
        TbxIN_TYPE.Text = ""
        CbxIN_FLAG.Checked = False
        TbxMAT_CODE.Text = ""
        TbxMAT_SPEC.Text = ""
        TbxSIZE.Text = ""
        TbxOD.Text = ""
        TbxID.Text = ""
        TbxST_AREA.Text = ""
        TbxIN_QTY.Text = ""
        TbxIN_WT.Text = ""
        TbxOUT_QTY.Text = ""
        TbxOUT_WT.Text = ""
        TbxREMAIN_QTY.Text = ""
        TbxREMAIN_WT.Text = ""
        TbxOUT_DATE.Text = ""
        TbxOUT_NO.Text = ""
        CbxOUT_FLAG.Checked = False
        TbxOUT_MC.Text = ""
        TbxOUT_TYPE.Text = ""
        TbxREMARK.Text = ""
        CbxCONSIGN_FLAG.Checked = False
        TbxNEW_MAT.Text = ""
        TbxNEW_SPEC.Text = ""
        TbxNEW_SIZE.Text = ""
        CbxNEW_FLAG.Checked = False
        CbxCHGSPEC_FLAG.Checked = False
        TbxNEW_QTY.Text = ""
        TbxNEW_WT.Text = ""
        TbxWH_CODE.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    ''' <summary>
    ''' An empty key returns at once and leaves the screen as it is. That happens whenever a lookup
    ''' function found nothing or hit an error. Only the first returned row is read.
    ''' </summary>
    Private Sub Search(ByVal Data As String)
        If Data = "" Then
            Exit Sub
        End If
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        ' Dates come back as text through style 103, which is dd/mm/yyyy, so they drop straight
        ' into text boxes. The *= operator is the old outer-join form, so a pack whose mat_code
        ' has no material row still comes back, with mat_spec null.
        str = "  select fg.pack_no   , fg.grade, fg.mat_no   , fg.order_no, fg.contract_no, convert(varchar(10),fg.due_date,103) due_date   , fg.coil_no, fg.in_mc, fg.part_code   , fg.cust_code, fg.skid_size, convert(varchar(10),fg.in_date,103) in_date   , fg.in_no, fg.in_type, fg.in_flag   , fg.mat_code, m.mat_spec, fg.size   , fg.od, fg.id   , fg.in_qty, fg.in_wt, fg.st_area   , fg.out_qty, fg.out_wt   , fg.remain_qty, fg.remain_wt, convert(varchar(10),fg.out_date,103) out_date   , fg.out_no, fg.out_flag, fg.out_mc   , fg.out_type, fg.consign_flag   , fg.remark   , fg.chgspec_flag, fg.split_flag   , fg.new_mat, fg.new_spec, fg.new_size, fg.new_qty, fg.new_wt, fg.new_flag   , fg.wh_code   , fg.user_id, convert(varchar(30),fg.update_time,103) update_time   , fg.cancel_flag   from CS_Finish_Goods fg, CS_Material m   where fg.pack_no =  @Data    and fg.mat_code *= m.mat_code "
        cmd.CommandText = str
        cmd.Parameters.AddWithValue("@Data", Data)
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                ' No null check is needed here, because the row matched the non-empty key
                ' parameter.
                TbxPACK_NO.Text = red("pack_no")
                TbxGRADE.Text = IIf(IsDBNull(red("grade")), "", red("grade"))
                TbxORDER_NO.Text = IIf(IsDBNull(red("order_no")), "", red("order_no"))
                TbxCONTRACT_NO.Text = IIf(IsDBNull(red("contract_no")), "", red("contract_no"))
                TbxDUE_DATE.Text = IIf(IsDBNull(red("due_date")), "", red("due_date"))
                TbxCOIL_NO.Text = IIf(IsDBNull(red("coil_no")), "", red("coil_no"))
                TbxIN_MC.Text = IIf(IsDBNull(red("in_mc")), "", red("in_mc"))
                TbxPART_CODE.Text = IIf(IsDBNull(red("part_code")), "", red("part_code"))
                TbxCUST_CODE.Text = IIf(IsDBNull(red("cust_code")), "", red("cust_code"))
                TbxSKID_SIZE.Text = IIf(IsDBNull(red("skid_size")), "", red("skid_size"))
                TbxIN_DATE.Text = IIf(IsDBNull(red("in_date")), "", red("in_date"))
                TbxIN_NO.Text = IIf(IsDBNull(red("in_no")), "", red("in_no"))
                TbxIN_TYPE.Text = IIf(IsDBNull(red("in_type")), "", red("in_type"))
                ' Each flag box is ticked whenever its column is non-null, whatever the stored
                ' value; for example, a stored 0 still ticks the box.
                CbxIN_FLAG.Checked = IIf(IsDBNull(red("in_flag")), False, True)
                TbxMAT_CODE.Text = IIf(IsDBNull(red("mat_code")), "", red("mat_code"))
                TbxMAT_SPEC.Text = IIf(IsDBNull(red("mat_spec")), "", red("mat_spec"))
                TbxSIZE.Text = IIf(IsDBNull(red("size")), "", red("size"))
                TbxOD.Text = IIf(IsDBNull(red("od")), "", red("od"))
                TbxID.Text = IIf(IsDBNull(red("id")), "", red("id"))
                TbxST_AREA.Text = IIf(IsDBNull(red("st_area")), "", red("st_area"))
                TbxIN_QTY.Text = IIf(IsDBNull(red("in_qty")), "", red("in_qty"))
                TbxIN_WT.Text = IIf(IsDBNull(red("in_wt")), "", red("in_wt"))
                TbxOUT_QTY.Text = IIf(IsDBNull(red("out_qty")), "", red("out_qty"))
                TbxOUT_WT.Text = IIf(IsDBNull(red("out_wt")), "", red("out_wt"))
                TbxREMAIN_QTY.Text = IIf(IsDBNull(red("remain_qty")), "", red("remain_qty"))
                TbxREMAIN_WT.Text = IIf(IsDBNull(red("remain_wt")), "", red("remain_wt"))
                TbxOUT_DATE.Text = IIf(IsDBNull(red("out_date")), "", red("out_date"))
                TbxOUT_NO.Text = IIf(IsDBNull(red("out_no")), "", red("out_no"))
                CbxOUT_FLAG.Checked = IIf(IsDBNull(red("out_flag")), False, True)
                TbxOUT_MC.Text = IIf(IsDBNull(red("out_mc")), "", red("out_mc"))
                TbxOUT_TYPE.Text = IIf(IsDBNull(red("out_type")), "", red("out_type"))
                TbxREMARK.Text = IIf(IsDBNull(red("remark")), "", red("remark"))
                CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(red("consign_flag")), False, True)
                TbxNEW_MAT.Text = IIf(IsDBNull(red("new_mat")), "", red("new_mat"))
                TbxNEW_SPEC.Text = IIf(IsDBNull(red("new_spec")), "", red("new_spec"))
                TbxNEW_SIZE.Text = IIf(IsDBNull(red("new_size")), "", red("new_size"))
                CbxNEW_FLAG.Checked = IIf(IsDBNull(red("new_flag")), False, True)
                CbxCHGSPEC_FLAG.Checked = IIf(IsDBNull(red("chgspec_flag")), False, True)
                TbxNEW_QTY.Text = IIf(IsDBNull(red("new_qty")), "", red("new_qty"))
                TbxNEW_WT.Text = IIf(IsDBNull(red("new_wt")), "", red("new_wt"))
                TbxWH_CODE.Text = IIf(IsDBNull(red("wh_code")), "", red("wh_code"))
                TbxUpdateUser.Text = IIf(IsDBNull(red("user_id")), "", red("user_id"))
                TbxUpdateTime.Text = IIf(IsDBNull(red("update_time")), "", red("update_time"))
            Else
                ' The message names the key that was searched, and the already cleared fields stay
                ' blank.
                MessageBox.Show("ไม่พบข้อมูลนี้ " & Data)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' Runs after both success and error, so the next lookup can open the shared connection
            ' again.
            SqlConnection1.Close()
        End Try
    End Sub

    Private Function GetTop() As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        ' Used as the starting point and as the wrap-around target for paging up. Any exception is
        ' shown, leaving "".
        str = "SELECT TOP 1 fg.pack_no from CS_Finish_Goods fg, CS_Material m where fg.mat_code *= m.mat_code ORDER BY fg.pack_no"
        ' Stays empty if the table has no rows or the query fails. Search then does nothing.
        GetTop = ""
        cmd.CommandText = str
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                GetTop = IIf(IsDBNull(red("pack_no")), "", red("pack_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns the next higher pack number and wraps to the first when InData is already the
    ''' highest. With keys A1, A2 and A3, GetUp("A2") gives "A3". GetUp("A3") finds nothing, so
    ''' GetTop supplies "A1".
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        str = "SELECT TOP 1 fg.pack_no from CS_Finish_Goods fg, CS_Material m where fg.mat_code *= m.mat_code and fg.pack_no > @InData ORDER BY fg.pack_no"
        GetUp = ""
        cmd.CommandText = str
        cmd.Parameters.AddWithValue("@InData", InData)
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                GetUp = IIf(IsDBNull(red("pack_no")), "", red("pack_no"))
            Else
                GetUp = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ' After an error this returns "" without trying the wrap-around. The Finally block
            ' still closes the connection first.
            Exit Function
        Finally
            SqlConnection1.Close()
        End Try
        ' The wrap check runs only after the connection is closed, because GetTop opens the same
        ' connection again.
        If GetUp = "" Then
            GetUp = GetTop()
        End If
    End Function

    ''' <summary>
    ''' Returns the highest pack number. PageDown uses it on an empty box, and GetDown uses it as
    ''' its wrap target.
    ''' </summary>
    Private Function GetLess() As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        str = "SELECT TOP 1 fg.pack_no from CS_Finish_Goods fg, CS_Material m where fg.mat_code *= m.mat_code ORDER BY fg.pack_no DESC"
        GetLess = ""
        cmd.CommandText = str
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                GetLess = IIf(IsDBNull(red("pack_no")), "", red("pack_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Mirrors GetUp in the other direction. With keys A1, A2 and A3, GetDown("A1") finds nothing
    ''' below and wraps to "A3" through GetLess.
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        str = "SELECT TOP 1 fg.pack_no from CS_Finish_Goods fg, CS_Material m where fg.mat_code *= m.mat_code and fg.pack_no < @InData ORDER BY fg.pack_no DESC"
        GetDown = ""
        cmd.CommandText = str
        cmd.Parameters.AddWithValue("@InData", InData)
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                GetDown = IIf(IsDBNull(red("pack_no")), "", red("pack_no"))
            Else
                GetDown = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Exit Function
        Finally
            SqlConnection1.Close()
        End Try
        If GetDown = "" Then
            GetDown = GetLess()
        End If
    End Function

    Private Function GetLike(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand
        Dim str As String
        ' The percent sign is appended on the server side, so "A" returns the smallest pack number
        ' starting with A. Any % or _ the user types is inside the LIKE pattern and still acts as
        ' a wildcard.
        str = "SELECT TOP 1 fg.pack_no from CS_Finish_Goods fg, CS_Material m where fg.mat_code *= m.mat_code and fg.pack_no LIKE @InData + '%' ORDER BY fg.pack_no"
        GetLike = ""
        cmd.CommandText = str
        cmd.Parameters.AddWithValue("@InData", InData)
        Try
            SqlConnection1.Open()
            Dim red As SqlDataReader = cmd.ExecuteReader
            If red.Read Then
                GetLike = IIf(IsDBNull(red("pack_no")), "", red("pack_no"))
            Else
                ' When no pack number starts with the text, a message appears and "" is returned,
                ' so the following Search leaves the form blank.
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    Private Sub PF005_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before any query, since every lookup uses SqlConnection1.
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString
        ClearScreen()
    End Sub

    ''' <summary>
    ''' PageUp moves to higher pack numbers and PageDown to lower ones, each wrapping at the ends.
    ''' Enter does a prefix search. With an empty box, PageUp and Enter start at the first record
    ''' and PageDown at the last. The form is cleared before the lookup, so a miss leaves only the
    ''' typed key showing.
    ''' </summary>
    Private Sub TbxPACK_NO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxPACK_NO.KeyUp
        If e.KeyData = Keys.PageUp Then
            If TbxPACK_NO.Text = "" Then
                ClearScreen()
                Search(GetTop())
            Else
                ClearScreen()
                Search(GetUp(TbxPACK_NO.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxPACK_NO.Text = "" Then
                ClearScreen()
                Search(GetLess())
            Else
                ClearScreen()
                Search(GetDown(TbxPACK_NO.Text))
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxPACK_NO.Text = "" Then
                ClearScreen()
                Search(GetTop)
            Else
                ClearScreen()
                ' Only Enter trims the text. PageUp and PageDown compare the box contents
                ' untrimmed, so surrounding spaces change where they land.
                Search(GetLike(TbxPACK_NO.Text.Trim))
            End If
        End If
    End Sub
End Class
