Imports TALRAZO

' Receipts of billing notes: creating and printing them (PELNODEX39), recording and cancelling their
' payment (PELNODEX36) and cancelling them (PELNODEX40R), opened as the main menu opens them.
Public Class ReceiptBillingTests

    ''' <summary>
    ''' Runs before each test, with user 00001 logged in.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
    End Sub

    ''' <summary>
    ''' Today's date moved by the given number of months, as dd/MM/yyyy text. For example, Today(-3)
    ''' is three months back.
    ''' </summary>
    Private Shared Function Today(Optional ByVal months As Integer = 0) As String
        Return Date.Today.AddMonths(months).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' A receipt of 1070 for a billing note of one invoice, dated today unless given; a paid one has
    ' its payment recorded on it and on the invoice.
    Private Shared Sub Receipt(ByVal rcvNo As String, ByVal billNo As String, ByVal paid As Boolean, Optional ByVal months As Integer = 0)
        ' BillingTests.Bill is given customer TC36 and a single invoice number, which is billNo
        ' followed by I.
        BillingTests.Bill(billNo, "TC36", billNo & "I")
        Db.Execute("DELETE FROM CS_RECEIVE WHERE RCV_NO = @p0", rcvNo)
        ' A paid receipt gets CHEQUE_AMT 1070, ADJUST_AMT 0 and RCV_FLAG '*'. An unpaid receipt
        ' gets Nothing for all three.
        Db.Execute("INSERT INTO CS_RECEIVE (RCV_NO, RCV_DATE, CUST_CODE, BILL_NO, RCV_AMT, CHEQUE_AMT, ADJUST_AMT, RCV_FLAG) VALUES (@p0, @p1, 'TC36', @p2, 1070, @p3, @p4, @p5)",
                   rcvNo, [Global].ThaiDate2DBDate(Today(months)), billNo, If(paid, 1070, Nothing), If(paid, 0, Nothing), If(paid, "*", Nothing))
        ' When the receipt is paid, every invoice of the bill is also marked received.
        If paid Then Db.Execute("UPDATE CS_INVOICE_NEW SET RCV_FLAG = '*' WHERE BILL_NO = @p0", billNo)
    End Sub

    ' The receipt's RCV_FLAG and CANCEL_FLAG, then its invoice's RCV_FLAG, '-' for NULL.
    Private Shared Function Flags(ByVal rcvNo As String) As String
        ' Joins on BILL_NO, so the receipt's bill must have an invoice. For example, "*-*" means
        ' paid, not cancelled and invoice received, while "-*-" means the receipt was cancelled
        ' and nothing was received.
        Return CStr(Db.Scalar("SELECT coalesce(R.RCV_FLAG, '-') || coalesce(R.CANCEL_FLAG, '-') || coalesce(I.RCV_FLAG, '-') FROM CS_RECEIVE R JOIN CS_INVOICE_NEW I ON I.BILL_NO = R.BILL_NO WHERE R.RCV_NO = @p0", rcvNo))
    End Function

    <Fact>
    Public Sub J32_ReceiptShowsAndTheAdjustFollowsTheCheque()
        Receipt("TR32", "TB320", False)
        Dim f As PELNODEX36 = BillingTests.Open(Of PELNODEX36)()
        Assert.Empty(BillingTests.Enter(f.TbxRCV_NO, "TR32", f.TbxCHEQUE_AMT))
        Assert.Equal("TB320", f.TbxBILL_NO.Text)
        Assert.Equal("CUSTOMER TC36", f.TbxCUST_NAME.Text)
        Assert.Equal("1070.00", f.TbxRCV_AMT.Text)
        Assert.True(f.BtnUpdate.Enabled)
        Assert.False(f.BtnCancel.Enabled)
        BillingTests.Enter(f.TbxCHEQUE_AMT, "1000", f.TbxREMARK)
        ' The adjustment is 1070 − 1000 = 70.00.
        Assert.Equal("70.00", f.TbxADJUST_AMT.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub J33_PaymentIsRecorded()
        Receipt("TR33", "TB330", False)
        Dim f As PELNODEX36 = BillingTests.Open(Of PELNODEX36)()
        BillingTests.Enter(f.TbxRCV_NO, "TR33", f.TbxCHEQUE_AMT)
        BillingTests.Enter(f.TbxCHEQUE_AMT, "1050", f.BtnUpdate)
        Assert.Equal({"คุณต้องการบันทึกการรับชำระหนี้ เลขที่ใบเสร็จ [TR33] ใช่หรือไม่ ?",
                      "บันทึกข้อมูลเรียบร้อยแล้ว" & vbCrLf & "รับชำระ INVOICE ของใบวางบิล TB330 1 รายการ"}, BillingTests.Click(f.BtnUpdate))
        Assert.True(f.BtnCancel.Enabled)
        f.Close()
        Assert.Equal("*-*", Flags("TR33"))
        ' The adjustment is 1070 − 1050 = 20.00.
        Assert.Equal("1050.00 20.00 00001", Db.Scalar("SELECT CHEQUE_AMT || ' ' || ADJUST_AMT || ' ' || USER_ID FROM CS_RECEIVE WHERE RCV_NO = 'TR33'"))
    End Sub

    <Fact>
    Public Sub J34_PaymentIsCancelled()
        Receipt("TR34", "TB340", True)
        Dim f As PELNODEX36 = BillingTests.Open(Of PELNODEX36)()
        BillingTests.Enter(f.TbxRCV_NO, "TR34", f.TbxREMARK)
        Assert.False(f.BtnUpdate.Enabled)
        Assert.Equal("ยกเลิกข้อมูลเรียบร้อยแล้ว" & vbCrLf & "ยกเลิกรับชำระ INVOICE ของใบวางบิล TB340 1 รายการ", BillingTests.Click(f.BtnCancel).Last())
        Assert.True(f.BtnUpdate.Enabled)
        f.Close()
        ' Cancelling the payment clears the receipt's flag and the invoice's flag alike.
        Assert.Equal("---", Flags("TR34"))
    End Sub

    <Fact>
    Public Sub ReceiptAmountMustBeChequePlusAdjust()
        ' The amounts kept from an earlier payment no longer add up to the receipt's amount.
        Receipt("TR35", "TB350", False)
        Db.Execute("UPDATE CS_RECEIVE SET CHEQUE_AMT = 1000, ADJUST_AMT = 60 WHERE RCV_NO = 'TR35'")
        Dim f As PELNODEX36 = BillingTests.Open(Of PELNODEX36)()
        BillingTests.Enter(f.TbxRCV_NO, "TR35", f.TbxREMARK)
        ' The stored amounts are 1000 + 60 = 1060, which is not 1070. The save is refused, and
        ' Flags afterwards shows nothing changed.
        Assert.Equal("60.00", f.TbxADJUST_AMT.Text)
        Assert.Equal({"จำนวนเงินไม่ตรงกับในใบวางบิล"}, BillingTests.Click(f.BtnUpdate))
        f.Close()
        Assert.Equal("---", Flags("TR35"))
        ' Tenths that add up are accepted: 0.10 + 0.20 makes a receipt of 0.30.
        Db.Execute("UPDATE CS_RECEIVE SET RCV_AMT = 0.30, CHEQUE_AMT = NULL, ADJUST_AMT = NULL WHERE RCV_NO = 'TR35'")
        f = BillingTests.Open(Of PELNODEX36)()
        BillingTests.Enter(f.TbxRCV_NO, "TR35", f.TbxCHEQUE_AMT)
        BillingTests.Enter(f.TbxCHEQUE_AMT, "0.1", f.BtnUpdate)
        ' 0.30 − 0.1 = 0.20. The sum is then exact, so the mismatch message is not the first one
        ' shown.
        Assert.Equal("0.20", f.TbxADJUST_AMT.Text)
        Assert.NotEqual("จำนวนเงินไม่ตรงกับในใบวางบิล", BillingTests.Click(f.BtnUpdate).First())
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptDatedOutsideTwoMonthsIsReadOnly()
        ' Dated three months back, the receipt is outside the two-month window, so both buttons
        ' stay off.
        Receipt("TR36", "TB360", True, -3)
        Dim f As PELNODEX36 = BillingTests.Open(Of PELNODEX36)()
        Assert.Equal({"วันที่ใบเสร็จเกิน 2 เดือนแล้ว แก้ไขไม่ได้"}, BillingTests.Enter(f.TbxRCV_NO, "TR36", f.TbxREMARK))
        Assert.Equal(Today(-3), f.TbxRCV_DATE.Text)
        Assert.False(f.BtnUpdate.Enabled)
        Assert.False(f.BtnCancel.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub J35_NewReceiptTakesTheBillsAmount()
        ' TR370 makes sure at least one receipt exists, so TbxLastNo must show the highest RCV_NO.
        Receipt("TR370", "TB370", False)
        BillingTests.Bill("TB37", "TC37", "TI371", "TI372")
        Db.Execute("DELETE FROM CS_RECEIVE WHERE RCV_NO = 'TR37'")
        Dim f As PELNODEX39 = BillingTests.Open(Of PELNODEX39)()
        Assert.Equal(Db.Scalar("SELECT RCV_NO FROM CS_RECEIVE ORDER BY RCV_NO DESC LIMIT 1"), f.TbxLastNo.Text)
        ' An unknown number gets a message, but the screen stays open for a new receipt.
        Assert.Equal({"ไม่มีใบเสร็จหมายเลขนี้"}, BillingTests.Enter(f.TbxRCV_NO, "TR37", f.TbxCUST_CODE))
        Assert.True(f.BtnUpdate.Enabled)
        BillingTests.Enter(f.TbxCUST_CODE, "TC37", f.TbxBILL_NO)
        Assert.Equal("CUSTOMER TC37", f.TbxCUST_NAME.Text)
        Assert.Empty(BillingTests.Enter(f.TbxBILL_NO, "TB37", f.TbxREMARK))
        ' A one-invoice bill gives 1070.00 in J36, so this two-invoice bill gives 2140.00.
        Assert.Equal("2140.00", f.TbxRCV_AMT.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub J36_ReceiptIsSaved()
        BillingTests.Bill("TB38", "TC38", "TI381")
        Db.Execute("DELETE FROM CS_RECEIVE WHERE RCV_NO = 'TR38'")
        Dim f As PELNODEX39 = BillingTests.Open(Of PELNODEX39)()
        BillingTests.Enter(f.TbxRCV_NO, "TR38", f.TbxCUST_CODE)
        BillingTests.Enter(f.TbxCUST_CODE, "TC38", f.TbxBILL_NO)
        BillingTests.Enter(f.TbxBILL_NO, "TB38", f.TbxREMARK)
        BillingTests.Enter(f.TbxREMARK, "FIRST PAYMENT", f.BtnUpdate)
        Assert.Equal("บันทึกข้อมูลใบเสร็จเรียบร้อยแล้ว", BillingTests.Click(f.BtnUpdate).Last())
        Assert.True(f.btnReceiptCancel.Enabled)
        f.Close()
        ' A new receipt is saved with both RCV_FLAG and CANCEL_FLAG null.
        Assert.Equal(Date.Today.ToString("yyyy-MM-dd") & " TC38 TB38 1070.00 FIRST PAYMENT 00001",
                     Db.Scalar("SELECT to_char(RCV_DATE, 'YYYY-MM-DD') || ' ' || CUST_CODE || ' ' || BILL_NO || ' ' || RCV_AMT || ' ' || REMARK || ' ' || USER_ID FROM CS_RECEIVE WHERE RCV_NO = 'TR38' AND RCV_FLAG IS NULL AND CANCEL_FLAG IS NULL"))
    End Sub

    <Fact>
    Public Sub J37_ReceiptIsPrinted()
        Receipt("TR39", "TB390", False)
        Dim f As PELNODEX39 = BillingTests.Open(Of PELNODEX39)()
        BillingTests.Enter(f.TbxRCV_NO, "TR39", f.TbxREMARK)
        f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
        Assert.Empty(BillingTests.Click(f.btnPrint))
        Assert.Contains("PELNODEX39_FORM", f.ReportViewerMini1.CrystalReportViewer1.Text)
        Assert.Contains("RCVNO = TR39", f.ReportViewerMini1.CrystalReportViewer1.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub J38_PaymentIsCancelledFromTheReceipt()
        Receipt("TR40", "TB400", True)
        Dim f As PELNODEX39 = BillingTests.Open(Of PELNODEX39)()
        BillingTests.Enter(f.TbxRCV_NO, "TR40", f.TbxREMARK)
        ' The receipt cannot be cancelled while its payment is recorded. The button comes on only
        ' after the payment is cancelled.
        Assert.False(f.btnReceiptCancel.Enabled)
        Assert.Equal("ยกเลิกข้อมูลการชำระเงินเรียบร้อยแล้ว" & vbCrLf & "ยกเลิกรับชำระ INVOICE ของใบวางบิล TB400 1 รายการ", BillingTests.Click(f.btnPaymentCancel).Last())
        Assert.True(f.btnReceiptCancel.Enabled)
        f.Close()
        Assert.Equal("---", Flags("TR40"))
    End Sub

    <Fact>
    Public Sub J39_ReceiptIsCancelledFromTheReceiptScreen()
        Receipt("TR41", "TB410", False)
        Dim f As PELNODEX39 = BillingTests.Open(Of PELNODEX39)()
        BillingTests.Enter(f.TbxRCV_NO, "TR41", f.TbxREMARK)
        Assert.Equal({"ต้องการยกเลิกใบเสร็จเลขที่ TR41 หรือไม่?", "ยกเลิกข้อมูลใบเสร็จเลขที่ TR41 เรียบร้อยแล้ว", "ดำเนินการเรียบร้อยแล้ว"}, BillingTests.Click(f.btnReceiptCancel))
        Assert.Equal("", f.TbxRCV_NO.Text)
        f.Close()
        ' Only CANCEL_FLAG is set. The receipt had no payment, so the invoice flag stays unset.
        Assert.Equal("-*-", Flags("TR41"))
    End Sub

    <Fact>
    Public Sub J41_ReceiptIsCancelled()
        Receipt("TR42", "TB420", False)
        Dim f As PELNODEX40R = BillingTests.Open(Of PELNODEX40R)()
        ' The focus moves on to BtnClear, so the receipt box's Leave handler runs.
        BillingTests.Enter(f.TbxRCV_NO, "TR42", f.BtnClear)
        Assert.True(f.BtnExecute.Enabled)
        Assert.Equal("ดำเนินการเรียบร้อยแล้ว", BillingTests.Click(f.BtnExecute).Last())
        Assert.Equal("ยกเลิกข้อมูลใบเสร็จเลขที่ TR42 เรียบร้อยแล้ว", f.LblMessage.Text)
        f.Close()
        Assert.Equal("-*-", Flags("TR42"))
    End Sub

End Class
