' Saves the form's invoice through the PELNODEX18_SAVE stored procedure, then shows or prints a
' report of it. The save handler refuses a locked year-month and checks CanSave. It then sends
' header fields, three flags and ten detail rows, and writes the invoice and VAT numbers the
' procedure returns back into the form. LockInvoice and both report helpers read TbxINV_NO, so
' they depend on it holding the saved number. The shared sqlconn is opened and closed only inside
' the save handler, and a leave handler keeps an edited invoice date in the same month and year as
' Hidden_InvDate.
Imports System.Data.SqlClient

Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lock check on the invoice date runs before CanSave, so a locked period exits without
    ''' validation or any database call.
    ''' </summary>
    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click

        If IS_YEARMONTH_LOCKED(TbxINV_DATE.Text) Then
            MsgBox("LOCK แล้วแก้ไขไม่ได้")
            Exit Sub
        End If

        ' Becomes True only after the procedure has run and the form has taken its outputs, so a
        ' save that threw is never printed.
        Dim isShowReport As Boolean = False

        If CanSave() Then

            Try
                ' Closed in Finally, so every exit from the Try, including an exception, releases
                ' the shared connection.
                sqlconn.Open()
                Dim sqlCmd As SqlCommand = sqlconn.CreateCommand
                sqlCmd.CommandType = CommandType.StoredProcedure
                sqlCmd.CommandText = "[PELNODEX18_SAVE]"
                ' Empty text goes as DBNull rather than an empty string, so a blank TbxINV_NO or
                ' TbxVAT_NO reaches the procedure as NULL; the numbers it returns are written back
                ' below.
                sqlCmd.Parameters.AddWithValue("@P_INV_NO", IIf(TbxINV_NO.Text = "", DBNull.Value, TbxINV_NO.Text))
                sqlCmd.Parameters.AddWithValue("@P_VAT_NO", IIf(TbxVAT_NO.Text = "", DBNull.Value, TbxVAT_NO.Text))
                sqlCmd.Parameters.AddWithValue("@P_ORDER_NO", IIf(TbxORDER_NO.Text = "", DBNull.Value, TbxORDER_NO.Text))
                ' The date is converted by ThaiDate2DBDate. Like the amount, rate, VAT and
                ' customer code below, it has no empty-to-DBNull branch.
                sqlCmd.Parameters.AddWithValue("@P_INV_DATE", ThaiDate2DBDate(TbxINV_DATE.Text))
                sqlCmd.Parameters.AddWithValue("@P_INV_AMT", TbxTAMT.Text)
                sqlCmd.Parameters.AddWithValue("@P_VAT_RATE", TbxVAT_RATE.Text)
                sqlCmd.Parameters.AddWithValue("@P_VAT_AMT", TbxVAT.Text)
                sqlCmd.Parameters.AddWithValue("@P_DEPOSIT_AMT", IIf(TbxDeposit.Text = "", DBNull.Value, TbxDeposit.Text))
                sqlCmd.Parameters.AddWithValue("@P_CUST_CODE", TbxCUST_CODE.Text)
                sqlCmd.Parameters.AddWithValue("@P_CUST_NAME", IIf(TbxCUST_NAME.Text = "", DBNull.Value, TbxCUST_NAME.Text))
                sqlCmd.Parameters.AddWithValue("@P_THAI_NAME", IIf(TbxTNAME.Text = "", DBNull.Value, TbxTNAME.Text))
                sqlCmd.Parameters.AddWithValue("@P_ADDRESS1", IIf(TbxADDRESS1.Text = "", DBNull.Value, TbxADDRESS1.Text))
                sqlCmd.Parameters.AddWithValue("@P_ADDRESS2", IIf(TbxADDRESS2.Text = "", DBNull.Value, TbxADDRESS2.Text))
                sqlCmd.Parameters.AddWithValue("@P_REMARK", IIf(TbxRemark.Text = "", DBNull.Value, TbxRemark.Text))
                ' Ticked boxes send "*" and unticked ones send DBNull, never a false value.
                sqlCmd.Parameters.AddWithValue("@P_COMMISSION_FLAG", IIf(CbxCOMMISSION.Checked, "*", DBNull.Value))
                sqlCmd.Parameters.AddWithValue("@P_SCRAP_FLAG", IIf(CbxScrap.Checked, "*", DBNull.Value))
                sqlCmd.Parameters.AddWithValue("@P_SALE_PART_FLAG", IIf(Me.chkSalePart.Checked, "*", DBNull.Value))
                ' Ten detail rows follow, each with a description, quantity, price and amount
                ' suffixed 01 to 10. Each blank cell becomes DBNull on its own, apart from the
                ' rest of its row.
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_01", IIf(TbxA01_DESCRPT.Text = "", DBNull.Value, TbxA01_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_01", IIf(TbxA01_QTY.Text = "", DBNull.Value, TbxA01_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_01", IIf(TbxA01_Price.Text = "", DBNull.Value, TbxA01_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_01", IIf(TbxA01_AMT.Text = "", DBNull.Value, TbxA01_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_02", IIf(TbxA02_DESCRPT.Text = "", DBNull.Value, TbxA02_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_02", IIf(TbxA02_QTY.Text = "", DBNull.Value, TbxA02_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_02", IIf(TbxA02_Price.Text = "", DBNull.Value, TbxA02_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_02", IIf(TbxA02_AMT.Text = "", DBNull.Value, TbxA02_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_03", IIf(TbxA03_DESCRPT.Text = "", DBNull.Value, TbxA03_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_03", IIf(TbxA03_QTY.Text = "", DBNull.Value, TbxA03_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_03", IIf(TbxA03_Price.Text = "", DBNull.Value, TbxA03_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_03", IIf(TbxA03_AMT.Text = "", DBNull.Value, TbxA03_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_04", IIf(TbxA04_DESCRPT.Text = "", DBNull.Value, TbxA04_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_04", IIf(TbxA04_QTY.Text = "", DBNull.Value, TbxA04_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_04", IIf(TbxA04_Price.Text = "", DBNull.Value, TbxA04_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_04", IIf(TbxA04_AMT.Text = "", DBNull.Value, TbxA04_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_05", IIf(TbxA05_DESCRPT.Text = "", DBNull.Value, TbxA05_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_05", IIf(TbxA05_QTY.Text = "", DBNull.Value, TbxA05_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_05", IIf(TbxA05_Price.Text = "", DBNull.Value, TbxA05_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_05", IIf(TbxA05_AMT.Text = "", DBNull.Value, TbxA05_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_06", IIf(TbxA06_DESCRPT.Text = "", DBNull.Value, TbxA06_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_06", IIf(TbxA06_QTY.Text = "", DBNull.Value, TbxA06_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_06", IIf(TbxA06_Price.Text = "", DBNull.Value, TbxA06_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_06", IIf(TbxA06_AMT.Text = "", DBNull.Value, TbxA06_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_07", IIf(TbxA07_DESCRPT.Text = "", DBNull.Value, TbxA07_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_07", IIf(TbxA07_QTY.Text = "", DBNull.Value, TbxA07_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_07", IIf(TbxA07_Price.Text = "", DBNull.Value, TbxA07_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_07", IIf(TbxA07_AMT.Text = "", DBNull.Value, TbxA07_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_08", IIf(TbxA08_DESCRPT.Text = "", DBNull.Value, TbxA08_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_08", IIf(TbxA08_QTY.Text = "", DBNull.Value, TbxA08_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_08", IIf(TbxA08_Price.Text = "", DBNull.Value, TbxA08_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_08", IIf(TbxA08_AMT.Text = "", DBNull.Value, TbxA08_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_09", IIf(TbxA09_DESCRPT.Text = "", DBNull.Value, TbxA09_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_09", IIf(TbxA09_QTY.Text = "", DBNull.Value, TbxA09_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_09", IIf(TbxA09_Price.Text = "", DBNull.Value, TbxA09_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_09", IIf(TbxA09_AMT.Text = "", DBNull.Value, TbxA09_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_DESCRIPTION_10", IIf(TbxA10_DESCRPT.Text = "", DBNull.Value, TbxA10_DESCRPT.Text))
                sqlCmd.Parameters.AddWithValue("@P_QTY_10", IIf(TbxA10_QTY.Text = "", DBNull.Value, TbxA10_QTY.Text))
                sqlCmd.Parameters.AddWithValue("@P_PRICE_10", IIf(TbxA10_Price.Text = "", DBNull.Value, TbxA10_Price.Text))
                sqlCmd.Parameters.AddWithValue("@P_AMOUNT_10", IIf(TbxA10_AMT.Text = "", DBNull.Value, TbxA10_AMT.Text))
                sqlCmd.Parameters.AddWithValue("@P_USER_ID", Configuration.LoginUser)

                ' Output parameters need a declared size, and 255 characters are reserved for each
                ' returned number.
                sqlCmd.Parameters.Add("@OUT_INV_NO", SqlDbType.VarChar, 255)
                sqlCmd.Parameters("@OUT_INV_NO").Direction = ParameterDirection.Output
                sqlCmd.Parameters.Add("@OUT_VAT_NO", SqlDbType.VarChar, 255)
                sqlCmd.Parameters("@OUT_VAT_NO").Direction = ParameterDirection.Output

                ' Output parameter values are filled only once the command has executed, so the
                ' reads below must follow this call.
                sqlCmd.ExecuteNonQuery()

                ' Replaces the entered numbers with the procedure's. For example, a blank
                ' TbxINV_NO sent as NULL takes whatever value the procedure returned, and
                ' LockInvoice and the report then use that value.
                TbxINV_NO.Text = sqlCmd.Parameters("@OUT_INV_NO").Value
                TbxVAT_NO.Text = sqlCmd.Parameters("@OUT_VAT_NO").Value

                ' Lock Invoice number
                LockInvoice(TbxINV_NO.Text, "2")

                'Lock Save
                BtnUpdate.Enabled = False

                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")

                isShowReport = True

            Catch ex As Exception
                ' Any failure ends here, whether on open, in the procedure or when assigning the
                ' output values. isShowReport then stays False, so nothing prints.
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try

            ' Runs after the connection is closed, whether the save succeeded or failed, as long
            ' as CanSave passed.
            LoadDetail()

            ' Printing comes after LoadDetail, so the report uses TbxINV_NO as it stands after the
            ' reload.
            If isShowReport Then
                ViewReportPrint()
            End If

        End If

    End Sub

#Region " View Report Method"
    ''' <summary>
    ''' Preview path: builds PELNODEX018_01 with InvNo taken from TbxINV_NO, renders it and switches
    ''' to XtraTabPage2 so it is visible. It does not print.
    ''' </summary>
    Private Sub ViewReport()
        Me.ReportViewerMini1.InitReport(New PELNODEX018_01)
        Me.ReportViewerMini1.AddParameterWithValue("InvNo", TbxINV_NO.Text)
        Me.ReportViewerMini1.ViewReport()
        XtraTabControl1.SelectedTabPage = XtraTabPage2
    End Sub

    ''' <summary>
    ''' Same setup as ViewReport, but it sends the rendered report to print and leaves the selected
    ''' tab unchanged.
    ''' </summary>
    Private Sub ViewReportPrint()
        Me.ReportViewerMini1.InitReport(New PELNODEX018_01)
        Me.ReportViewerMini1.AddParameterWithValue("InvNo", TbxINV_NO.Text)
        Me.ReportViewerMini1.ViewReport()
        Me.ReportViewerMini1.PrintReport()
    End Sub
#End Region

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Stops a preview with no invoice number, because InvNo is the report's only parameter.
        ' Whether that number exists in the database is not checked here.
        If TbxINV_NO.Text = "" Then
            MessageBox.Show("ต้องกรอกหมายเลข Invoice ก่อน")
            Exit Sub
        End If
        ViewReport()
    End Sub

    'VARIABLE FOR CHECK OLD VALUE ON  ON LEAVE EVENT ---------------------------------------
    Private Sub TbxINV_DATE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxINV_DATE.Leave
        ' The check applies only once Hidden_InvDate holds a date; while it is empty, any entered
        ' date is accepted.
        If Hidden_InvDate.Text <> "" Then
            ' The date is expected as dd/MM/yyyy with at least 10 characters. For example,
            ' "15/03/2024" gives month "03" from position 3 and year "2024" from position 6. A
            ' shorter entered date is treated as a change of month or year.
            If TbxINV_DATE.Text.Length < 10 _
                                            OrElse TbxINV_DATE.Text.Substring(3, 2) <> Hidden_InvDate.Text.Substring(3, 2) _
                                            OrElse TbxINV_DATE.Text.Substring(6, 4) <> Hidden_InvDate.Text.Substring(6, 4) Then
                MsgBox("ห้ามเปลี่ยนแปลงเดือนหรือปีของ INV DATE")
                ' Restores the whole original date, so the day is discarded too, not just the
                ' changed month or year.
                TbxINV_DATE.Text = Hidden_InvDate.Text
                Exit Sub
            End If
        End If
    End Sub
    'VARIABLE FOR CHECK OLD VALUE ON  ON LEAVE EVENT ---------------------------------------

End Class
