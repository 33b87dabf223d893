' Handles the invoice lookups and the load-time setup of a form that handles DC documents, with
' every query running on the shared sqlconn connection, which each method opens and closes itself.
' IsFreeInvoice checks whether an invoice number exists in either the regular or the general
' invoice table. GetDetailForGenInvoice fills a row of text boxes from the items of one general
' invoice that match a size description, then recalculates the form's total amount, quantity and
' weight. DCN01B_Load sets the connection string before anything else, then resets the screen and
' sets the default date, VAT rate, tab and radio buttons.
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Function IsFreeInvoice(ByVal InvNo As String) As Boolean
        ' True means the number is free. An empty number counts as free without a query, and so
        ' does any failure, because ret stays True when an exception is caught.
        Dim ret As Boolean = True

        If InvNo = "" Then
            Return ret
        End If

        Try

            sqlconn.Open()
            Dim command As SqlClient.SqlCommand = sqlconn.CreateCommand

            ' The UNION checks both invoice tables at once. A match in either one returns a row,
            ' and any row means the number is taken.
            command.CommandText = "SELECT A.INV_TYPE " & _
                                "FROM ( " & _
                                "SELECT I.INV_NO, I.CUST_CODE, '1' [INV_TYPE] " & _
                                "FROM CS_INVOICE I " & _
                                "WHERE I.INV_NO = @inv_no " & _
                                "UNION " & _
                                "SELECT G.INV_NO, G.CUST_CODE, '2' [INV_TYPE] " & _
                                "FROM CS_GEN_INVOICE G " & _
                                "WHERE G.INV_NO = @inv_no " & _
                                ") A "

            command.Parameters.AddWithValue("@inv_no", InvNo)

            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader

            If reader.Read = True Then
                ret = False
            End If
            reader.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally closes the connection on success and on failure, so the next method can call
            ' Open on sqlconn again.
            sqlconn.Close()
        End Try

        Return ret

    End Function

    Private Sub GetDetailForGenInvoice(ByVal InvNoBox As DevExpress.XtraEditors.TextEdit, ByVal DoNoBox As DevExpress.XtraEditors.TextEdit, ByVal SizeBox As DevExpress.XtraEditors.ComboBoxEdit, ByVal QtyBox As DevExpress.XtraEditors.TextEdit, ByVal PRCBox As DevExpress.XtraEditors.TextEdit, _
                                                           ByVal PriceBox As DevExpress.XtraEditors.TextEdit, ByVal OldAmtBox As DevExpress.XtraEditors.TextEdit, ByVal NewAmtBox As DevExpress.XtraEditors.TextEdit, ByVal ChangeAmtBox As DevExpress.XtraEditors.TextEdit)
        ' With a blank invoice the boxes are cleared and the totals recalculated. The size box is
        ' left as it is, so the user can still re-enter an invoice.
        If InvNoBox.Text = "" Then
            DoNoBox.Text = ""
            QtyBox.Text = ""
            PRCBox.Text = ""
            PriceBox.Text = ""
            OldAmtBox.Text = ""
            NewAmtBox.Text = ""
            ChangeAmtBox.Text = ""
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
            Exit Sub
        End If

        Try
            sqlconn.Open()
            Dim command As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' The query takes only general invoices that are also recorded in CS_INVOICE_NEW as
            ' TRANS_TYPE '2' for the branch flagged '*'. Grouping by description sums every item
            ' line of that size. For example, lines of 100 and 50 give INV_AMT 150.
            command.CommandText = " SELECT INV.INV_NO,INVI.DESCRPT, SUM(INVI.INV_AMT) INV_AMT, INV.VAT_NO, SUM(INVI.INV_QTY) INV_QTY, INV.CANCEL_FLAG " & _
                                     " FROM CS_GEN_INVOICE INV, CS_GEN_INVOICE_ITEM INVI, CS_INVOICE_NEW INVN " & _
                                     " WHERE(INV.INV_NO = INVN.TRANS_NO) " & _
                                     " AND INV.INV_NO = INVI.INV_NO " & _
                                     " AND INVN.TRANS_TYPE = '2' " & _
                                     " AND INV.INV_NO = @INV_NO " & _
                                     " AND INVI.DESCRPT = @DESC " & _
                                     " AND INVN.BRANCH_CODE = (SELECT ACC_BRANCH_CODE FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG='*') " & _
                                     " GROUP BY INV.INV_NO, INV.VAT_NO, INVI.DESCRPT, INV.CANCEL_FLAG " & _
                                     " ORDER BY INV.INV_NO "

            command.Parameters.AddWithValue("@INV_NO", InvNoBox.Text.Trim)
            command.Parameters.AddWithValue("@DESC", SizeBox.Text.Trim)
            Dim reader As SqlClient.SqlDataReader = command.ExecuteReader
            If reader.Read = True Then
                InvNoBox.Text = reader("INV_NO").ToString
                DoNoBox.Text = reader("VAT_NO").ToString
                QtyBox.Text = reader("INV_QTY").ToString
                PRCBox.Text = "PCS"
                PriceBox.Text = "0.00"
                ' The summed amount becomes the old amount, while price, new amount and change
                ' start at 0.00 for the user to edit.
                OldAmtBox.Text = reader("INV_AMT").ToString
                NewAmtBox.Text = "0.00"
                ChangeAmtBox.Text = "0.00"
            Else
                QtyBox.Text = ""
                PRCBox.Text = "PCS"
                PriceBox.Text = "0.00"
                OldAmtBox.Text = "0.00"
                NewAmtBox.Text = "0.00"
                ChangeAmtBox.Text = "0.00"
                MsgBox("THIS SIZE DATA NOT FOUND!!!")
            End If
            ' Totals are recalculated on both the found and the not-found path, but not when an
            ' exception skips to Catch.
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
        Catch ex As Exception
            MsgBox(ex.Message)
            InvNoBox.Focus()
        Finally
            sqlconn.Close()
        End Try
    End Sub

    Private Sub DCN01B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = (Configuration.GetSqlConnString)

        ClearScreen()
        ' The en-US culture keeps the Gregorian year and the dd/MM/yyyy digits whatever the
        ' machine's regional settings are.
        TbxDC_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        TbxVAT_RATE.Text = GetVAT_Rate()
        XtraTabControl1.SelectedTabPageIndex = 0
        RdbDN.Checked = False
        RdbCN.Checked = False
        TbxDC_NO.Focus()
    End Sub
End Class
