' Looks up and shows one mother coil record by its mat_no on a Windows form, and lets the user
' move between records from the mat_no box. TbxMAT_NO_KeyUp picks a mat_no with one of the lookup
' functions (first, last, next, previous or prefix match) and clears the screen. It then passes
' that mat_no to Search, which fills the fields from one joined query. All database work shares
' the form's SqlConnection1, whose connection string is set on load. Each method opens the
' connection and closes it in a Finally, so these calls must not overlap while it is open.
Imports System.Data.SqlClient
Imports TALRAZO.Configuration

Partial Public Class PF001

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Turns a dd/mm/yyyy string into yyyy-mm-dd by slicing fixed positions: characters 7 to 10
    ''' give the year, 4 to 5 the month and 1 to 2 the day. Empty input returns empty, and any other
    ''' input shorter than ten characters makes Substring throw.
    ''' </summary>
    Private Function ThaiDate2DBDate(ByVal ThaiDate As String) As String
        If ThaiDate = "" Then
            Return ""
        End If

        Return ThaiDate.Substring(6, 4) + "-" + ThaiDate.Substring(3, 2) + "-" + ThaiDate.Substring(0, 2)
    End Function

    ''' <summary>
    ''' Does the reverse of ThaiDate2DBDate: it reads a yyyy-mm-dd string, or a longer one that
    ''' starts that way, and returns dd/mm/yyyy from fixed offsets. It has no empty check, so empty
    ''' or short input throws.
    ''' </summary>
    Private Function DBDate2ThaiDate(ByVal DBDate As String) As String
        Return DBDate.Substring(8, 2) + "/" + DBDate.Substring(5, 2) + "/" + DBDate.Substring(0, 4)
    End Function

    ''' <summary>
    ''' Blanks every detail field and unchecks every flag box, but leaves TbxMAT_NO alone. That way
    ''' the typed or last shown mat_no stays as the starting point for the next PageUp, PageDown or
    ''' Enter.
    ''' </summary>
    Private Sub ClearScreen()
        TbxLAST_ITEM.Text = ""
        CbxIN_FLAG.Checked = False
        TbxIN_TYPE.Text = ""
        TbxIN_DATE.Text = ""
        TbxIN_NO.Text = ""
        TbxORDER_NO.Text = ""
        TbxCONTRACT_NO.Text = ""
        TbxLC_NO.Text = ""
        TbxCOIL_NO.Text = ""
        TbxHEAT_NO.Text = ""
        TbxMAKER_CODE.Text = ""
        TbxWL_DATE.Text = ""
        TbxGRADE.Text = ""
        CbxOUT_FLAG.Checked = False
        TbxOUT_DATE.Text = ""
        TbxMAT_CODE.Text = ""
        TbxMAT_SPEC.Text = ""
        TbxSIZE.Text = ""
        TbxOD.Text = ""
        TbxID.Text = ""
        TbxST_AREA.Text = ""
        TbxIN_QTY.Text = ""
        TbxIN_WT.Text = ""
        TbxREMAIN_QTY.Text = ""
        TbxREMAIN_WT.Text = ""
        TbxP_REMAIN_QTY.Text = ""
        TbxP_REMAIN_WT.Text = ""
        CbxREWIND_FLAG.Checked = False
        CbxCONSIGN_FLAG.Checked = False
        TbxREMARK.Text = ""
        TbxDO_NO.Text = ""
        TbxDO_DATE.Text = ""
        TbxHRB.Text = ""
        TbxWH_CODE.Text = ""
        TbxIN_NO2.Text = ""
        TbxMAT_DATE.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    ''' <summary>
    ''' Loads one record by exact mat_no and copies its columns into the form controls. Empty input
    ''' returns at once without touching the screen, so a failed lookup from the navigation
    ''' functions ends with the blank screen left by ClearScreen.
    ''' </summary>
    Private Sub Search(ByVal Data As String)
        If Data = "" Then
            Exit Sub
        End If

        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String
        ' Dates come back as text in style 103 (dd/mm/yyyy), so the boxes show them as they are.
        ' The *= joins are outer joins, so a coil with no matching material or import type is
        ' still returned, with mat_spec or import_type null. do_date is read from CS_DO when the
        ' first character of do_no equals the symbol1 configured for DO_DONO, and from
        ' CS_Internal_DO when it equals the one for IDO_DONO. Any other first character gives
        ' null.
        strCommand = " select mc.mat_no, mc.last_item " & _
        "   , mc.in_flag, mc.in_type, convert(varchar(10),mc.in_date,103) in_date " & _
        "   , mc.in_no, mc.order_no, mc.contract_no " & _
        "   , mc.lc_no, mc.coil_no, mc.heat_no " & _
        "   , mc.maker_code, convert(varchar(10),mc.wl_date,103) wl_date, mc.grade " & _
        "   , mc.vssl_name " & _
        "   , mc.cert_no, convert(varchar(10),mc.cert_date,103) cert_date " & _
        "   , mc.unit_price_thb, mc.unit_price_usd " & _
        "   , mc.jis_no, str(mc.import_type,1)+' - '+it.import_desc import_type " & _
        "   , mc.out_flag, convert(varchar(10),mc.out_date,103) out_date " & _
        "   , mc.mat_code, m.mat_spec, mc.size " & _
        "   , mc.od, mc.id " & _
        "   , mc.in_qty, mc.in_wt, mc.st_area " & _
        "   , mc.remain_qty, mc.remain_wt " & _
        "   , mc.p_remain_qty, mc.p_remain_wt, mc.rewind_flag " & _
        "   , mc.consign_flag, mc.remark " & _
        "   , mc.do_no " & _
        "   ,   CASE substring(mc.do_no,1,1) " & _
        "    WHEN (select symbol1 from CS_Sequence_Config where sequence_name='DO_DONO') " & _
        "      THEN (select convert(varchar(10),do_date,103) from CS_DO where do_no = mc.do_no) " & _
        "    WHEN (select symbol1 from CS_Sequence_Config where sequence_name='IDO_DONO') " & _
        "      THEN (select convert(varchar(10),do_date,103) from CS_Internal_DO where do_no=mc.do_no) " & _
        "    ELSE NULL " & _
        "   END do_date " & _
        "   , mc.hrb   , mc.wh_code, mc.in_no2, convert(varchar(10),mc.mat_date,103) mat_date " & _
        "   , mc.user_id, convert(varchar(30),mc.update_time,103) update_time " & _
        "   , mc.cancel_flag " & _
        "   from CS_Mother_Coil mc, CS_Material m, CS_Import_Type it " & _
        "   where mc.mat_code *= m.mat_code " & _
        "      and mc.import_type *= it.import_type " & _
        "      and mc.mat_no = @mat_no"

        cmd.CommandText = strCommand
        ' The mat_no is sent as a parameter and not joined into the SQL text.
        cmd.Parameters.AddWithValue("@mat_no", Data)

        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            ' Only the first row is read.
            If dr.Read Then
                ' mat_no is assigned without a DBNull check, while the other text columns below
                ' map DBNull to an empty string.
                TbxMAT_NO.Text = dr("mat_no")
                TbxLAST_ITEM.Text = IIf(IsDBNull(dr("last_item")), "", dr("last_item"))
                ' Each flag box is checked whenever its column holds any non-null value, whatever
                ' that value is; only DBNull leaves it unchecked.
                CbxIN_FLAG.Checked = IIf(IsDBNull(dr("in_flag")), False, True)
                TbxIN_TYPE.Text = IIf(IsDBNull(dr("in_type")), "", dr("in_type"))
                TbxIN_DATE.Text = IIf(IsDBNull(dr("in_date")), "", dr("in_date"))
                TbxIN_NO.Text = IIf(IsDBNull(dr("in_no")), "", dr("in_no"))
                TbxORDER_NO.Text = IIf(IsDBNull(dr("order_no")), "", dr("order_no"))
                TbxCONTRACT_NO.Text = IIf(IsDBNull(dr("contract_no")), "", dr("contract_no"))
                TbxLC_NO.Text = IIf(IsDBNull(dr("lc_no")), "", dr("lc_no"))
                TbxCOIL_NO.Text = IIf(IsDBNull(dr("coil_no")), "", dr("coil_no"))
                TbxHEAT_NO.Text = IIf(IsDBNull(dr("heat_no")), "", dr("heat_no"))
                TbxMAKER_CODE.Text = IIf(IsDBNull(dr("maker_code")), "", dr("maker_code"))
                TbxWL_DATE.Text = IIf(IsDBNull(dr("wl_date")), "", dr("wl_date"))
                TbxGRADE.Text = IIf(IsDBNull(dr("grade")), "", dr("grade"))
                CbxOUT_FLAG.Checked = IIf(IsDBNull(dr("out_flag")), False, True)
                TbxOUT_DATE.Text = IIf(IsDBNull(dr("out_date")), "", dr("out_date"))
                TbxMAT_CODE.Text = IIf(IsDBNull(dr("mat_code")), "", dr("mat_code"))
                TbxMAT_SPEC.Text = IIf(IsDBNull(dr("mat_spec")), "", dr("mat_spec"))
                TbxSIZE.Text = IIf(IsDBNull(dr("size")), "", dr("size"))
                TbxOD.Text = IIf(IsDBNull(dr("od")), "", dr("od"))
                TbxID.Text = IIf(IsDBNull(dr("id")), "", dr("id"))
                TbxST_AREA.Text = IIf(IsDBNull(dr("st_area")), "", dr("st_area"))
                TbxIN_QTY.Text = IIf(IsDBNull(dr("IN_QTY")), "", dr("IN_QTY"))
                TbxIN_WT.Text = IIf(IsDBNull(dr("IN_WT")), "", dr("IN_WT"))
                TbxREMAIN_QTY.Text = IIf(IsDBNull(dr("REMAIN_QTY")), "", dr("REMAIN_QTY"))
                TbxREMAIN_WT.Text = IIf(IsDBNull(dr("REMAIN_WT")), "", dr("REMAIN_WT"))
                TbxP_REMAIN_QTY.Text = IIf(IsDBNull(dr("P_REMAIN_QTY")), "", dr("P_REMAIN_QTY"))
                TbxP_REMAIN_WT.Text = IIf(IsDBNull(dr("P_REMAIN_WT")), "", dr("P_REMAIN_WT"))
                CbxREWIND_FLAG.Checked = IIf(IsDBNull(dr("REWIND_FLAG")), False, True)
                CbxCONSIGN_FLAG.Checked = IIf(IsDBNull(dr("CONSIGN_FLAG")), False, True)
                TbxREMARK.Text = IIf(IsDBNull(dr("remark")), "", dr("remark"))
                TbxDO_NO.Text = IIf(IsDBNull(dr("do_no")), "", dr("do_no"))
                TbxDO_DATE.Text = IIf(IsDBNull(dr("do_date")), "", dr("do_date"))
                TbxHRB.Text = IIf(IsDBNull(dr("hrb")), "", dr("hrb"))
                TbxWH_CODE.Text = IIf(IsDBNull(dr("wh_code")), "", dr("wh_code"))
                TbxIN_NO2.Text = IIf(IsDBNull(dr("in_no2")), "", dr("in_no2"))
                TbxMAT_DATE.Text = IIf(IsDBNull(dr("mat_date")), "", dr("mat_date"))
                TbxUpdateUser.Text = IIf(IsDBNull(dr("USER_ID")), "", dr("USER_ID"))
                TbxUpdateTime.Text = IIf(IsDBNull(dr("update_time")), "", dr("update_time"))
            Else
                ' Shows a message followed by the requested mat_no when no row matches, and the
                ' cleared fields stay empty.
                MessageBox.Show("ไม่พบข้อมูลนี้ " + Data)
            End If
        Catch ex As Exception
            ' Any database or conversion error is shown in full, and the fields already filled
            ' before the error keep their values.
            MessageBox.Show(ex.ToString)
        Finally
            ' Closing here lets the next lookup call Open on the same connection again.
            SqlConnection1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns the lowest mat_no in CS_Mother_Coil. It returns empty when the table has no rows,
    ''' after showing a message, and also when the query fails.
    ''' </summary>
    Private Function GetTop() As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String = "SELECT TOP 1 mat_no FROM CS_Mother_Coil ORDER BY mat_no"
        Dim result As String = ""

        cmd.CommandText = strCommand
        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                result = IIf(IsDBNull(dr("mat_no")), "", dr("mat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Returns the nearest mat_no above InData in sort order, and wraps to the lowest one when
    ''' nothing is higher. For example, with mat_no values A, B and C, InData B gives C and InData C
    ''' gives A.
    ''' </summary>
    Private Function GetUp(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String = "SELECT TOP 1 mat_no FROM CS_Mother_Coil WHERE mat_no > @mat_no ORDER BY mat_no"
        Dim result As String = ""

        cmd.CommandText = strCommand
        cmd.Parameters.AddWithValue("@mat_no", InData)
        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                result = IIf(IsDBNull(dr("mat_no")), "", dr("mat_no"))
            Else
                result = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return ""
        Finally
            SqlConnection1.Close()
        End Try

        ' The fallback runs only after the Finally above has closed the connection. Moving it
        ' inside the Try would make GetTop's Open fail. A lookup error is shown and returns empty
        ' without reaching it.
        If result = "" Then
            result = GetTop()
        End If

        Return result

    End Function

    ''' <summary>
    ''' Returns the highest mat_no, the counterpart of GetTop that GetDown and PageDown use. It
    ''' returns empty when there are no rows or the query fails.
    ''' </summary>
    Private Function GetLess() As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String = "SELECT TOP 1 mat_no FROM CS_Mother_Coil ORDER BY mat_no DESC"
        Dim result As String = ""

        cmd.CommandText = strCommand
        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                result = IIf(IsDBNull(dr("mat_no")), "", dr("mat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Mirrors GetUp in the other direction: it returns the nearest mat_no below InData and wraps
    ''' to the highest when nothing is lower. With A, B and C, InData B gives A and InData A gives
    ''' C. An error shows a message and returns empty without wrapping.
    ''' </summary>
    Private Function GetDown(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String = "SELECT TOP 1 mat_no FROM CS_Mother_Coil WHERE mat_no < @mat_no ORDER BY mat_no DESC"
        Dim result As String = ""


        cmd.CommandText = strCommand
        cmd.Parameters.AddWithValue("@mat_no", InData)
        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                result = IIf(IsDBNull(dr("mat_no")), "", dr("mat_no"))
            Else
                result = ""
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return ""
        Finally
            SqlConnection1.Close()
        End Try

        If result = "" Then
            result = GetLess()
        End If

        Return result

    End Function

    ''' <summary>
    ''' Returns the lowest mat_no that starts with InData. Because InData is joined to '%' inside
    ''' the SQL, any % or _ the user types also acts as a LIKE wildcard. No match shows a message
    ''' and returns empty, so Search exits and the screen stays cleared.
    ''' </summary>
    Private Function GetLike(ByVal InData As String) As String
        Dim cmd As SqlCommand = SqlConnection1.CreateCommand()

        Dim strCommand As String = "SELECT TOP 1 mat_no FROM CS_Mother_Coil WHERE mat_no LIKE @mat_no + '%' ORDER BY mat_no"
        Dim result As String = ""

        cmd.CommandText = strCommand
        cmd.Parameters.AddWithValue("@mat_no", InData)
        Try
            SqlConnection1.Open()
            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read Then
                result = IIf(IsDBNull(dr("mat_no")), "", dr("mat_no"))
            Else
                MessageBox.Show("ไม่พบข้อมูลนี้ ")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            SqlConnection1.Close()
        End Try

        Return result

    End Function

    ''' <summary>
    ''' PageUp steps forward, PageDown steps back and Enter does a prefix search. With an empty box,
    ''' PageUp and Enter jump to the first record and PageDown jumps to the last. The screen is
    ''' cleared before each lookup, so old values never stay on screen when no record is found.
    ''' Other keys do nothing.
    ''' </summary>
    Private Sub TbxMAT_NO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TbxMAT_NO.KeyUp

        If e.KeyData = Keys.PageUp Then
            If TbxMAT_NO.Text = "" Then
                Me.ClearScreen()
                Search(GetTop())
            Else
                Me.ClearScreen()
                Search(GetUp(TbxMAT_NO.Text))
            End If
        ElseIf e.KeyData = Keys.PageDown Then
            If TbxMAT_NO.Text = "" Then
                Me.ClearScreen()
                Search(GetLess())
            Else
                Me.ClearScreen()
                Search(GetDown(TbxMAT_NO.Text))
            End If
        ElseIf e.KeyData = Keys.Enter Then
            If TbxMAT_NO.Text = "" Then
                Me.ClearScreen()
                Search(GetTop())
            Else
                Me.ClearScreen()
                ' Only the Enter lookup trims the typed text before using it.
                Search(GetLike(TbxMAT_NO.Text.Trim))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the connection string before any lookup can use SqlConnection1, then starts with an
    ''' empty screen.
    ''' </summary>
    Private Sub PF001_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString
        ClearScreen()
    End Sub
End Class
