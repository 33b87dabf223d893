Imports TALRAZO

' DCN01B, the debit/credit note screen, opened as the main menu's link opens it: jobs J43 to J48,
' then the rules they rest on. Every test writes the customers, invoices and notes it reads.
Public Class DebitCreditNoteTests
    Implements IDisposable

    ''' <summary>
    ''' One DCN01B form serves each test. It is built and shown in the constructor and closed in
    ''' Dispose, and every helper drives this instance.
    ''' </summary>
    Private ReadOnly f As DCN01B

    ''' <summary>
    ''' xUnit runs the constructor before each test and Dispose after it, so the DCN- data is wiped
    ''' and seeded afresh every time. Login 90001 is what saved notes carry as USER_ID and what J48
    ''' expects to get the report toolbar.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "90001"
        ' Note items are deleted before their notes because the subquery finds them through
        ' CS_DN_CN. If the notes went first, the items would be left behind.
        Db.Execute("DELETE FROM CS_DN_CN_ITEM WHERE DC_NO IN (SELECT DC_NO FROM CS_DN_CN WHERE CUST_CODE LIKE 'DCN-%')")
        Db.Execute("DELETE FROM CS_DN_CN WHERE CUST_CODE LIKE 'DCN-%'")
        Db.Execute("DELETE FROM CS_INVOICE_NEW WHERE CUST_CODE LIKE 'DCN-%'")
        ' In this list each item table comes before its header table, so lines are removed before
        ' the invoices they belong to.
        For Each table As String In {"CS_INVOICE_ITEM", "CS_INVOICE", "CS_GEN_INVOICE_ITEM", "CS_GEN_INVOICE"}
            Db.Execute("DELETE FROM " & table & " WHERE INV_NO LIKE 'DCN-%'")
        Next
        Db.Execute("DELETE FROM CS_CUSTOMER WHERE CUST_CODE LIKE 'DCN-%'")
        Db.Execute("DELETE FROM CS_MATERIAL WHERE MAT_CODE = 'DCNM1'")
        Db.Execute("INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, CUST_NAME_THA, ADDRESS1, ADDRESS2, VAT_RATE) VALUES " &
                   "('DCN-C1', 'NOTE CUSTOMER ONE', 'THAI NAME ONE', '1 RIVER ROAD', 'BANGKOK 10100', 7), " &
                   "('DCN-C2', 'NOTE CUSTOMER TWO', 'THAI NAME TWO', '2 HILL ROAD', 'CHIANG MAI', 7)")
        Db.Execute("INSERT INTO CS_MATERIAL (MAT_CODE, MAT_SPEC) VALUES ('DCNM1', 'DCN-SPEC')")
        ' DCN-IV1 (1400) belongs to DCN-C1 and DCN-IV2 (800) to DCN-C2. The BOI value is what a
        ' row's DO box later shows.
        Db.Execute("INSERT INTO CS_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT, BOI) VALUES " &
                   "('DCN-IV1', now(), 'DCN-C1', 1400, 'DCN-B1'), ('DCN-IV2', now(), 'DCN-C2', 800, 'DCN-B2')")
        Db.Execute("INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, INV_QTY, INV_WT, INV_AMT, MAT_CODE, PRC_TYPE, SIZE) VALUES " &
                   "('DCN-IV1', 1, 10, 100, 1000, 'DCNM1', '1', '1.2X100'), ('DCN-IV1', 2, 4, 40, 400, 'DCNM1', '2', '2.0X200'), " &
                   "('DCN-IV2', 1, 8, 80, 800, 'DCNM1', '1', '1.2X100')")
        ' This is a general invoice with a VAT number and one described line, used as the third
        ' row's invoice.
        Db.Execute("INSERT INTO CS_GEN_INVOICE (INV_NO, VAT_NO, INV_DATE, CUST_CODE, INV_AMT) VALUES ('DCN-GI1', 'DCN-GV1', now(), 'DCN-C1', 500)")
        Db.Execute("INSERT INTO CS_GEN_INVOICE_ITEM (INV_NO, ITEM, DESCRPT, INV_AMT, INV_QTY, INV_PRICE) VALUES ('DCN-GI1', 1, 'REPAIR SERVICE', 500, 1, 500)")
        ' Each seeded invoice is also listed here by transaction number, type and customer.
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE) VALUES " &
                   "('DCN-IV1', '1', '01', 'DCN-C1'), ('DCN-IV2', '1', '01', 'DCN-C2'), ('DCN-GI1', '2', '01', 'DCN-C1')")
        ' Showing the form makes its controls live, so Focus and SelectNextControl in the helpers
        ' take effect.
        f = New DCN01B
        f.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    ' The user types into a box and moves on with Tab: Windows Forms raises the box's Leave event.
    Private Function TypeIn(ByVal box As DevExpress.XtraEditors.TextEdit, ByVal text As String) As List(Of String)
        ' Dialogs.Capture returns the messages shown while the action runs, so an empty list means
        ' the entry was accepted.
        Return Dialogs.Capture(Sub()
                                   box.Focus()
                                   box.Text = text
                                   ' Setting IsModified marks the box as edited, as keystrokes
                                   ' would, for any code that checks the flag when the box is
                                   ' left.
                                   box.IsModified = True
                                   f.SelectNextControl(box, True, True, True, True)
                               End Sub)
    End Function

    ' The user picks an item of a combo and moves on.
    Private Function Pick(ByVal box As DevExpress.XtraEditors.ComboBoxEdit, ByVal item As String) As List(Of String)
        Return Dialogs.Capture(Sub()
                                   box.Focus()
                                   ' IndexOf returns -1 for an item not in the list, which leaves
                                   ' the combo with no selection instead of failing.
                                   box.SelectedIndex = box.Properties.Items.IndexOf(item)
                                   f.SelectNextControl(box, True, True, True, True)
                               End Sub)
    End Function

    Private Shared Function Items(ByVal box As DevExpress.XtraEditors.ComboBoxEdit) As String()
        ' The combo's item collection is untyped, so Cast(Of Object) lets LINQ turn each entry
        ' into its text.
        Return box.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    ' A note's header: its type, the customer DCN-C1 and a description.
    Private Sub Header(ByVal debit As Boolean)
        ' A debit note checks RdbDN and a credit note RdbCN; the save tests show these stored as
        ' FLAG 1 and 2.
        If debit Then f.RdbDN.Checked = True Else f.RdbCN.Checked = True
        Assert.Empty(TypeIn(f.TbxCUST_CODE, "DCN-C1"))
        f.TbxDESCRPT1.Text = "PRICE ADJUSTMENT"
        ' The rows sit on XtraTabPage2, and selecting it makes their boxes visible so the helpers
        ' can focus them.
        f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
    End Sub

    ' Row A01 on invoice DCN-IV1, its spec, size 1.2X100 (10 PCS, 1,000.00) and a new unit price.
    Private Sub RowA01(ByVal price As String)
        ' The order matters: the invoice fills the spec list, the spec fills the size list, and
        ' the size picks the invoice line that the price is applied to.
        Assert.Empty(TypeIn(f.TbxA01_INVNO, "DCN-IV1"))
        Assert.Empty(Pick(f.CboA01_Spec, "DCN-SPEC"))
        Assert.Empty(Pick(f.CboA01_Size, "1.2X100"))
        Assert.Empty(TypeIn(f.TbxA01_PRICE, price))
    End Sub

    Private Shared Sub AddNote(ByVal no As String, ByVal dcDate As String, ByVal flag As String)
        ' The note is written straight to the tables with fixed totals of 100, VAT 7 and 107, so
        ' loading it can be checked against known sums.
        Db.Execute("INSERT INTO CS_DN_CN (DC_NO, DC_DATE, VAT_NO, VAT_PCT, FLAG, CUST_CODE, CUST_NAME, DESCRPT1, TOTAL_CAMT, VAT, DC_AMT, USER_ID, UPDATE_DATE) " &
                   "VALUES (@p0, @p1::date, 'DCN-V1', 7, @p2, 'DCN-C1', 'NOTE CUSTOMER ONE', 'PRICE ADJUSTMENT', 100, 7, 107, '90001', now())", no, dcDate, flag)
        Db.Execute("INSERT INTO CS_DN_CN_ITEM (DC_NO, ITEM, INV_NO, VAT_NO, MAT_CODE, SIZE, QTY, WT, PRC_TYPE, PRICE, OAMT, NAMT, CAMT) " &
                   "VALUES (@p0, 1, 'DCN-IV1', 'DCN-B1', 'DCNM1', '1.2X100', 10, 100, '1', 10, 1000, 900, 100)", no)
        ' FLAG 1 is listed as transaction type 3 and any other flag as type 4. The save tests look
        ' up the lock flag under these same types.
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE) VALUES (@p0, @p1, '01', 'DCN-C1')", no, If(flag = "1", "3", "4"))
    End Sub

    ' J43
    <Fact>
    Public Sub LoadingANoteShowsItsHeaderRowsAndTotals()
        AddNote("DCN-N1", Date.Today.ToString("yyyy-MM-dd"), "2")
        ' Loading the credit note disables the note-type radio, and the line's PRC_TYPE '1' shows
        ' as PCS. The totals come from the stored 100 and 107.
        Assert.Empty(TypeIn(f.TbxDC_NO, "DCN-N1"))
        Assert.True(f.RdbCN.Checked)
        Assert.False(f.RdbCN.Enabled)
        Assert.Equal("NOTE CUSTOMER ONE", f.TbxCUST_NAME.Text)
        Assert.Equal("DCN-V1", f.TbxVAT_NO.Text)
        Assert.Equal("DCN-IV1", f.TbxA01_INVNO.Text)
        Assert.Equal("DCN-SPEC", f.CboA01_Spec.Text)
        Assert.Equal("1.2X100", f.CboA01_Size.Text)
        Assert.Equal("PCS", f.TbxA01_PRC.Text)
        Assert.Equal("100.00", f.TbxSUMAmt.Text)
        Assert.Equal("107.00", f.TbxTOTALAmt.Text)
        Assert.True(f.BtnUpdate.Enabled)
    End Sub

    ' J44
    <Fact>
    Public Sub LeavingTheCustomerCodeFillsNameAddressAndVatRate()
        Assert.Empty(TypeIn(f.TbxCUST_CODE, "DCN-C1"))
        Assert.Equal("NOTE CUSTOMER ONE", f.TbxCUST_NAME.Text)
        Assert.Equal("THAI NAME ONE", f.TbxTNAME.Text)
        Assert.Equal("1 RIVER ROAD", f.TbxADDRESS1.Text)
        Assert.Equal("BANGKOK 10100", f.TbxADDRESS2.Text)
        Assert.Equal("7", f.TbxVAT_RATE.Text)
        ' An unknown code shows the not-found message and clears the name that DCN-C1 had filled.
        Assert.Equal({"ไม่พบ CUST-CODE นี้"}, TypeIn(f.TbxCUST_CODE, "DCN-C9"))
        Assert.Equal("", f.TbxCUST_NAME.Text)
    End Sub

    ' J45
    <Fact>
    Public Sub AnInvoiceRowListsItsSpecsAndSizesAndTakesTheChosenLine()
        Header(True)
        Assert.Empty(TypeIn(f.TbxA01_INVNO, "DCN-IV1"))
        ' The DO box takes the invoice's BOI value, and both combos list NONE before the invoice's
        ' own entries.
        Assert.Equal("DCN-B1", f.TbxA01_DONO.Text)
        Assert.Equal({"NONE", "DCN-SPEC"}, Items(f.CboA01_Spec))
        Assert.Empty(Pick(f.CboA01_Spec, "DCN-SPEC"))
        Assert.Equal({"NONE", "1.2X100", "2.0X200"}, Items(f.CboA01_Size))
        Assert.Empty(Pick(f.CboA01_Size, "2.0X200"))
        Assert.Equal("4.000", f.TbxA01_QTY.Text)
        Assert.Equal("40.000", f.TbxA01_WT.Text)
        Assert.Equal("KGS", f.TbxA01_PRC.Text)
        Assert.Equal("400.00", f.TbxA01_OAMT.Text)
    End Sub

    ' J46
    <Fact>
    Public Sub ANewPriceGivesTheChangeNewAmountVatAndTotal()
        Header(True)
        RowA01("5")
        ' Traced: a PCS line of 10 pieces at price 5 gives a change of 50. On a debit note the new
        ' amount is 1000 + 50 = 1050, VAT at 7 percent is 3.50 and the total is 53.50.
        Assert.Equal("50.00", f.TbxA01_CAMT.Text)
        Assert.Equal("1050.00", f.TbxA01_NAMT.Text)
        Assert.Equal("50.00", f.TbxSUMAmt.Text)
        Assert.Equal("3.50", f.TbxVATAmt.Text)
        Assert.Equal("53.50", f.TbxTOTALAmt.Text)
        Assert.Equal("10.000", f.TbxTQTY.Text)
    End Sub

    ' J47
    <Fact>
    Public Sub SavingADebitNoteStoresItLocksItAndShowsItsForm()
        Header(True)
        RowA01("5")
        ' PerformClick runs the save as a click would, and the save assigns the note number read
        ' below.
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, Dialogs.Capture(Sub() f.BtnUpdate.PerformClick()))
        Dim no As String = f.TbxDC_NO.Text
        ' The number is DN followed by the current year and month in yyMM form.
        Assert.StartsWith("DN" & Date.Today.ToString("yyMM"), no)
        Assert.False(f.BtnUpdate.Enabled)
        Dim note As DataRow = Db.Query("SELECT FLAG, CUST_CODE, VAT_NO, DC_AMT, USER_ID FROM CS_DN_CN WHERE DC_NO = @p0", no).Rows(0)
        Assert.Equal("1", note("FLAG"))
        Assert.Equal(f.TbxVAT_NO.Text, note("VAT_NO"))
        ' DC_AMT stores the on-screen total of 53.50, and USER_ID stores the login user.
        Assert.Equal("53.50", note("DC_AMT").ToString())
        Assert.Equal("90001", note("USER_ID"))
        Dim row As DataRow = Db.Query("SELECT INV_NO, MAT_CODE, SIZE, PRC_TYPE, CAMT FROM CS_DN_CN_ITEM WHERE DC_NO = @p0 AND ITEM = 1", no).Rows(0)
        Assert.Equal({"DCN-IV1", "DCNM1", "1.2X100", "1"}, {row("INV_NO"), row("MAT_CODE"), row("SIZE"), row("PRC_TYPE")})
        Assert.Equal("50.00", row("CAMT").ToString())
        ' Saving locks the note's own transaction row, type 3 for a debit note. The screen then
        ' moves to the report tab with the new note in the viewer.
        Assert.Equal("*", Db.Scalar("SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0 AND TRANS_TYPE = '3'", no))
        Assert.Same(f.XtraTabPage3, f.XtraTabControl1.SelectedTabPage)
        Assert.Contains("DCNo = " & no, f.ReportViewerMini1.CrystalReportViewer1.Text)
    End Sub

    ' J48
    <Fact>
    Public Sub ViewReportShowsTheNotesFormWithTheToolbarForListedUsers()
        AddNote("DCN-N3", Date.Today.ToString("yyyy-MM-dd"), "1")
        Assert.Empty(TypeIn(f.TbxDC_NO, "DCN-N3"))
        f.XtraTabControl1.SelectedTabPage = f.XtraTabPage3
        ' Viewing the report sets the viewer's text to the report file and the selection on DC_NO,
        ' one per line.
        f.SimpleButton1.PerformClick()
        Dim viewer As CrystalDecisions.Windows.Forms.CrystalReportViewer = f.ReportViewerMini1.CrystalReportViewer1
        Assert.Equal({"DCN01B_FORM.rpt", "DCNo = DCN-N3"}, viewer.Text.Split({Environment.NewLine}, StringSplitOptions.None))
        ' The toolbar shows for login 90001 and hides for 00002, and it is decided again on each
        ' click.
        Assert.True(viewer.DisplayToolbar)
        Configuration.LoginUser = "00002"
        f.SimpleButton1.PerformClick()
        Assert.False(viewer.DisplayToolbar)
        f.BtnClear.PerformClick()
        f.XtraTabControl1.SelectedTabPage = f.XtraTabPage3
        ' After Clear there is no note number, so the report button asks for one instead of
        ' showing a form.
        Assert.Equal({"Please Input [DC-NO]"}, Dialogs.Capture(Sub() f.SimpleButton1.PerformClick()))
    End Sub

    <Fact>
    Public Sub AnInvoiceOfAnotherCustomerIsRefused()
        Header(True)
        ' DCN-IV2 belongs to DCN-C2, so it is refused for DCN-C1. The box is emptied and the spec
        ' list stays empty.
        Assert.Equal({"ไม่พบ Invoice No นี้ สำหรับลูกค้า DCN-C1"}, TypeIn(f.TbxA01_INVNO, "DCN-IV2"))
        Assert.Equal("", f.TbxA01_INVNO.Text)
        Assert.Empty(Items(f.CboA01_Spec))
    End Sub

    <Fact>
    Public Sub AFreeInvoiceSwitchesItsRowToADescription()
        Header(True)
        ' DCN-FREE1 is in no invoice table, and the row turns into a free text line. The
        ' description box and label are shown and spec and size are hidden, while the DO box takes
        ' the typed number, with PCS and an original amount of 0.00.
        Assert.Empty(TypeIn(f.TbxA02_INVNO, "DCN-FREE1"))
        Assert.True(f.TbxA02_Desc.Visible)
        Assert.True(f.Label3.Visible)
        Assert.False(f.CboA02_Spec.Visible)
        Assert.False(f.CboA02_Size.Visible)
        Assert.Equal("DCN-FREE1", f.TbxA02_DONO.Text)
        Assert.Equal("PCS", f.TbxA02_PRC.Text)
        Assert.Equal("0.00", f.TbxA02_OAMT.Text)
        ' A row that held a general invoice (weight locked) is freed, and its figures leave the totals.
        Assert.Empty(TypeIn(f.TbxA03_INVNO, "DCN-GI1"))
        Assert.Empty(Pick(f.CboA03_Size, "REPAIR SERVICE"))
        ' The general invoice line adds its quantity of 1 to the total. Replacing its number with
        ' a free one drops the total back to 0 and re-enables the weight box.
        Assert.Equal("1.000", f.TbxTQTY.Text)
        Assert.Empty(TypeIn(f.TbxA03_INVNO, "DCN-FREE2"))
        Assert.True(f.TbxA03_WT.Enabled)
        Assert.Equal("0.000", f.TbxTQTY.Text)
    End Sub

    <Fact>
    Public Sub AGeneralInvoiceRowListsItsDescriptionsAsSizes()
        Header(True)
        Assert.Empty(TypeIn(f.TbxA03_INVNO, "DCN-GI1"))
        ' For a general invoice, the DO box shows its VAT number, spec is disabled and the size
        ' combo lists item descriptions after NONE.
        Assert.Equal("DCN-GV1", f.TbxA03_DONO.Text)
        Assert.False(f.CboA03_Spec.Enabled)
        Assert.Equal({"NONE", "REPAIR SERVICE"}, Items(f.CboA03_Size))
        Assert.Empty(Pick(f.CboA03_Size, "REPAIR SERVICE"))
        Assert.Equal("1.000", f.TbxA03_QTY.Text)
        Assert.Equal("500.00", f.TbxA03_OAMT.Text)
    End Sub

    <Fact>
    Public Sub ALockedNoteOrMonthKeepsSaveOff()
        AddNote("DCN-N4", Date.Today.ToString("yyyy-MM-dd"), "1")
        ' Setting LOCK_FLAG on the note's transaction row is enough for loading it to show the
        ' lock message and keep save off.
        Db.Execute("UPDATE CS_INVOICE_NEW SET LOCK_FLAG = '*' WHERE TRANS_NO = 'DCN-N4'")
        Assert.Equal({"Invoice Lock แล้ว ไม่สามารถ Print หรือ Save ได้"}, TypeIn(f.TbxDC_NO, "DCN-N4"))
        Assert.False(f.BtnUpdate.Enabled)
        ' ON CONFLICT DO NOTHING lets the month-lock insert run again when a previous run left the
        ' row in place.
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, ACCOUNT_LOCK_FLAG) VALUES (2032, 3, '*') ON CONFLICT DO NOTHING")
        AddNote("DCN-N2", "2032-03-10", "1")
        ' Clear turns save back on, so when it goes off on the next load, the month lock is the
        ' cause.
        f.BtnClear.PerformClick()
        Assert.True(f.BtnUpdate.Enabled)
        Assert.Equal({"LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้"}, TypeIn(f.TbxDC_NO, "DCN-N2"))
        Assert.False(f.BtnUpdate.Enabled)
        ' A new note dated in that month is refused before anything is saved.
        f.BtnClear.PerformClick()
        Header(True)
        RowA01("5")
        ' The date is typed in dd/MM/yyyy form, which places the new note in the locked month.
        f.TbxDC_DATE.Text = "10/03/2032"
        Assert.Equal({"LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้"}, Dialogs.Capture(Sub() f.BtnUpdate.PerformClick()))
        Assert.Equal("", f.TbxDC_NO.Text)
        ' In PostgreSQL count(*) is a bigint, so the expected value is a Long. Zero means no note
        ' besides the two seeded ones reached the table.
        Assert.Equal(0L, Db.Scalar("SELECT count(*) FROM CS_DN_CN WHERE CUST_CODE = 'DCN-C1' AND DC_NO NOT IN ('DCN-N2', 'DCN-N4')"))
    End Sub

    ' A credit note on two lines of one invoice: each new amount is the old one less the change,
    ' PCS lines are priced by quantity and KGS lines by weight, the totals add both lines, and the
    ' saved old total counts the invoice once.
    <Fact>
    Public Sub TheTotalsAddEveryLineAndCountEachInvoiceOnce()
        Header(False)
        RowA01("5")
        Assert.Empty(TypeIn(f.TbxA02_INVNO, "DCN-IV1"))
        Assert.Empty(Pick(f.CboA02_Spec, "DCN-SPEC"))
        Assert.Empty(Pick(f.CboA02_Size, "2.0X200"))
        Assert.Empty(TypeIn(f.TbxA02_PRICE, "2"))
        Assert.Equal("950.00", f.TbxA01_NAMT.Text)
        Assert.Equal("80.00", f.TbxA02_CAMT.Text)
        Assert.Equal("320.00", f.TbxA02_NAMT.Text)
        Assert.Equal("130.00", f.TbxSUMAmt.Text)
        Assert.Equal("9.10", f.TbxVATAmt.Text)
        Assert.Equal("139.10", f.TbxTOTALAmt.Text)
        Assert.Equal("14.000", f.TbxTQTY.Text)
        Assert.Equal("140.000", f.TbxTWT.Text)
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, Dialogs.Capture(Sub() f.BtnUpdate.PerformClick()))
        Dim note As DataRow = Db.Query("SELECT FLAG, TOTAL_OAMT, TOTAL_NAMT, DC_AMT FROM CS_DN_CN WHERE DC_NO = @p0", f.TbxDC_NO.Text).Rows(0)
        ' TOTAL_OAMT is the invoice's 1400 taken once, where once per line would give 2800, and
        ' TOTAL_NAMT is 1400 - 130 = 1270.
        Assert.Equal({"2", "1400.00", "1270.00", "139.10"}, {note("FLAG"), note("TOTAL_OAMT").ToString(), note("TOTAL_NAMT").ToString(), note("DC_AMT").ToString()})
        ' A credit note's transaction row is type 4, and saving locks it.
        Assert.Equal("*", Db.Scalar("SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0 AND TRANS_TYPE = '4'", f.TbxDC_NO.Text))
    End Sub

End Class
