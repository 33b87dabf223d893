' Shows one CS_DO row, with customer details from CS_Customer, in the form's boxes. The row is
' found either by do_no through TbxDO_NO or by vat_no through TbxVAT_NO. Each key box's KeyUp
' handler first clears the screen, then asks a Get* function for a key value (first, last, next,
' previous or first prefix match). It passes that value to Search or Search_VAT, which fills every
' field and enables BtnUpdate. Every database call opens the shared SqlConnection1 and closes it
' in Finally, so calls run one after another and need the connection string that Load sets.
Imports System
Imports Microsoft.VisualBasic
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.SqlClient
Public Class PF006

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#Region " Function&Method "
    ''' <summary>
    ''' Returns False with a message box when TbxDO_NO is empty, True otherwise; it checks only that
    ''' one box.
    ''' </summary>
    Private Function DataValidator() As Boolean

        If TbxDO_NO.Text = "" Then
            MessageBox.Show("ยังไม่ได้กรอกรหัสลูกค้า")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Reorders a dd/mm/yyyy string into yyyy-mm-dd by fixed positions: characters 6 to 9 are taken
    ''' as the year, 3 to 4 as the month and 0 to 1 as the day. Empty input returns empty; a
    ''' non-empty string shorter than ten characters makes Substring throw
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then Return ""
        Return ThaiDate.Substring(6, 4) + "-" + ThaiDate.Substring(3, 2) + "-" + ThaiDate.Substring(0, 2)
    End Function

    ''' <summary>
    ''' The reverse of ThaiDate2DBDate: characters 8 to 9 become the day, 5 to 6 the month and 0 to
    ''' 3 the year, so a yyyy-mm-dd string becomes dd/mm/yyyy. There is no empty check here, so an
    ''' empty or short string throws.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Return DBDate.Substring(8, 2) + "/" + DBDate.Substring(5, 2) + "/" + DBDate.Substring(0, 4)
    End Function

    ''' <summary>
    ''' Resets the display fields and disables BtnUpdate, so nothing from the previous record stays
    ''' on screen if the next lookup finds nothing. TbxDO_NO and TbxVAT_NO are not touched, so the
    ''' key the user typed survives until Search or Search_VAT overwrites it.
    ''' </summary>
    Private Sub ClearScreen()
        CbxCONSIGN_FLAG.Checked = False
        CbxDO_FLAG.Checked = False
        CbxINV_FLAG.Checked = False
        CbxSERVICE_FLAG.Checked = False
        TbxDO_TYPE.Text = ""
        TbxDO_DATE.Text = ""
        TbxOUT_DATE.Text = ""
        TbxCUST_CODE.Text = ""
        TbxCONTRACT_NO.Text = ""
        TbxORDER_NO.Text = ""
        TbxCREDIT.Text = ""
        TbxDUE_DATE.Text = ""
        CbxTRAN_FLAG.Checked = False
        TbxCUST_NAME.Text = ""
        TbxADDRESS1.Text = ""
        TbxADDRESS2.Text = ""
        TbxSALEMAN.Text = ""
        TbxREMARKS.Text = ""
        TbxSEND_REM.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        ' BtnUpdate is turned back on only after a successful read in Search or Search_VAT.
        BtnUpdate.Enabled = False
    End Sub

    ''' <summary>
    ''' Loads the row whose do_no equals Data and copies each column into its box. An empty Data
    ''' returns at once; this is how an empty result from a Get* function ends the chain with the
    ''' screen left cleared.
    ''' </summary>
    Private Sub Search(ByVal Data As String)
        If Data = "" Then Exit Sub

        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        ' Dates come back as text already formatted by SQL Server: style 103 gives dd/mm/yyyy and
        ' style 0 gives the mon dd yyyy hh:miAM form for update_time. The *= operator is a left
        ' outer join, so a CS_DO row with no matching customer is still returned, with null
        ' customer columns.
        Dim strSQL As String = "  select d.do_no, d.vat_no " & _
                               "  , d.do_flag, d.inv_flag, d.consign_flag, d.service_flag, d.tran_flag " & _
                               "  , d.do_type  " & _
                               "  , convert(varchar(10),d.do_date,103) do_date, convert(varchar(10),d.out_date,103) out_date, d.cust_code " & _
                               "  , d.contract_no, d.order_no, c.credit  " & _
                               "  , convert(varchar(10),d.due_date,103) due_date  " & _
                               "  , c.cust_name, c.address1, c.address2  " & _
                               "  , d.saleman, d.remarks remark, d.send_rem  " & _
                               "  , d.user_id, convert(varchar(30),d.update_time,0) update_time  " & _
                               "  , d.cancel_flag  " & _
                               "  from CS_Customer c, CS_DO d  " & _
                               "  where d.cust_code *= c.cust_code " & _
                               "     and d.do_no = @Data"


        Comm.CommandText = strSQL
        ' The key is passed as a parameter, not concatenated into the SQL text.
        Comm.Parameters.AddWithValue("@Data", Data)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            ' Only the first row read is used; if several rows share the key, the rest are
            ' ignored.
            If READER.Read = True Then
                TbxDO_NO.Text = READER.Item("do_no").ToString
                TbxVAT_NO.Text = READER.Item("vat_no").ToString
                ' Each flag check box is ticked when its column is non-null, whatever value it
                ' holds; only a database null leaves it clear.
                CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(READER.Item("consign_flag")), False, True)
                CbxDO_FLAG.Checked = IIf(IsDBNull(READER.Item("do_flag")), False, True)
                CbxINV_FLAG.Checked = IIf(IsDBNull(READER.Item("inv_flag")), False, True)
                CbxSERVICE_FLAG.Checked = IIf(IsDBNull(READER.Item("service_flag")), False, True)
                ' Null columns become empty strings. IIf evaluates both arguments before choosing,
                ' so the column is read even when it is null, and the empty string is then picked.
                TbxDO_TYPE.Text = IIf(IsDBNull(READER.Item("do_type")), "", READER.Item("do_type"))
                TbxDO_DATE.Text = IIf(IsDBNull(READER.Item("do_date")), "", READER.Item("do_date"))
                TbxOUT_DATE.Text = IIf(IsDBNull(READER.Item("out_date")), "", READER.Item("out_date"))
                TbxCUST_CODE.Text = IIf(IsDBNull(READER.Item("cust_code")), "", READER.Item("cust_code"))
                TbxCONTRACT_NO.Text = IIf(IsDBNull(READER.Item("contract_no")), "", READER.Item("contract_no"))
                TbxORDER_NO.Text = IIf(IsDBNull(READER.Item("order_no")), "", READER.Item("order_no"))
                TbxCREDIT.Text = IIf(IsDBNull(READER.Item("credit")), "", READER.Item("credit"))
                TbxDUE_DATE.Text = IIf(IsDBNull(READER.Item("due_date")), "", READER.Item("due_date"))
                CbxTRAN_FLAG.Checked = IIf(IsDBNull(READER.Item("tran_flag")), False, True)
                TbxCUST_NAME.Text = IIf(IsDBNull(READER.Item("cust_name")), "", READER.Item("cust_name"))
                TbxADDRESS1.Text = IIf(IsDBNull(READER.Item("address1")), "", READER.Item("address1"))
                TbxADDRESS2.Text = IIf(IsDBNull(READER.Item("address2")), "", READER.Item("address2"))
                TbxSALEMAN.Text = IIf(IsDBNull(READER.Item("saleman")), "", READER.Item("saleman"))
                TbxREMARKS.Text = IIf(IsDBNull(READER.Item("remark")), "", READER.Item("remark"))
                TbxSEND_REM.Text = IIf(IsDBNull(READER.Item("send_rem")), "", READER.Item("send_rem"))
                TbxUpdateUser.Text = IIf(IsDBNull(READER.Item("user_id")), "", READER.Item("user_id"))
                TbxUpdateTime.Text = IIf(IsDBNull(READER.Item("update_time")), "", READER.Item("update_time"))

                BtnUpdate.Enabled = True
            Else
                ' When nothing matches, the other key box is cleared so it does not show a value
                ' from a different record. Exit Sub still runs the Finally block, which closes the
                ' connection.
                MessageBox.Show("ไม่พบข้อมูลนี้ " & Data)
                TbxVAT_NO.Text = ""
                Exit Sub
            End If

        Catch ex As Exception
            ' A database error is only shown to the user; the fields stay cleared and BtnUpdate
            ' stays disabled.
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Works like Search but matches on vat_no; its not-found branch clears TbxDO_NO instead of
    ''' TbxVAT_NO.
    ''' </summary>
    Private Sub Search_VAT(ByVal Data As String)
        If Data = "" Then Exit Sub

        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "  select d.do_no, d.vat_no " & _
                               "  , d.do_flag, d.inv_flag, d.consign_flag, d.service_flag, d.tran_flag " & _
                               "  , d.do_type  " & _
                               "  , convert(varchar(10),d.do_date,103) do_date, convert(varchar(10),d.out_date,103) out_date, d.cust_code " & _
                               "  , d.contract_no, d.order_no, c.credit  " & _
                               "  , convert(varchar(10),d.due_date,103) due_date  " & _
                               "  , c.cust_name, c.address1, c.address2  " & _
                               "  , d.saleman, d.remarks remark, d.send_rem  " & _
                               "  , d.user_id, convert(varchar(30),d.update_time,0) update_time  " & _
                               "  , d.cancel_flag  " & _
                               "  from CS_Customer c, CS_DO d  " & _
                               "  where d.cust_code *= c.cust_code " & _
                               "     and d.vat_no = @Data"


        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@Data", Data)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                TbxDO_NO.Text = READER.Item("do_no").ToString
                TbxVAT_NO.Text = READER.Item("vat_no").ToString
                CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(READER.Item("consign_flag")), False, True)
                CbxDO_FLAG.Checked = IIf(IsDBNull(READER.Item("do_flag")), False, True)
                CbxINV_FLAG.Checked = IIf(IsDBNull(READER.Item("inv_flag")), False, True)
                CbxSERVICE_FLAG.Checked = IIf(IsDBNull(READER.Item("service_flag")), False, True)
                TbxDO_TYPE.Text = IIf(IsDBNull(READER.Item("do_type")), "", READER.Item("do_type"))
                TbxDO_DATE.Text = IIf(IsDBNull(READER.Item("do_date")), "", READER.Item("do_date"))
                TbxOUT_DATE.Text = IIf(IsDBNull(READER.Item("out_date")), "", READER.Item("out_date"))
                TbxCUST_CODE.Text = IIf(IsDBNull(READER.Item("cust_code")), "", READER.Item("cust_code"))
                TbxCONTRACT_NO.Text = IIf(IsDBNull(READER.Item("contract_no")), "", READER.Item("contract_no"))
                TbxORDER_NO.Text = IIf(IsDBNull(READER.Item("order_no")), "", READER.Item("order_no"))
                TbxCREDIT.Text = IIf(IsDBNull(READER.Item("credit")), "", READER.Item("credit"))
                TbxDUE_DATE.Text = IIf(IsDBNull(READER.Item("due_date")), "", READER.Item("due_date"))
                CbxTRAN_FLAG.Checked = IIf(IsDBNull(READER.Item("tran_flag")), False, True)
                TbxCUST_NAME.Text = IIf(IsDBNull(READER.Item("cust_name")), "", READER.Item("cust_name"))
                TbxADDRESS1.Text = IIf(IsDBNull(READER.Item("address1")), "", READER.Item("address1"))
                TbxADDRESS2.Text = IIf(IsDBNull(READER.Item("address2")), "", READER.Item("address2"))
                TbxSALEMAN.Text = IIf(IsDBNull(READER.Item("saleman")), "", READER.Item("saleman"))
                TbxREMARKS.Text = IIf(IsDBNull(READER.Item("remark")), "", READER.Item("remark"))
                TbxSEND_REM.Text = IIf(IsDBNull(READER.Item("send_rem")), "", READER.Item("send_rem"))
                TbxUpdateUser.Text = IIf(IsDBNull(READER.Item("user_id")), "", READER.Item("user_id"))
                TbxUpdateTime.Text = IIf(IsDBNull(READER.Item("update_time")), "", READER.Item("update_time"))

                BtnUpdate.Enabled = True
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ " & Data)
                TbxDO_NO.Text = ""
                Exit Sub
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Lowest D/O number; used when the box is empty or after wrapping past the end.
    ''' </summary>
    Private Function GetTop() As String
        ' Returns "" and shows a message when CS_DO has no rows; Search then exits on the empty
        ' string.
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 do_no FROM CS_DO ORDER BY do_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("do_no")), "", READER.Item("do_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function
    ''' <summary>
    ''' Lowest non-null vat_no. The IS NOT NULL filter matters because SQL Server sorts nulls first
    ''' in ascending order. Without it, a row with no vat_no would be picked and turned into "".
    ''' </summary>
    Private Function GetTop_VAT() As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 vat_no FROM CS_DO WHERE vat_no IS NOT NULL ORDER BY vat_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("vat_no")), "", READER.Item("vat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Next do_no above InData, compared by SQL Server in the column's own ordering. If the column
    ''' holds character data, that is collation order, so "10" comes before "9".
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 do_no FROM CS_DO WHERE do_no > @InData order by do_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ' A null do_no becomes "", which also triggers the wrap to GetTop below.
                ret = IIf(IsDBNull(READER.Item("do_no")), "", READER.Item("do_no"))
            Else
                ret = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            Me.SqlConnection1.Close()
        End Try

        ' Wraps around: past the highest number, PageUp jumps back to the first row. An error is
        ' shown and returns before this.
        If ret = "" Then ret = GetTop()
        Return ret
    End Function
    ''' <summary>
    ''' vat_no version of GetUp. A null vat_no never satisfies the &gt; comparison, so such rows are
    ''' skipped, and the wrap goes to GetTop_VAT.
    ''' </summary>
    Private Function GetUp_VAT(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 vat_no FROM CS_DO WHERE vat_no > @InData order by vat_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("vat_no")), "", READER.Item("vat_no"))
            Else
                ret = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            Me.SqlConnection1.Close()
        End Try

        ' Past the highest vat_no, navigation wraps to the lowest non-null one.
        If ret = "" Then ret = GetTop_VAT()
        Return ret
    End Function

    ''' <summary>
    ''' Highest do_no: the PageDown starting point when the box is empty, and the wrap target of
    ''' GetDown.
    ''' </summary>
    Private Function GetLess() As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 do_no FROM CS_DO ORDER BY do_no DESC"
        Dim ret As String = ""

        Comm.CommandText = strSQL

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("do_no")), "", READER.Item("do_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function
    ''' <summary>
    ''' Highest vat_no. No null filter is needed here because SQL Server puts nulls last in
    ''' descending order; only when every vat_no is null does this return "".
    ''' </summary>
    Private Function GetLess_VAT() As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 vat_no FROM CS_DO ORDER BY vat_no DESC"
        Dim ret As String = ""

        Comm.CommandText = strSQL

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("vat_no")), "", READER.Item("vat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Previous do_no below InData. When none is lower, or the found value is null, it wraps to the
    ''' highest via GetLess; an error returns "" before the wrap.
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 do_no FROM CS_DO WHERE do_no < @InData ORDER BY do_no DESC"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("do_no")), "", READER.Item("do_no"))
            Else
                ret = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            Me.SqlConnection1.Close()
        End Try

        If ret = "" Then ret = GetLess()
        Return ret
    End Function
    ''' <summary>
    ''' vat_no version of GetDown; when nothing is lower it wraps through GetLess_VAT.
    ''' </summary>
    Private Function GetDown_VAT(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 vat_no FROM CS_DO WHERE vat_no < @InData ORDER BY vat_no DESC"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("vat_no")), "", READER.Item("vat_no"))
            Else
                ret = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return ""
        Finally
            Me.SqlConnection1.Close()
        End Try

        If ret = "" Then ret = GetLess_VAT()
        Return ret
    End Function

    ''' <summary>
    ''' First do_no, in ascending order, that starts with InData. The % is appended inside SQL, so
    ''' any % or _ the user types also acts as a LIKE wildcard. Example: typing A1 and pressing
    ''' Enter loads the smallest do_no beginning with A1, which may be A1 itself or a longer value.
    ''' </summary>
    Private Function GetLike(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 do_no FROM CS_DO WHERE do_no LIKE @InData + '%' ORDER BY do_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("do_no")), "", READER.Item("do_no"))
            Else
                ' On no match it also clears TbxVAT_NO and returns "", so Search does nothing
                ' further.
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
                TbxVAT_NO.Text = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function
    ''' <summary>
    ''' vat_no version of GetLike; its no-match branch clears TbxDO_NO instead.
    ''' </summary>
    Private Function GetLike_VAT(ByVal InData As String) As String
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT TOP 1 vat_no FROM CS_DO WHERE vat_no LIKE @InData + '%' ORDER BY vat_no"
        Dim ret As String = ""

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@InData", InData)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                ret = IIf(IsDBNull(READER.Item("vat_no")), "", READER.Item("vat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
                TbxDO_NO.Text = ""
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            Me.SqlConnection1.Close()
        End Try

        Return ret
    End Function
    ''' <summary>
    ''' True when a CS_DO row has exactly this do_no. The result is set through the function name;
    ''' if the query throws, the empty Catch leaves it at the default False, so an error reads the
    ''' same as not found.
    ''' </summary>
    Private Function IsExist(ByVal Data As String) As Boolean
        Dim Comm As SqlCommand = Me.SqlConnection1.CreateCommand
        Dim strSQL As String = "SELECT do_no FROM CS_DO WHERE do_no = @Data"

        Comm.CommandText = strSQL
        Comm.Parameters.AddWithValue("@Data", Data)

        Try
            Me.SqlConnection1.Open()
            Dim READER As SqlDataReader = Comm.ExecuteReader

            If READER.Read = True Then
                IsExist = True
            Else
                IsExist = False
            End If

        Catch ex As Exception

        Finally
            Me.SqlConnection1.Close()
        End Try

    End Function

#End Region

#Region " Form Event "

    ''' <summary>
    ''' Navigation on TbxDO_NO. PageUp moves to the next higher do_no, PageDown to the next lower,
    ''' and Enter to the first prefix match. With an empty box, PageUp and Enter start from the
    ''' first row and PageDown from the last. KeyData includes modifier keys, so Shift+PageUp and
    ''' similar combinations match no branch.
    ''' </summary>
    Private Sub TbxDO_NO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxDO_NO.KeyUp
        If e.KeyData = Keys.PageUp Then
            If TbxDO_NO.Text = "" Then
                ClearScreen()
                Search(GetTop)
            Else
                ' ClearScreen runs before the Get* call but leaves TbxDO_NO alone, so the current
                ' key is still there to read.
                ClearScreen()
                Search(GetUp(TbxDO_NO.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxDO_NO.Text = "" Then
                ClearScreen()
                Search(GetLess)
            Else
                ClearScreen()
                Search(GetDown(TbxDO_NO.Text))

            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxDO_NO.Text = "" Then
                ClearScreen()
                Search(GetTop)
            Else
                ClearScreen()
                ' Only Enter trims the typed text; PageUp and PageDown compare with it as typed,
                ' spaces included.
                Search(GetLike(TbxDO_NO.Text.Trim))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the connection string before any query can run, then starts with an empty screen and
    ''' BtnUpdate disabled.
    ''' </summary>
    Private Sub PF006_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString()
        ClearScreen()
    End Sub

    ''' <summary>
    ''' Same key handling as TbxDO_NO_KeyUp, but it drives the vat_no functions and Search_VAT.
    ''' </summary>
    Private Sub TbxVAT_NO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxVAT_NO.KeyUp
        If e.KeyData = Keys.PageUp Then
            If TbxVAT_NO.Text = "" Then
                ClearScreen()
                Search_VAT(GetTop_VAT)
            Else
                ClearScreen()
                Search_VAT(GetUp_VAT(TbxVAT_NO.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxVAT_NO.Text = "" Then
                ClearScreen()
                Search_VAT(GetLess_VAT)
            Else
                ClearScreen()
                Search_VAT(GetDown_VAT(TbxVAT_NO.Text))

            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxVAT_NO.Text = "" Then
                ClearScreen()
                Search_VAT(GetTop_VAT)
            Else
                ClearScreen()
                Search_VAT(GetLike_VAT(TbxVAT_NO.Text.Trim))
            End If
        End If
    End Sub

#End Region

End Class
