' Maintains the list of customers attached to a bill type. Leaving the bill type box loads its
' header from CS_BILL_TYPE and its customer rows into DataTable1 through ShowTable. The customer
' code box is checked against CS_CUSTOMER. The add button rejects duplicates, calls the save
' procedure and reloads the rows; the delete button calls the delete procedure for the focused
' grid row and reloads. Every handler shares the form-level sqlconn, opening it at the start and
' closing it in a Finally block.
Imports System.Data.SqlClient
Public Class PELNODEX33C

    ''' <summary>
    ''' Resets every shown field except TbxBILL_TYPE itself, and empties DataSet1 so the customer
    ''' rows of the previous bill type disappear.
    ''' </summary>
    Private Sub ClearScreen()

        TbxBILL_REM.Text = ""
        TbxCustCode.Text = ""
        TbxCustName.Text = ""
        DataSet1.Clear()

        tbxStartDate.Text = ""
        tbxEndDate.Text = ""
        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""
    End Sub

    Private Sub ShowTable(ByVal sqytext As String, ByVal sqlconn As SqlClient.SqlConnection, Optional ByVal billType As String = Nothing)

        Dim dtbAdap As SqlDataAdapter = New SqlDataAdapter
        Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
        sqlcomd.CommandText = sqytext
        If billType IsNot Nothing Then sqlcomd.Parameters.AddWithValue("@BILL_TYPE", billType)
        dtbAdap.SelectCommand = sqlcomd
        ''' หา 
        DataSet1.Clear()
        dtbAdap.Fill(DataTable1)
    End Sub

    ''' <summary>
    ''' Returns False with a message when the bill type is blank or DataTable1 has no rows, checked
    ''' in that order; otherwise returns True.
    ''' </summary>
    Private Function CanSave() As Boolean
        If TbxBILL_TYPE.Text = "" Then
            MsgBox("กรุณากรอก ประเภทใบวางบิล ก่อนสั่งบันทึก")
            TbxBILL_TYPE.Focus()
            Return False
        End If

        If DataTable1.Rows.Count < 1 Then
            MsgBox("โปรดกรอกข้อมูลให้สมบูรณ์")
            Return False
        End If

        Return True
    End Function

    Private Sub PELNODEX33C_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set once here; all handlers reuse this one connection object.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        TbxBILL_TYPE.Focus()
    End Sub

    Private Sub TbxBILL_TYPE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxBILL_TYPE.Leave

        ' Clearing before the lookup means an empty or unknown bill type leaves the whole form
        ' blank.
        ClearScreen()

        If TbxBILL_TYPE.Text = "" Then Exit Sub
        Try
            sqlconn.Open()
            Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
            sqlcomd.CommandText = " SELECT BILL_TYPE, BILL_REM, OPTION1, DAY_FROM, DAY_TO  " & _
            " , USER_ID, CONVERT(VARCHAR(20),UPDATE_DATE,13) UPDATE_DATE  " & _
            "FROM CS_BILL_TYPE  WHERE BILL_TYPE = @BILL_TYPE "
            sqlcomd.Parameters.AddWithValue("@BILL_TYPE", TbxBILL_TYPE.Text)
            Dim billTypeReader As SqlDataReader = sqlcomd.ExecuteReader
            ' Only the first matching row is read.
            If billTypeReader.Read Then
                TbxBILL_TYPE.Text = billTypeReader.Item("BILL_TYPE").ToString
                TbxBILL_REM.Text = billTypeReader.Item("BILL_REM").ToString
                tbxStartDate.Text = billTypeReader.Item("DAY_FROM").ToString
                tbxEndDate.Text = billTypeReader.Item("DAY_TO").ToString
                ' The reader must be closed before ShowTable reuses the same connection, which
                ' cannot run a second command while a reader is open on it.
                billTypeReader.Close()

                Dim sy As String = " SELECT BC.BILL_TYPE, BC.ITEM, BC.CUST_CODE  " & _
                ", (SELECT C.CUST_NAME FROM CS_CUSTOMER C WHERE C.CUST_CODE=BC.CUST_CODE) CUST_NAME" & _
                " FROM CS_BILL_CUSTOMER BC  WHERE BC.BILL_TYPE = @BILL_TYPE " & _
                "ORDER BY BC.ITEM "
                ShowTable(sy, sqlconn, TbxBILL_TYPE.Text)
            Else
                MsgBox("ไม่มีประเภทใบวางบิลนี้")
                ' Blanking the box forces a valid bill type before the user can go on.
                TbxBILL_TYPE.Text = ""
                TbxBILL_TYPE.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            TbxBILL_TYPE.Focus()
        Finally
            ' Runs on success, failure and not-found alike, so the next handler can call Open
            ' without it throwing on an already open connection.
            sqlconn.Close()
        End Try
    End Sub

    Private Sub TbxCustCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxCustCode.Leave
        ' Cleared first so an old name never sits next to a new or rejected code.
        TbxCustName.Text = ""
        If TbxCustCode.Text = "" Then Exit Sub
        Try
            sqlconn.Open()
            Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
            sqlcomd.CommandText = " SELECT CUST_CODE, CUST_NAME, CANCEL_FLAG  " & _
        		"		FROM CS_CUSTOMER  " & _
        		"		WHERE CUST_CODE = @CUST_CODE"
            sqlcomd.Parameters.AddWithValue("@CUST_CODE", TbxCustCode.Text)
            Dim customerReader As SqlDataReader = sqlcomd.ExecuteReader
            If customerReader.Read Then
                ' Any non-null CANCEL_FLAG counts as cancelled, whatever its value. Exit Sub here
                ' still runs the Finally that closes the connection.
                If Not IsDBNull(customerReader.Item("CANCEL_FLAG")) Then
                    MsgBox("CUST-CODE นี้ได้ถูกยกเลิกแล้ว")
                    TbxCustCode.Text = ""
                    TbxCustCode.Focus()
                    Exit Sub
                End If
                ' The boxes are rewritten with the values as stored in the database.
                TbxCustCode.Text = CStr(customerReader.Item("CUST_CODE"))
                TbxCustName.Text = CStr(customerReader.Item("CUST_NAME"))
            Else
                MsgBox("ไม่พบ CUST-CODE นี้")
                TbxCustCode.Text = ""
                TbxCustCode.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            TbxCustCode.Focus()
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnRowAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRowAdd.Click

        ' Both keys must be filled before any database work is done.
        If TbxBILL_TYPE.Text = "" Then
            MsgBox("กรุณากรอก ประเภทใบวางบิล ก่อนสั่งบันทึก")
            TbxBILL_TYPE.Focus()
            Exit Sub
        End If

        If TbxCustCode.Text = "" Then
            MsgBox("ยังไม่ได้ระบุ รหัสลูกค้า ที่ต้องการเพิ่ม")
            TbxCustCode.Focus()
            Exit Sub
        End If

        '' เช็คว่าข้อมูลซ้ำไหม
        Try
            ' Any existing row with the same bill type and customer code blocks the add. Leaving
            ' through Exit Sub still runs Finally, so the connection is closed either way.
            sqlconn.Open()
            Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
            sqlcomd.CommandText = " SELECT BC.BILL_TYPE, BC.ITEM, BC.CUST_CODE  " & _
            "FROM CS_BILL_CUSTOMER BC  WHERE BC.BILL_TYPE = @BILL_TYPE " & _
            "and BC.CUST_CODE = @CUST_CODE"
            sqlcomd.Parameters.AddWithValue("@BILL_TYPE", TbxBILL_TYPE.Text)
            sqlcomd.Parameters.AddWithValue("@CUST_CODE", TbxCustCode.Text)
            Dim duplicateReader As SqlDataReader = sqlcomd.ExecuteReader
            If duplicateReader.Read Then
                MsgBox("กรอกรหัสลูกค้าซ้ำ")
                TbxCustCode.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        '' ยัด
        Try
            ' Reopened because the duplicate check closed it; opening a connection that is already
            ' open would throw.
            sqlconn.Open()
            Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
            sqlcomd.CommandType = CommandType.StoredProcedure
            sqlcomd.CommandText = "[PELNODEX33C_SAVE]"

            sqlcomd.Parameters.AddWithValue("@P_BILL_TYPE", TbxBILL_TYPE.Text)
            ' An empty remark is sent as DBNull rather than as an empty string.
            sqlcomd.Parameters.AddWithValue("@P_BILL_REM", IIf(TbxBILL_REM.Text = "", DBNull.Value, TbxBILL_REM.Text))
            sqlcomd.Parameters.AddWithValue("@P_CUST_CODE", TbxCustCode.Text)
            sqlcomd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            sqlcomd.ExecuteNonQuery()

            Dim sy As String = " SELECT BC.BILL_TYPE, BC.ITEM, BC.CUST_CODE  " & _
             ", (SELECT C.CUST_NAME FROM CS_CUSTOMER C WHERE C.CUST_CODE=BC.CUST_CODE) CUST_NAME" & _
             " FROM CS_BILL_CUSTOMER BC  WHERE BC.BILL_TYPE = @BILL_TYPE " & _
             "ORDER BY BC.ITEM "
            ' Reloading from the database, instead of adding a row locally, makes the grid show
            ' ITEM values exactly as stored.
            ShowTable(sy, sqlconn, TbxBILL_TYPE.Text)
            MsgBox("เพิ่มข้อมูลเรียบร้อยแล้ว")
            TbxCustCode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnRowDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRowDel.Click
        ' Nothing is deleted without loaded rows, a selected row and a customer code in the
        ' focused row.
        If DataTable1.Rows.Count = 0 Then Exit Sub
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        If GridView1.GetFocusedRowCellValue("CUST_CODE") = Nothing Then Exit Sub
        Dim CUSTCODE As String = GridView1.GetFocusedRowCellValue("CUST_CODE").ToString

        Try
            sqlconn.Open()
            Dim sqlcomd As SqlCommand = sqlconn.CreateCommand
            sqlcomd.CommandType = CommandType.StoredProcedure
            sqlcomd.CommandText = "[PELNODEX33C_DELETE]"
            sqlcomd.Connection = sqlconn

            sqlcomd.Parameters.AddWithValue("@P_BILL_TYPE", TbxBILL_TYPE.Text)
            ' Sends the same parameter set as the save procedure, with the customer code taken
            ' from the grid rather than from the text box.
            sqlcomd.Parameters.AddWithValue("@P_BILL_REM", IIf(TbxBILL_REM.Text = "", DBNull.Value, TbxBILL_REM.Text))
            sqlcomd.Parameters.AddWithValue("@P_CUST_CODE", CUSTCODE)
            sqlcomd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)
            sqlcomd.ExecuteNonQuery()

            Dim sy As String = " SELECT BC.BILL_TYPE, BC.ITEM, BC.CUST_CODE  " & _
          ", (SELECT C.CUST_NAME FROM CS_CUSTOMER C WHERE C.CUST_CODE=BC.CUST_CODE) CUST_NAME " & _
          " FROM CS_BILL_CUSTOMER BC  WHERE BC.BILL_TYPE = @BILL_TYPE " & _
          "ORDER BY BC.ITEM "
            ShowTable(sy, sqlconn, TbxBILL_TYPE.Text)
            MsgBox("ลบข้อมูลเรียบร้อยแล้ว")
            TbxCustCode.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
        ' ClearScreen does not touch the bill type box, so it is cleared here to finish the reset.
        TbxBILL_TYPE.Text = ""
        TbxBILL_TYPE.Focus()
    End Sub
End Class
