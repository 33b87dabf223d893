Imports TALRAZO

' Bill types, their customers, billing-note lines, cancelling a billing note and the text file
' (PELNODEX33, 33C, 34, 40B, 90), opened as the main menu opens them. Each step a user takes returns
' the texts of the message boxes it showed.
Public Class BillingTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test starts with the
    ''' settings loaded and 00001 as the login user. J23 and J25 expect that code back in USER_ID.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
    End Sub

    ' New and Show, as the menu link does; opening shows no message.
    Friend Shared Function Open(Of T As {Form, New})() As T
        ' The New constraint lets the form be built the way the menu builds it. Show runs the
        ' form's load inside Capture, and Assert.Empty fails the test if loading raised any
        ' message box.
        Dim f As New T
        Assert.Empty(Dialogs.Capture(Sub() f.Show()))
        Return f
    End Function

    ' Types text into a box and moves the focus on, as a user leaving the box does.
    Friend Shared Function Enter(ByVal box As Control, ByVal text As String, ByVal nextBox As Control) As List(Of String)
        ' The box gets the focus first and the next box takes it last, so the box's leave handling
        ' runs on the new text. In J22, leaving the code this way fills the remark and both days.
        ' Capture returns whatever message boxes that handling shows.
        Return Dialogs.Capture(Sub()
                                   box.Focus()
                                   box.Text = text
                                   nextBox.Focus()
                               End Sub)
    End Function

    ' Presses and releases a key in a box, after typing text into it if given.
    Friend Shared Function Press(ByVal box As Control, ByVal key As Keys, Optional ByVal text As String = Nothing) As List(Of String)
        ' The text is set before the key event, so the handler reads the new value.
        If text IsNot Nothing Then box.Text = text
        ' OnKeyUp is protected, so it is looked up by reflection with NonPublic or Instance and
        ' then invoked directly. This raises KeyUp without a keyboard. No KeyDown or KeyPress is
        ' raised.
        Dim onKeyUp As Reflection.MethodInfo = box.GetType().GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return Dialogs.Capture(Sub() onKeyUp.Invoke(box, New Object() {New KeyEventArgs(key)}))
    End Function

    ' Clicks a button as a user does: the focus moves to it first.
    Friend Shared Function Click(ByVal button As Control) As List(Of String)
        Return Dialogs.Capture(Sub()
                                   ' Moving the focus to the button before PerformClick makes a
                                   ' focused box lose the focus first, so its leave checks run
                                   ' ahead of the click. The cast throws on a control that is not
                                   ' an IButtonControl.
                                   button.Focus()
                                   CType(button, IButtonControl).PerformClick()
                               End Sub)
    End Function

    ''' <summary>
    ''' Deleting then inserting leaves exactly one row for the code, whatever an earlier run left
    ''' behind. The name is always "CUSTOMER " &amp; code, for example CUSTOMER TC02, which is the
    ''' text the grids and name boxes are checked against.
    ''' </summary>
    Friend Shared Sub Customer(ByVal code As String)
        Db.Execute("DELETE FROM CS_CUSTOMER WHERE CUST_CODE = @p0", code)
        Db.Execute("INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME) VALUES (@p0, @p1)", code, "CUSTOMER " & code)
    End Sub

    ''' <summary>
    ''' Customer links are removed before the type itself, so no link is left naming a type that has
    ''' been deleted. Every type is rebuilt with remark TEST TYPE and days 5 to 20. With no
    ''' customers the type has no links, which is the case in which J22 finds Delete enabled.
    ''' </summary>
    Friend Shared Sub BillType(ByVal code As String, ByVal ParamArray customers() As String)
        Db.Execute("DELETE FROM CS_BILL_CUSTOMER WHERE BILL_TYPE = @p0", code)
        Db.Execute("DELETE FROM CS_BILL_TYPE WHERE BILL_TYPE = @p0", code)
        Db.Execute("INSERT INTO CS_BILL_TYPE (BILL_TYPE, BILL_REM, DAY_FROM, DAY_TO) VALUES (@p0, 'TEST TYPE', 5, 20)", code)
        ' ITEM counts from 1 in argument order, so BillType("TT28", "TC01", "TC02") gives TC01
        ' item 1 and TC02 item 2.
        For i As Integer = 0 To customers.Length - 1
            Db.Execute("INSERT INTO CS_BILL_CUSTOMER (BILL_TYPE, ITEM, CUST_CODE) VALUES (@p0, @p1, @p2)", code, i + 1, customers(i))
        Next
    End Sub

    ' A billing note of the customer dated 01/03/2024, with its invoices of 1000 + 70 each on it.
    Friend Shared Sub Bill(ByVal billNo As String, ByVal cust As String, ByVal ParamArray invoices() As String)
        ' Every note is filed under type TTB. BillType wipes TTB's links and relinks only this
        ' customer, so TTB keeps just the last note's customer.
        Customer(cust)
        BillType("TTB", cust)
        ' Receipts, lines and then the header are removed, so rows that name the bill number go
        ' before the bill itself.
        Db.Execute("DELETE FROM CS_RECEIVE WHERE BILL_NO = @p0", billNo)
        Db.Execute("DELETE FROM CS_BILL_ITEM WHERE BILL_NO = @p0", billNo)
        Db.Execute("DELETE FROM CS_BILLING WHERE BILL_NO = @p0", billNo)
        ' The fixed date 2024-03-01 is the one J29 expects to see as 01/03/2024.
        Db.Execute("INSERT INTO CS_BILLING (BILL_NO, BILL_DATE, BILL_TYPE, CUST_CODE) VALUES (@p0, '2024-03-01', 'TTB', @p1)", billNo, cust)
        For i As Integer = 0 To invoices.Length - 1
            ' Each invoice is recreated and becomes line i + 1 with branch 01 and type 1. It is
            ' then stamped with the bill number, which makes it count as already billed. With two
            ' invoices the note totals 2 × 1070 = 2140.00.
            Invoice(invoices(i), cust)
            Db.Execute("INSERT INTO CS_BILL_ITEM (BILL_NO, BILL_ITEM, BRANCH_CODE, TRANS_TYPE, TRANS_NO, CUST_CODE) VALUES (@p0, @p1, '01', '1', @p2, @p3)", billNo, i + 1, invoices(i), cust)
            Db.Execute("UPDATE CS_INVOICE_NEW SET BILL_NO = @p0 WHERE TRANS_NO = @p1", billNo, invoices(i))
        Next
    End Sub

    ''' <summary>
    ''' Each invoice is 1000 plus 70 VAT, 1070 in all. It is inserted without a BILL_NO, so it stays
    ''' free to join a note until Bill stamps it.
    ''' </summary>
    Friend Shared Sub Invoice(ByVal no As String, ByVal cust As String)
        Db.Execute("DELETE FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0", no)
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, TRANS_AMT, VAT_AMT) VALUES (@p0, '1', '01', @p1, 1000, 70)", no, cust)
    End Sub

    ''' <summary>
    ''' The type has no customers, so Delete must be enabled. Remark TEST TYPE and days 5 and 20 are
    ''' BillType's fixed values.
    ''' </summary>
    <Fact>
    Public Sub J22_BillTypeShowsOnLeavingItsCode()
        BillType("TT22")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        Assert.Empty(Enter(f.TbxBILL_TYPE, "TT22", f.TbxBILL_REM))
        Assert.Equal("TEST TYPE", f.TbxBILL_REM.Text)
        Assert.Equal("5", f.tbxStartDate.Text)
        Assert.Equal("20", f.tbxEndDate.Text)
        Assert.True(f.BtnDelete.Enabled)
        ' PageDown steps to the code below, PageUp back up to this one.
        Press(f.TbxBILL_TYPE, Keys.PageDown)
        ' NotEqual only proves the box moved off TT22. Which code comes next depends on the other
        ' types already in the table.
        Assert.NotEqual("TT22", f.TbxBILL_TYPE.Text)
        Press(f.TbxBILL_TYPE, Keys.PageUp)
        ' Coming back with PageUp must reload the remark as well as the code.
        Assert.Equal("TT22", f.TbxBILL_TYPE.Text)
        Assert.Equal("TEST TYPE", f.TbxBILL_REM.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Only the day boxes go through Enter, so their range checks run on leaving. The remark is set
    ''' straight, without moving the focus.
    ''' </summary>
    <Fact>
    Public Sub J23_BillTypeSavesItsEdit()
        BillType("TT23")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        Enter(f.TbxBILL_TYPE, "TT23", f.TbxBILL_REM)
        f.TbxBILL_REM.Text = "MONTH END"
        Enter(f.tbxStartDate, "25", f.tbxEndDate)
        Enter(f.tbxEndDate, "31", f.TbxBILL_REM)
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnUpdate))
        f.Close()
        ' The row is read back as one string joined with the SQL || operator, so remark, both days
        ' and USER_ID are checked in one comparison.
        Assert.Equal("MONTH END 25 31 00001", Db.Scalar("SELECT BILL_REM || ' ' || DAY_FROM || ' ' || DAY_TO || ' ' || USER_ID FROM CS_BILL_TYPE WHERE BILL_TYPE = 'TT23'"))
    End Sub

    <Fact>
    Public Sub J24_BillTypeDeletes()
        BillType("TT24")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        Enter(f.TbxBILL_TYPE, "TT24", f.TbxBILL_REM)
        ' The delete does reach the table, so the confirmation question is answered in a way that
        ' lets it go on. Both texts come back in the order the boxes were shown.
        Assert.Equal({"ต้องการลบข้อมูลของ Bill Type : TT24 หรือไม่?", "ลบข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnDelete))
        ' A successful delete empties the code box.
        Assert.Equal("", f.TbxBILL_TYPE.Text)
        f.Close()
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM CS_BILL_TYPE WHERE BILL_TYPE = 'TT24'")))
    End Sub

    <Fact>
    Public Sub J25_BillTypeAdds()
        ' Removing TT25 first keeps a rerun from being refused as a duplicate, as
        ' DuplicateBillTypeIsRefused shows would happen.
        Db.Execute("DELETE FROM CS_BILL_TYPE WHERE BILL_TYPE = 'TT25'")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        ' The add boxes sit on tabPage1, which is made the shown page as a user would see it.
        f.XtraTabControl1.SelectedTabPage = f.tabPage1
        f.TbxBill_Type_Add.Text = "TT25"
        f.TbxBILL_REM_Add.Text = "MID MONTH"
        f.tbxStartDateAdd.Text = "10"
        f.tbxEndDateAdd.Text = "15"
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnAdd))
        f.Close()
        Assert.Equal("MID MONTH 10 15 00001", Db.Scalar("SELECT BILL_REM || ' ' || DAY_FROM || ' ' || DAY_TO || ' ' || USER_ID FROM CS_BILL_TYPE WHERE BILL_TYPE = 'TT25'"))
    End Sub

    ''' <summary>
    ''' A type linked to a customer still loads its remark, but Delete stays disabled, unlike J22's
    ''' type with no links.
    ''' </summary>
    <Fact>
    Public Sub BillTypeInUseCannotBeDeleted()
        Customer("TC01")
        BillType("TT26", "TC01")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        Enter(f.TbxBILL_TYPE, "TT26", f.TbxBILL_REM)
        Assert.Equal("TEST TYPE", f.TbxBILL_REM.Text)
        Assert.False(f.BtnDelete.Enabled)
        f.Close()
    End Sub

    ''' <summary>
    ''' Leaving a day box outside the range shows the range message and clears the box. 32 and 0 are
    ''' both refused, and 31 is kept with no message.
    ''' </summary>
    <Fact>
    Public Sub BillingDayMustLieFrom1To31()
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        Assert.Equal({"กรุณาระบุวันที่ ระหว่าง 1-31"}, Enter(f.tbxStartDate, "32", f.tbxEndDate))
        Assert.Equal("", f.tbxStartDate.Text)
        Assert.Equal({"กรุณาระบุวันที่ ระหว่าง 1-31"}, Enter(f.tbxEndDate, "0", f.TbxBILL_REM))
        Assert.Equal("", f.tbxEndDate.Text)
        Assert.Empty(Enter(f.tbxEndDate, "31", f.TbxBILL_REM))
        Assert.Equal("31", f.tbxEndDate.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Adding a code that already exists shows the duplicate message and adds nothing. The stored
    ''' row keeps BillType's remark TEST TYPE rather than OTHER.
    ''' </summary>
    <Fact>
    Public Sub DuplicateBillTypeIsRefused()
        BillType("TT27")
        Dim f As PELNODEX33 = Open(Of PELNODEX33)()
        f.XtraTabControl1.SelectedTabPage = f.tabPage1
        f.TbxBill_Type_Add.Text = "TT27"
        f.TbxBILL_REM_Add.Text = "OTHER"
        f.tbxStartDateAdd.Text = "1"
        f.tbxEndDateAdd.Text = "2"
        Assert.Equal({"ข้อมูล BILL TYPE ซ้ำกับข้อมูลเดิม"}, Click(f.BtnAdd))
        f.Close()
        Assert.Equal("TEST TYPE", Db.Scalar("SELECT BILL_REM FROM CS_BILL_TYPE WHERE BILL_TYPE = 'TT27'"))
    End Sub

    ''' <summary>
    ''' PELNODEX33C loads the type's linked customers into GridView1. Row index 1 holds TC02, the
    ''' second one linked.
    ''' </summary>
    <Fact>
    Public Sub J26_BillTypeListsItsCustomers()
        Customer("TC01")
        Customer("TC02")
        BillType("TT28", "TC01", "TC02")
        Dim f As PELNODEX33C = Open(Of PELNODEX33C)()
        Assert.Empty(Enter(f.TbxBILL_TYPE, "TT28", f.TbxCustCode))
        Assert.Equal("TEST TYPE", f.TbxBILL_REM.Text)
        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal("CUSTOMER TC02", f.GridView1.GetRowCellValue(1, "CUST_NAME"))
        ' Leaving the customer code box fills the customer's name without any message.
        Assert.Empty(Enter(f.TbxCustCode, "TC01", f.BtnRowAdd))
        Assert.Equal("CUSTOMER TC01", f.TbxCustName.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' TT29 starts with TC01 as item 1. Adding TC02 shows the added message, grows the grid to two
    ''' rows and stores TC02 as item 2.
    ''' </summary>
    <Fact>
    Public Sub J27_CustomerJoinsTheBillType()
        Customer("TC01")
        Customer("TC02")
        BillType("TT29", "TC01")
        Dim f As PELNODEX33C = Open(Of PELNODEX33C)()
        Enter(f.TbxBILL_TYPE, "TT29", f.TbxCustCode)
        Enter(f.TbxCustCode, "TC02", f.BtnRowAdd)
        Assert.Equal({"เพิ่มข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnRowAdd))
        Assert.Equal(2, f.GridView1.RowCount)
        f.Close()
        Assert.Equal(2, CInt(Db.Scalar("SELECT ITEM FROM CS_BILL_CUSTOMER WHERE BILL_TYPE = 'TT29' AND CUST_CODE = 'TC02'")))
    End Sub

    <Fact>
    Public Sub J28_CustomerLeavesTheBillType()
        Customer("TC01")
        Customer("TC02")
        BillType("TT30", "TC01", "TC02")
        Dim f As PELNODEX33C = Open(Of PELNODEX33C)()
        Enter(f.TbxBILL_TYPE, "TT30", f.TbxCustCode)
        ' Row handle 0 is the first grid row, TC01, and it is the row the delete button acts on.
        f.GridView1.FocusedRowHandle = 0
        Assert.Equal({"ลบข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnRowDel))
        Assert.Equal(1, f.GridView1.RowCount)
        f.Close()
        ' string_agg joins every remaining code, so any extra row left behind would change the
        ' text away from TC02.
        Assert.Equal("TC02", Db.Scalar("SELECT string_agg(CUST_CODE, ',') FROM CS_BILL_CUSTOMER WHERE BILL_TYPE = 'TT30'"))
    End Sub

    <Fact>
    Public Sub J29_BillingNoteShowsItsLinesAndChecksAnInvoice()
        ' TI291 and TI292 are on TB29. TI293 belongs to the same customer but is left unbilled for
        ' the check further down.
        Bill("TB29", "TC29", "TI291", "TI292")
        Invoice("TI293", "TC29")
        Dim f As PELNODEX34 = Open(Of PELNODEX34)()
        Assert.Empty(Enter(f.TbxBILL_NO, "TB29", f.TbxTransType))
        Assert.Equal("01/03/2024", f.TbxBILL_DATE.Text)
        Assert.Equal("CUSTOMER TC29", f.TbxCUST_NAME.Text)
        Assert.Equal(2, f.GridView1.RowCount)
        ' Two lines of 1070 each give 2140.00. Delete-free Add is enabled because no receipt names
        ' TB29.
        Assert.Equal("2140.00", f.TbxTotalAMT.Text)
        Assert.True(f.BtnRowAdd.Enabled)
        ' Type 1 is entered first to match the TRANS_TYPE of the invoices Invoice creates.
        Enter(f.TbxTransType, "1", f.TbxTransNo)
        ' An invoice already stamped with a bill number is refused with a message. TI293 has no
        ' number, so it is accepted and shows 1000 + 70 = 1070.00.
        Assert.Equal({"ข้อมูลใบกำกับภาษีนี้ ได้ทำใบวางบิลแล้ว"}, Enter(f.TbxTransNo, "TI291", f.TbxTransType))
        Assert.Empty(Enter(f.TbxTransNo, "TI293", f.TbxTransType))
        Assert.Equal("1070.00", f.TbxAmount.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub J30_InvoiceJoinsTheBillingNote()
        Bill("TB30", "TC30", "TI301")
        Invoice("TI302", "TC30")
        Dim f As PELNODEX34 = Open(Of PELNODEX34)()
        Enter(f.TbxBILL_NO, "TB30", f.TbxTransType)
        Enter(f.TbxTransType, "1", f.TbxTransNo)
        Enter(f.TbxTransNo, "TI302", f.BtnRowAdd)
        Assert.Equal({"เพิ่มข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnRowAdd))
        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal("2140.00", f.TbxTotalAMT.Text)
        f.Close()
        Assert.Equal("TB30", Db.Scalar("SELECT BILL_NO FROM CS_INVOICE_NEW WHERE TRANS_NO = 'TI302'"))
        Assert.Equal(2, CInt(Db.Scalar("SELECT BILL_ITEM FROM CS_BILL_ITEM WHERE BILL_NO = 'TB30' AND TRANS_NO = 'TI302'")))
    End Sub

    <Fact>
    Public Sub J31_InvoiceLeavesTheBillingNote()
        Bill("TB31", "TC31", "TI311", "TI312")
        Dim f As PELNODEX34 = Open(Of PELNODEX34)()
        Enter(f.TbxBILL_NO, "TB31", f.TbxTransType)
        f.GridView1.FocusedRowHandle = 0
        ' Deleting the first line, TI311, leaves one line of 1070.00. It also sets TI311's BILL_NO
        ' back to NULL, which IsDBNull checks.
        Assert.Equal({"ลบข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnRowDel))
        Assert.Equal(1, f.GridView1.RowCount)
        Assert.Equal("1070.00", f.TbxTotalAMT.Text)
        f.Close()
        Assert.True(IsDBNull(Db.Scalar("SELECT BILL_NO FROM CS_INVOICE_NEW WHERE TRANS_NO = 'TI311'")))
        Assert.Equal("TI312", Db.Scalar("SELECT string_agg(TRANS_NO, ',') FROM CS_BILL_ITEM WHERE BILL_NO = 'TB31'"))
    End Sub

    <Fact>
    Public Sub ReceivedBillIsReadOnly()
        Bill("TB32", "TC32", "TI321")
        ' Bill clears receipts only by bill number, so the receipt number is cleared as well in
        ' case a row with it exists under another bill.
        Db.Execute("DELETE FROM CS_RECEIVE WHERE RCV_NO = 'TRB32'")
        Db.Execute("INSERT INTO CS_RECEIVE (RCV_NO, RCV_DATE, CUST_CODE, BILL_NO, RCV_AMT) VALUES ('TRB32', '2024-03-05', 'TC32', 'TB32', 1070)")
        Dim f As PELNODEX34 = Open(Of PELNODEX34)()
        ' A receipt that names the bill makes the note read-only. Loading it shows the two-line
        ' message joined with vbCrLf, still lists its one line, and disables both row buttons.
        Assert.Equal({"ใบวางบิลนี้ มีข้อมูลใบเสร็จแล้ว" & vbCrLf & "ไม่สามารถแก้ไขได้"}, Enter(f.TbxBILL_NO, "TB32", f.TbxTransType))
        Assert.Equal(1, f.GridView1.RowCount)
        Assert.False(f.BtnRowAdd.Enabled)
        Assert.False(f.BtnRowDel.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub J40_BillingNoteIsCancelled()
        Bill("TB40", "TC40", "TI401", "TI402")
        Dim f As PELNODEX40B = Open(Of PELNODEX40B)()
        Enter(f.TbxBILL_NO, "TB40", f.BtnClear)
        ' Leaving the number box fills LblMessage with the count of invoices that carry the note,
        ' 2 here.
        Assert.Equal("มีรายการ INVOICE ที่มีใบวางบิลนี้และลบได้อยู่ 2 รายการ", f.LblMessage.Text)
        ' Execute shows more than one message box, so only the last one is checked.
        Assert.Equal("ยกเลิกข้อมูลใบวางบิลเรียบร้อยแล้ว", Click(f.BtnExecute).Last())
        ' The double space before TB40 is part of the label text. The second line repeats the
        ' count of invoices cleared.
        Assert.Equal("ยกเลิกข้อมูลใบวางบิล  TB40 เรียบร้อยแล้ว" & vbCrLf & "ลบหมายเลขใบวางบิลจาก INVOICE ไป 2 รายการ", f.LblMessage.Text)
        Assert.False(f.BtnExecute.Enabled)
        f.Close()
        ' The note is kept with CANCEL_FLAG set to * rather than being removed, and no invoice
        ' still names TB40.
        Assert.Equal("*", Db.Scalar("SELECT CANCEL_FLAG FROM CS_BILLING WHERE BILL_NO = 'TB40'"))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM CS_INVOICE_NEW WHERE BILL_NO = 'TB40'")))
    End Sub

    ''' <summary>
    ''' The invoice is dated 05/03/2024 10:30 and still counts for that date, so the filter goes by
    ''' day. Its second item has no SIZE, which tests the empty column in the file.
    ''' </summary>
    <Fact>
    Public Sub J42_TextFileHoldsTheDaysInvoiceLines()
        Customer("TC42")
        Db.Execute("DELETE FROM CS_INVOICE_ITEM WHERE INV_NO = 'TI42'")
        Db.Execute("DELETE FROM CS_INVOICE WHERE INV_NO = 'TI42'")
        Db.Execute("INSERT INTO CS_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT) VALUES ('TI42', '2024-03-05 10:30', 'TC42', 1500)")
        Db.Execute("INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, MAT_CODE, SIZE, INV_QTY, INV_WT, PRICE, INV_AMT) VALUES ('TI42', 1, 'SPHC', '2.0X1219', 1, 800, 1, 800), ('TI42', 2, 'SPCC', NULL, 7, 700, 1, 700)")
        ' A fresh GUID name in the temp folder keeps runs apart. The file is deleted at the end of
        ' the test.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "valderia-" & Guid.NewGuid().ToString("N") & ".txt")
        Dim f As PELNODEX90 = Open(Of PELNODEX90)()
        f.TbxCUST_CODE.Text = "TC42"
        f.TbxINV_DATE.Text = "05/03/2024"
        ' The file dialog opens at the file name it holds; the user accepts it with Save.
        f.SaveFileDialog1.FileName = path
        ' saveAs keeps the window the timer found, so it can be disposed after the Using block
        ' ends.
        Dim saveAs As Form = Nothing
        ' The save dialog is modal and blocks the Click call below. A WinForms timer still ticks
        ' inside the dialog's message loop every 50 ms, finds the window titled Save As, and
        ' presses its Save button. Ticks before the dialog opens return at once.
        Using saver As New Timer With {.Interval = 50}
            AddHandler saver.Tick, Sub()
                                       Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Text = "Save As")
                                       If dialog Is Nothing Then Return
                                       saveAs = dialog
                                       ' First throws if the dialog has no button with the text
                                       ' Save.
                                       dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                   End Sub
            saver.Start()
            Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, Click(f.BtnProcess))
        End Using
        ' Mono keeps the dialog's window after it closes; it goes here rather than in a finalizer.
        saveAs.Dispose()
        f.Close()
        ' The file has one comma-separated line per item. The item number comes first and again
        ' fourth, and the date is written as yyyyMMdd, 20240305. Quantity and weight have three
        ' decimals, price four and amount two. The NULL size becomes an empty field.
        Assert.Equal({"1,TI42,20240305,1,SPHC,2.0X1219,1.000,800.000,1.0000,800.00",
                      "2,TI42,20240305,2,SPCC,,7.000,700.000,1.0000,700.00"}, IO.File.ReadAllLines(path))
        IO.File.Delete(path)
    End Sub

End Class
