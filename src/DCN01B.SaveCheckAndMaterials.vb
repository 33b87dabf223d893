' Validates a debit or credit note form before saving, and fills the material pick-lists from
' invoice data held in SQL Server. CanSave checks the header fields first and then ten invoice
' rows. It calls IsNotGenInvoice to decide whether a row needs a material spec, and it compares
' each row's old and new amounts in a direction set by the note type. The Gen* methods load
' drop-down lists of specs, sizes or descriptions for an invoice, each headed by a "NONE" entry,
' which is the value CanSave treats as unselected. FindMatCode turns a chosen invoice, spec and
' size back into a material code. The methods that open the shared sqlconn close it in Finally, so
' it is closed again before the next call opens it.
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, moves
    ''' focus to the failing control and returns False; True means every check passed.
    ''' </summary>
    Private Function CanSave() As Boolean

        ' Header fields are tested only for empty text, so spaces or text in the wrong format pass
        ' here.
        If TbxDC_DATE.Text = "" Then
            MsgBox("กรุณากรอก [DC-Date] ก่อนสั่งบันทึก")
            TbxDC_DATE.Focus()
            Return False
        End If

        If TbxVAT_RATE.Text = "" Then
            MsgBox("กรุณากรอก [VAT-RATE] ก่อนสั่งบันทึก")
            TbxVAT_RATE.Focus()
            Return False
        End If

        ' One of the two note-type radio buttons must be selected; the choice later decides which
        ' direction the amount check runs.
        If RdbDN.Checked = False And RdbCN.Checked = False Then
            MsgBox("กรุณากรอก [TYPE-NOTE] ก่อนสั่งบันทึก")
            RdbDN.Focus()
            Return False
        End If

        If TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก [CUST-CODE] ก่อนสั่งบันทึก")
            TbxCUST_CODE.Focus()
            Return False
        End If

        If TbxDESCRPT1.Text = "" Then
            MsgBox("กรุณากรอก [DESCRPT1] ก่อนสั่งบันทึก")
            TbxDESCRPT1.Focus()
            Return False
        End If

        ' A row that has an invoice number but still shows the "NONE" spec fails only when
        ' IsNotGenInvoice reports that the invoice is not a general invoice. VB's And does not
        ' short-circuit, so IsNotGenInvoice is called for every row, including rows with an empty
        ' invoice number, where it returns True without a query.
        If TbxA01_INVNO.Text <> "" And CboA01_Spec.Text = "NONE" And IsNotGenInvoice(TbxA01_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec01] ก่อนสั่งบันทึก")
            CboA01_Spec.Focus()
            Return False
        End If
        If TbxA02_INVNO.Text <> "" And CboA02_Spec.Text = "NONE" And IsNotGenInvoice(TbxA02_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec02] ก่อนสั่งบันทึก")
            CboA02_Spec.Focus()
            Return False
        End If
        If TbxA03_INVNO.Text <> "" And CboA03_Spec.Text = "NONE" And IsNotGenInvoice(TbxA03_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec03] ก่อนสั่งบันทึก")
            CboA03_Spec.Focus()
            Return False
        End If
        If TbxA04_INVNO.Text <> "" And CboA04_Spec.Text = "NONE" And IsNotGenInvoice(TbxA04_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec04] ก่อนสั่งบันทึก")
            CboA04_Spec.Focus()
            Return False
        End If
        If TbxA05_INVNO.Text <> "" And CboA05_Spec.Text = "NONE" And IsNotGenInvoice(TbxA05_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec05] ก่อนสั่งบันทึก")
            CboA05_Spec.Focus()
            Return False
        End If
        If TbxA06_INVNO.Text <> "" And CboA06_Spec.Text = "NONE" And IsNotGenInvoice(TbxA06_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec06] ก่อนสั่งบันทึก")
            CboA06_Spec.Focus()
            Return False
        End If
        If TbxA07_INVNO.Text <> "" And CboA07_Spec.Text = "NONE" And IsNotGenInvoice(TbxA07_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec07] ก่อนสั่งบันทึก")
            CboA07_Spec.Focus()
            Return False
        End If
        If TbxA08_INVNO.Text <> "" And CboA08_Spec.Text = "NONE" And IsNotGenInvoice(TbxA08_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec08] ก่อนสั่งบันทึก")
            CboA08_Spec.Focus()
            Return False
        End If
        If TbxA09_INVNO.Text <> "" And CboA09_Spec.Text = "NONE" And IsNotGenInvoice(TbxA09_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec09] ก่อนสั่งบันทึก")
            CboA09_Spec.Focus()
            Return False
        End If
        If TbxA10_INVNO.Text <> "" And CboA10_Spec.Text = "NONE" And IsNotGenInvoice(TbxA10_INVNO.Text.Trim) = True Then
            MsgBox("กรุณากรอก [Mat Spec10] ก่อนสั่งบันทึก")
            CboA10_Spec.Focus()
            Return False
        End If

        ' Every NAMT box is reset to the normal colour first, so highlights from an earlier failed
        ' attempt do not linger on rows that now pass.
        Dim CheckA As Boolean = True
        TbxA01_NAMT.BackColor = SystemColors.Window
        TbxA02_NAMT.BackColor = SystemColors.Window
        TbxA03_NAMT.BackColor = SystemColors.Window
        TbxA04_NAMT.BackColor = SystemColors.Window
        TbxA05_NAMT.BackColor = SystemColors.Window
        TbxA06_NAMT.BackColor = SystemColors.Window
        TbxA07_NAMT.BackColor = SystemColors.Window
        TbxA08_NAMT.BackColor = SystemColors.Window
        TbxA09_NAMT.BackColor = SystemColors.Window
        TbxA10_NAMT.BackColor = SystemColors.Window

        ' For a debit note, each filled row's new amount must be greater than its old one. All
        ' rows are tested before the message appears, so every offending row is highlighted at
        ' once. Example: OAMT 100 and NAMT 120 give 20 and pass, while NAMT 100 gives 0 and is
        ' flagged. Val reads only the leading number, so blank text counts as 0 and "1,000" reads
        ' as 1.
        If RdbDN.Checked = True Then
            If TbxA01_INVNO.Text <> "" And ((Val(TbxA01_NAMT.Text) - Val(TbxA01_OAMT.Text)) <= 0) Then CheckA = False : TbxA01_NAMT.BackColor = Color.MistyRose
            If TbxA02_INVNO.Text <> "" And ((Val(TbxA02_NAMT.Text) - Val(TbxA02_OAMT.Text)) <= 0) Then CheckA = False : TbxA02_NAMT.BackColor = Color.MistyRose
            If TbxA03_INVNO.Text <> "" And ((Val(TbxA03_NAMT.Text) - Val(TbxA03_OAMT.Text)) <= 0) Then CheckA = False : TbxA03_NAMT.BackColor = Color.MistyRose
            If TbxA04_INVNO.Text <> "" And ((Val(TbxA04_NAMT.Text) - Val(TbxA04_OAMT.Text)) <= 0) Then CheckA = False : TbxA04_NAMT.BackColor = Color.MistyRose
            If TbxA05_INVNO.Text <> "" And ((Val(TbxA05_NAMT.Text) - Val(TbxA05_OAMT.Text)) <= 0) Then CheckA = False : TbxA05_NAMT.BackColor = Color.MistyRose
            If TbxA06_INVNO.Text <> "" And ((Val(TbxA06_NAMT.Text) - Val(TbxA06_OAMT.Text)) <= 0) Then CheckA = False : TbxA06_NAMT.BackColor = Color.MistyRose
            If TbxA07_INVNO.Text <> "" And ((Val(TbxA07_NAMT.Text) - Val(TbxA07_OAMT.Text)) <= 0) Then CheckA = False : TbxA07_NAMT.BackColor = Color.MistyRose
            If TbxA08_INVNO.Text <> "" And ((Val(TbxA08_NAMT.Text) - Val(TbxA08_OAMT.Text)) <= 0) Then CheckA = False : TbxA08_NAMT.BackColor = Color.MistyRose
            If TbxA09_INVNO.Text <> "" And ((Val(TbxA09_NAMT.Text) - Val(TbxA09_OAMT.Text)) <= 0) Then CheckA = False : TbxA09_NAMT.BackColor = Color.MistyRose
            If TbxA10_INVNO.Text <> "" And ((Val(TbxA10_NAMT.Text) - Val(TbxA10_OAMT.Text)) <= 0) Then CheckA = False : TbxA10_NAMT.BackColor = Color.MistyRose
            If CheckA = False Then
                MsgBox("มูลค่าเก่ามากกว่ามูลค่าใหม่ไม่ได้")
                Return False
            End If
        Else
            ' For a credit note, the subtraction is reversed, so the old amount must be greater
            ' than the new one. OAMT 100 and NAMT 80 give 20 and pass, while equal amounts are
            ' flagged.
            If TbxA01_INVNO.Text <> "" And ((Val(TbxA01_OAMT.Text) - Val(TbxA01_NAMT.Text)) <= 0) Then CheckA = False : TbxA01_NAMT.BackColor = Color.MistyRose
            If TbxA02_INVNO.Text <> "" And ((Val(TbxA02_OAMT.Text) - Val(TbxA02_NAMT.Text)) <= 0) Then CheckA = False : TbxA02_NAMT.BackColor = Color.MistyRose
            If TbxA03_INVNO.Text <> "" And ((Val(TbxA03_OAMT.Text) - Val(TbxA03_NAMT.Text)) <= 0) Then CheckA = False : TbxA03_NAMT.BackColor = Color.MistyRose
            If TbxA04_INVNO.Text <> "" And ((Val(TbxA04_OAMT.Text) - Val(TbxA04_NAMT.Text)) <= 0) Then CheckA = False : TbxA04_NAMT.BackColor = Color.MistyRose
            If TbxA05_INVNO.Text <> "" And ((Val(TbxA05_OAMT.Text) - Val(TbxA05_NAMT.Text)) <= 0) Then CheckA = False : TbxA05_NAMT.BackColor = Color.MistyRose
            If TbxA06_INVNO.Text <> "" And ((Val(TbxA06_OAMT.Text) - Val(TbxA06_NAMT.Text)) <= 0) Then CheckA = False : TbxA06_NAMT.BackColor = Color.MistyRose
            If TbxA07_INVNO.Text <> "" And ((Val(TbxA07_OAMT.Text) - Val(TbxA07_NAMT.Text)) <= 0) Then CheckA = False : TbxA07_NAMT.BackColor = Color.MistyRose
            If TbxA08_INVNO.Text <> "" And ((Val(TbxA08_OAMT.Text) - Val(TbxA08_NAMT.Text)) <= 0) Then CheckA = False : TbxA08_NAMT.BackColor = Color.MistyRose
            If TbxA09_INVNO.Text <> "" And ((Val(TbxA09_OAMT.Text) - Val(TbxA09_NAMT.Text)) <= 0) Then CheckA = False : TbxA09_NAMT.BackColor = Color.MistyRose
            If TbxA10_INVNO.Text <> "" And ((Val(TbxA10_OAMT.Text) - Val(TbxA10_NAMT.Text)) <= 0) Then CheckA = False : TbxA10_NAMT.BackColor = Color.MistyRose
            If CheckA = False Then
                MsgBox("มูลค่าใหม่มากกว่ามูลค่าเก่าไม่ได้")
                Return False
            End If
        End If
        ' Reached only when no header, spec or amount check failed.
        Return True
    End Function

    ''' <summary>
    ''' Fills specBox with the material specs found on the invoice's items, headed by "NONE"; an
    ''' empty invoice number leaves the list untouched.
    ''' </summary>
    Private Sub GenMatSpecForNewData(ByVal invNo As String, ByVal specBox As DevExpress.XtraEditors.ComboBoxEdit)
        If invNo = "" Then Exit Sub

        Try
            sqlconn.Open()
            Dim sqldt As New SqlClient.SqlDataAdapter
            sqldt.SelectCommand = sqlconn.CreateCommand
            ' DISTINCT applies to the spec and material code pair, so one spec can appear more
            ' than once when several material codes share it.
            sqldt.SelectCommand.CommandText = "SELECT distinct (MAT.MAT_SPEC)," & _
                           "INV.MAT_CODE " & _
                           " FROM CS_INVOICE_ITEM INV, CS_MATERIAL MAT " & _
                           " WHERE(INV.MAT_CODE = MAT.MAT_CODE) " & _
                           " AND INV.INV_NO = @inv_no ORDER BY MAT.MAT_SPEC,INV.MAT_CODE "
            sqldt.SelectCommand.Parameters.AddWithValue("@inv_no", invNo)
            Dim MATDT As New DataTable
            sqldt.Fill(MATDT)
            ' The added row has only MAT_SPEC set. Inserting it at index 0 makes "NONE" the first
            ' item, which is the value CanSave treats as no spec chosen.
            Dim NewR As DataRow = MATDT.NewRow
            NewR("MAT_SPEC") = "NONE"
            MATDT.Rows.InsertAt(NewR, 0)
            specBox.Properties.Items.Clear()
            For Each r As DataRow In MATDT.Rows
                specBox.Properties.Items.Add(r("MAT_SPEC"))
            Next

        Catch ex As Exception
            ' If the query fails, the message is shown and the list keeps whatever items it had
            ' reached; the connection is still closed in Finally.
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Maps an invoice, spec and size back to a material code, or returns "" when no item matches
    ''' or the query fails.
    ''' </summary>
    Private Function FindMatCode(ByVal invNo As String, ByVal matSpec As String, ByVal Size As String) As String
        Dim valReturn As String = ""
        ' The early return needs both the invoice number and the spec to be empty; when only one
        ' is empty, the query still runs.
        If invNo = "" And matSpec = "" Then
            Return ""
        End If
        Try
            sqlconn.Open()
            Dim sqlComm As SqlClient.SqlCommand = sqlconn.CreateCommand
            sqlComm.CommandText = " SELECT distinct (MAT.MAT_SPEC)," & _
                         "INV.MAT_CODE " & _
                         " FROM CS_INVOICE_ITEM INV, CS_MATERIAL MAT " & _
                         " WHERE(INV.MAT_CODE = MAT.MAT_CODE) " & _
                         " AND INV.INV_NO = @INV_NO " & _
                         " AND MAT.MAT_SPEC = @MAT_SPEC " & _
                         " AND INV.SIZE = @SIZE " & _
                         " ORDER BY MAT.MAT_SPEC,INV.MAT_CODE "
            sqlComm.Parameters.AddWithValue("@INV_NO", invNo)
            sqlComm.Parameters.AddWithValue("@MAT_SPEC", matSpec)
            sqlComm.Parameters.AddWithValue("@SIZE", Size)
            Dim sqldr As SqlClient.SqlDataReader = sqlComm.ExecuteReader
            ' Only the first row is read, which, given the ORDER BY, is the lowest material code
            ' among the matching items.
            If sqldr.Read = True Then
                valReturn = sqldr("MAT_CODE").ToString
            End If
            sqldr.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        Return valReturn
    End Function

    ''' <summary>
    ''' Fills SizeBox with the item sizes for the invoice and spec, headed by "NONE", in the same
    ''' way GenMatSpecForNewData fills the spec list.
    ''' </summary>
    Private Sub GenMatSizeForNewData(ByVal invNo As String, ByVal matSpec As String, ByVal SizeBox As DevExpress.XtraEditors.ComboBoxEdit)
        If invNo = "" And matSpec = "" Then Exit Sub
        Try
            sqlconn.Open()
            Dim SQLCMD As SqlClient.SqlCommand = sqlconn.CreateCommand
            Dim sqldt As New SqlClient.SqlDataAdapter
            sqldt.SelectCommand = sqlconn.CreateCommand
            ' Items with a NULL size are left out, and a size repeats when it pairs with more than
            ' one material code.
            sqldt.SelectCommand.CommandText = _
                   " SELECT DISTINCT(INV.SIZE),INV.MAT_CODE " & _
                   " FROM CS_INVOICE_ITEM INV, CS_MATERIAL M" & _
                   " WHERE INV.MAT_CODE = M.MAT_CODE" & _
                   " AND INV.INV_NO = @INV_NO " & _
                   " AND M.MAT_SPEC = @MAT_SPEC " & _
                   " AND INV.SIZE IS NOT NULL " & _
                   " ORDER BY INV.SIZE,INV.MAT_CODE "
            sqldt.SelectCommand.Parameters.AddWithValue("@INV_NO", invNo)
            sqldt.SelectCommand.Parameters.AddWithValue("@MAT_SPEC", matSpec)
            Dim MATDT As New DataTable
            sqldt.Fill(MATDT)
            ' The "NONE" row carries only SIZE, so it sits first in the list ahead of the real
            ' sizes.
            Dim NewR As DataRow = MATDT.NewRow
            NewR("SIZE") = "NONE"
            MATDT.Rows.InsertAt(NewR, 0)
            SizeBox.Properties.Items.Clear()
            For Each r As DataRow In MATDT.Rows
                SizeBox.Properties.Items.Add(r("SIZE"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the given box with the distinct item descriptions of a general invoice, headed by
    ''' "NONE". The invoice number is not checked for empty here. The connection is not opened in
    ''' this method, because SqlDataAdapter.Fill opens a closed connection and closes it again
    ''' itself.
    ''' </summary>
    Private Sub GenDescForGenInvoice(ByVal invNo As String, ByVal SizeBox As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim sqldt As New SqlClient.SqlDataAdapter
            sqldt.SelectCommand = sqlconn.CreateCommand
            sqldt.SelectCommand.CommandText = _
                   " SELECT DISTINCT (GINVI.DESCRPT) FROM CS_GEN_INVOICE GINV, CS_GEN_INVOICE_ITEM GINVI " & _
                   " WHERE GINV.INV_NO = GINVI.INV_NO " & _
                   " AND GINV.INV_NO = @INV_NO " & _
                   " GROUP BY GINVI.DESCRPT " & _
                   " ORDER BY GINVI.DESCRPT "
            sqldt.SelectCommand.Parameters.AddWithValue("@INV_NO", invNo)
            Dim MATDT As New DataTable
            sqldt.Fill(MATDT)
            Dim NewR As DataRow = MATDT.NewRow
            NewR("DESCRPT") = "NONE"
            MATDT.Rows.InsertAt(NewR, 0)
            SizeBox.Properties.Items.Clear()
            For Each r As DataRow In MATDT.Rows
                SizeBox.Properties.Items.Add(r("DESCRPT"))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when the number is found as a general invoice. An empty number, a number
    ''' found in neither table, or a query error all leave the default True, so CanSave then demands
    ''' a spec for that row.
    ''' </summary>
    Private Function IsNotGenInvoice(ByVal InvNo As String) As Boolean
        Dim valReturn As Boolean = True
        If InvNo = "" Then
            Return valReturn
        End If

        Try
            sqlconn.Open()

            Dim sqlComm As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' The union tags rows from CS_INVOICE with '1' and rows from CS_GEN_INVOICE with '2';
            ' only the first row returned is inspected.
            sqlComm.CommandText = "SELECT A.INV_TYPE FROM ( SELECT I.INV_NO, I.CUST_CODE, '1' [INV_TYPE] FROM CS_INVOICE I WHERE I.INV_NO = @inv_no" & _
                                  " UNION SELECT G.INV_NO, G.CUST_CODE, '2' [INV_TYPE] FROM CS_GEN_INVOICE G WHERE G.INV_NO = @inv_no ) A "
            sqlComm.Parameters.AddWithValue("@inv_no", InvNo)

            Dim sqlDr As SqlClient.SqlDataReader = sqlComm.ExecuteReader
            If sqlDr.Read = True Then
                If "1" = sqlDr("INV_TYPE".ToString) Then
                    valReturn = True
                Else
                    valReturn = False
                End If
            End If
            sqlDr.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
        Return valReturn
    End Function

End Class
