Imports TALRAZO

' The invoice screens as the main menu opens them: PELNODEX10D (tax invoice from a D/O, J12-J16),
' PELNODEX18 (general invoice, J17-J21), UNLOCK1 and the plain DELINV forms; then the rules they
' rest on. Each test makes its own customer, D/O and invoice rows.
Public Class InvoiceTests
    Implements IDisposable

    ' The text of every message box the screens showed, in order.
    Private ReadOnly shown As New List(Of String)
    ''' <summary>
    ''' Every screen a test opens is added here, so that Dispose can close it. The order matters:
    ''' the forms are closed from the front of the list.
    ''' </summary>
    Private ReadOnly forms As New List(Of Form)

    ' A D/O of this month (the 5th): 1250.4 kg at 32.50 a kg and 200 pieces at 15.00 a piece,
    ' 43638.00 before VAT.
    Private Shared ReadOnly DoDate As Date = New Date(Date.Today.Year, Date.Today.Month, 5)

    ''' <summary>
    ''' Runs before each test. Setting LoginManagerFlag '*' makes the user a manager for the screens
    ''' under test.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
        Configuration.LoginManagerFlag = "*"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a screen leaves its focused box, whose handlers may still show a box.
        Dialogs.Capture(Sub()
                            ' Each screen is closed and then disposed inside one capture, so any
                            ' message boxes raised by handlers that fire on close are swallowed
                            ' instead of blocking the run.
                            For Each f As Form In forms
                                f.Close()
                                f.Dispose()
                            Next
                        End Sub)
    End Sub

    ' ---- the screens as the menu opens them ----

    Private Function OpenTaxInvoice(ByVal invNo As String) As PELNODEX10D
        Dim f As New PELNODEX10D
        ' The value is set before Show, so it is already in place when the form's load runs.
        f.TRACKAGE_ONLY = False
        f.Show()
        forms.Add(f)
        ' Typing the number and moving on to BtnClear runs the invoice box's Leave handler. That
        ' handler is what loads the D/O or the saved invoice into the screen.
        TypeIn(f.TbxINV_NO, invNo)
        Return f
    End Function

    Private Function OpenGeneralInvoice() As PELNODEX18
        Dim f As New PELNODEX18
        f.Show()
        forms.Add(f)
        Return f
    End Function

    ' Types into a box and goes on to the form's CLEAR button, as a user does: the box's Leave
    ' handlers run.
    Private Sub TypeIn(ByVal box As Control, ByVal text As String)
        Run(Sub()
                box.Focus()
                box.Text = text
                ' The search covers all child controls. Indexing with (0) throws if a form has no
                ' control named BtnClear, so TypeIn only suits forms that have one.
                box.FindForm().Controls.Find("BtnClear", True)(0).Focus()
            End Sub)
    End Sub

    Private Sub Click(ByVal button As Button)
        Run(Sub() button.PerformClick())
    End Sub

    ''' <summary>
    ''' Every message shown while the action and its pending events run is appended to shown, in
    ''' order. The tests then assert on it with Contains.
    ''' </summary>
    Private Sub Run(ByVal action As Action)
        shown.AddRange(Dialogs.Capture(Sub()
                                           action()
                                           ' DoEvents runs inside the capture, so handlers queued
                                           ' by the action (focus changes, Leave, Validated) run
                                           ' while boxes are still being captured.
                                           Application.DoEvents()
                                       End Sub))
    End Sub

    ' Types a value into a grid cell as a user does.
    Private Sub EditCell(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal row As Integer, ByVal field As String, ByVal value As Object)
        ' The column is found by the field it is bound to (DataPropertyName), not by its position.
        ' If no column matches the field, nothing is written and the test fails later on its own
        ' asserts.
        For Each col As DataGridViewColumn In grid.Columns
            If col.DataPropertyName = field Then Run(Sub() grid.Rows(row).Cells(col.Index).Value = value)
        Next
    End Sub

    ' ---- rows ----

    Private Shared Sub Customer(ByVal code As String, ByVal creditLine As Decimal)
        ' The credit row is removed before the customer row. Each call therefore starts from a
        ' customer with no CS_CUSTOMER_CREDIT row, and the 30-day CREDIT below sets the due date
        ' unless a test adds a credit row afterwards.
        Db.Execute("DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = @p0", code)
        Db.Execute("DELETE FROM CS_CUSTOMER WHERE CUST_CODE = @p0", code)
        ' VAT_RATE 7 and CREDIT 30 are the sources of the 7% VAT and the 30-day due date asserted
        ' in the tax invoice tests.
        Db.Execute("INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, OFFICE, ADDRESS1, ADDRESS2, VAT_RATE, CREDIT, CREDIT_LINE) " &
                   "VALUES (@p0, 'INVOICE TEST CO., LTD.', 'HEAD OFFICE', '1 TEST RD.', 'BANGKOK 10100', 7, 30, @p1)", code, creditLine)
    End Sub

    Private Shared Sub ForgetInvoice(ByVal no As String)
        ' Clears the tax invoice and the general invoice, lines first, by INV_NO. The lock and
        ' credit row in CS_INVOICE_NEW is keyed by TRANS_NO instead.
        For Each t As String In {"CS_INVOICE_ITEM", "CS_INVOICE", "CS_GEN_INVOICE_ITEM", "CS_GEN_INVOICE"}
            Db.Execute("DELETE FROM " & t & " WHERE INV_NO = @p0", no)
        Next
        Db.Execute("DELETE FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0", no)
    End Sub

    ' A D/O of customer T10 (credit line one million) with its two lines, and no invoice yet.
    Private Shared Function DeliveryOrder(ByVal no As String, Optional ByVal cust As String = "T10",
                                          Optional ByVal creditLine As Decimal = 1000000D) As String
        ' The customer is recreated and any earlier invoice of this number is dropped. The D/O
        ' lines are then deleted before their header, so a rerun starts from an untouched D/O.
        Customer(cust, creditLine)
        ForgetInvoice(no)
        Db.Execute("DELETE FROM CS_DO_ITEM WHERE DO_NO = @p0", no)
        Db.Execute("DELETE FROM CS_DO WHERE DO_NO = @p0", no)
        Db.Execute("INSERT INTO CS_DO (DO_NO, DO_TYPE, DO_DATE, OUT_DATE, CONTRACT_NO, ORDER_NO, CUST_PO_NO, CUST_CODE, REMARKS, USER_ID, UPDATE_TIME) " &
                   "VALUES (@p0, '1', @p1, @p1, 'CT-1', 'OR-1', 'PO-1', @p2, 'GATE 2', '00001', @p1)", no, DoDate, cust)
        ' Each PACK_NO is the D/O number with -P1 or -P2. The saved line in J12 reuses the -P1
        ' pack. The line amounts are 1250.4 × 32.50 = 40638.00 and 200 × 15.00 = 3000.00.
        Db.Execute("INSERT INTO CS_DO_ITEM (DO_NO, ITEM, PACK_NO, MAT_NO, DO_QTY, DO_WT, UNIT_PRICE, UNIT_PRICE_TYPE, MAT_CODE, SIZE) VALUES " &
                   "(@p0, 1, @p1, 'M1', 10, 1250.4, 32.50, 'KGS', 'H-SPCC', '1.00X1219XC'), " &
                   "(@p0, 2, @p2, 'M2', 200, 480, 15.00, 'PCS', 'H-SPHC', '2.30X100X200')", no, no & "-P1", no & "-P2")
        Return no
    End Function

    Private Shared Function Dmy(ByVal d As Date) As String
        ' The invariant culture keeps '/' as the date separator whatever the machine's culture is,
        ' so the text matches the dd/MM/yyyy boxes.
        Return d.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' ---- PELNODEX10D: tax invoice ----

    <Fact>
    Public Sub J12_DeliveryOrderLoadsAsNewInvoice()
        Dim f As PELNODEX10D = OpenTaxInvoice(DeliveryOrder("T-IV12"))

        Assert.Equal("T10", f.TbxCUST_CODE.Text)
        Assert.Equal("30", f.TbxCREDIT.Text)
        ' A new invoice takes the D/O's date, and its due date is 30 days later, from the
        ' customer's CREDIT of 30.
        Assert.Equal(Dmy(DoDate), f.TbxINV_DATE.Text)
        Assert.Equal(Dmy(DoDate.AddDays(30)), f.TbxDUE_DATE.Text)
        Assert.Equal("", f.TbxRUNNING.Text)
        Assert.Equal(2, f.GridView1.RowCount)
        Assert.Equal("43638.00", f.TbxINV_AMT.Text)
        ' The VAT is 43638.00 × 7% = 3054.66, and the total is 43638.00 + 3054.66 = 46692.66.
        Assert.Equal("3054.66", f.TbxVAT_AMT.Text)
        Assert.Equal("46692.66", f.TbxTOTAL_AMT.Text)
        Assert.True(f.BtnUpdate.Enabled)
        Assert.Empty(shown)
        ' A cancelled line of a D/O stays out of its new invoice.
        DeliveryOrder("T-IV12C")
        Db.Execute("UPDATE CS_DO_ITEM SET CANCEL_FLAG = '*' WHERE DO_NO = 'T-IV12C' AND ITEM = 2")
        ' Item 2 is cancelled, so only item 1 remains and the grid shows one row.
        Assert.Equal(1, OpenTaxInvoice("T-IV12C").GridView1.RowCount)
    End Sub

    <Fact>
    Public Sub J12_SavedInvoiceLoadsWithItsOwnLinesAndNumber()
        Dim no As String = DeliveryOrder("T-IV12B")
        ' The saved invoice is dated the 6th, with its own VAT_PCT of 10 and BOI 99990001. The
        ' asserts show that these values win over the D/O and over the customer's 7%.
        Db.Execute("INSERT INTO CS_INVOICE (INV_NO, INV_DATE, DUE_DATE, CUST_CODE, INV_AMT, BOI, VAT_PCT, USER_ID, UPDATE_DATE) " &
                   "VALUES (@p0, @p1, @p1, 'T10', 500, '99990001', 10, '00001', @p1)", no, DoDate.AddDays(1))
        Db.Execute("INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, PACK_NO, INV_QTY, INV_WT, PRICE, INV_AMT, PRC_TYPE) " &
                   "VALUES (@p0, 1, @p1, 10, 1000, 0.5, 500, '2')", no, no & "-P1")

        Dim f As PELNODEX10D = OpenTaxInvoice(no)

        Assert.Equal("99990001", f.TbxRUNNING.Text)
        Assert.Equal("10.00", f.TbxVAT_RATE.Text)
        Assert.Equal(Dmy(DoDate.AddDays(1)), f.TbxINV_DATE.Text)
        Assert.Equal(1, f.GridView1.RowCount)
        Assert.Equal("500.00", f.TbxINV_AMT.Text)
        ' The total is 500.00 + 10% VAT of 50.00 = 550.00.
        Assert.Equal("550.00", f.TbxTOTAL_AMT.Text)
    End Sub

    <Fact>
    Public Sub J13_EditedPriceAndUnitRecalculateTheInvoice()
        Dim f As PELNODEX10D = OpenTaxInvoice(DeliveryOrder("T-IV13"))

        ' Row 1 is the per-piece line. Its amount becomes 200 × 20 = 4000, so the invoice amount
        ' is 40638 + 4000 = 44638.00.
        EditCell(f.GridControl1, 1, "PRICE", "20")
        Assert.Equal(4000D, CDec(f.DataTable1.Rows(1)("INV_AMT")))
        Assert.Equal("44638.00", f.TbxINV_AMT.Text)

        ' With the unit set to LOT, the price is taken once: the line becomes 20, the amount 40638
        ' + 20 = 40658.00, the VAT 7% of that is 2846.06, and the total is 43504.06.
        EditCell(f.GridControl1, 1, "PRICE_UNIT", "LOT")
        Assert.Equal(20D, CDec(f.DataTable1.Rows(1)("INV_AMT")))
        Assert.Equal("40658.00", f.TbxINV_AMT.Text)
        Assert.Equal("2846.06", f.TbxVAT_AMT.Text)
        Assert.Equal("43504.06", f.TbxTOTAL_AMT.Text)

        ' Another day of the D/O's month gives another due date.
        TypeIn(f.TbxINV_DATE, Dmy(DoDate.AddDays(2)))
        ' The 7th plus the 30-day credit gives the D/O's date plus 32 days.
        Assert.Equal(Dmy(DoDate.AddDays(32)), f.TbxDUE_DATE.Text)
    End Sub

    <Fact>
    Public Sub J14_ReloadTakesTheDeliveryOrdersCurrentPrices()
        Dim no As String = DeliveryOrder("T-IV14")
        Dim f As PELNODEX10D = OpenTaxInvoice(no)
        ' The price changes after the screen has loaded. The grid keeps 32.50 until BtnReload
        ' reads the D/O again.
        Db.Execute("UPDATE CS_DO_ITEM SET UNIT_PRICE = 40 WHERE DO_NO = @p0 AND ITEM = 1", no)

        Click(f.BtnReload)

        Assert.Equal(2, f.GridView1.RowCount)
        ' The reloaded line is 1250.4 × 40 = 50016, so the amount becomes 50016 + 3000 = 53016.00.
        Assert.Equal(50016D, CDec(f.DataTable1.Rows(0)("INV_AMT")))
        Assert.Equal("53016.00", f.TbxINV_AMT.Text)
    End Sub

    <Fact>
    Public Sub J15_SaveWritesHeaderLinesAndLockThenPrints()
        Dim no As String = DeliveryOrder("T-IV15")
        Dim f As PELNODEX10D = OpenTaxInvoice(no)
        EditCell(f.GridControl1, 1, "PRICE", "20")

        Click(f.BtnUpdate)

        Assert.Contains("บันทึกข้อมูลเรียบร้อยแล้ว", shown)
        ' The running number is the D/O date's yyMM followed by four digits.
        Assert.Matches("^" & DoDate.ToString("yyMM") & "[0-9]{4}$", f.TbxRUNNING.Text)
        Assert.False(f.BtnUpdate.Enabled)
        Assert.Equal(44638D, CDec(Db.Scalar("SELECT INV_AMT FROM CS_INVOICE WHERE INV_NO = @p0", no)))
        Assert.Equal(f.TbxRUNNING.Text, Db.Scalar("SELECT BOI FROM CS_INVOICE WHERE INV_NO = @p0", no))
        Assert.Equal(4000D, CDec(Db.Scalar("SELECT INV_AMT FROM CS_INVOICE_ITEM WHERE INV_NO = @p0 AND ITEM = 2", no)))
        Assert.Equal("1", Db.Scalar("SELECT PRC_TYPE FROM CS_INVOICE_ITEM WHERE INV_NO = @p0 AND ITEM = 2", no))
        ' Saving adds a type '1' row to CS_INVOICE_NEW with LOCK_FLAG '*'. That is why BtnUpdate
        ' goes off after the save.
        Assert.Equal("*", Db.Scalar("SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_TYPE = '1' AND TRANS_NO = @p0", no))
        Assert.Contains("InvNo = " & no, f.ReportViewerMini1.CrystalReportViewer1.Text)
        Assert.Contains("PELNODEX10D_FORM", f.ReportViewerMini1.CrystalReportViewer1.Text)
    End Sub

    <Fact>
    Public Sub J15_CustomersDenDn1Dn2GetTheirOwnInvoiceForm()
        ' The D/O is made for customer DN1, one of the three codes in the test name, and the
        ' screen chooses the DEN form for it.
        Dim no As String = DeliveryOrder("T-IVDN", "DN1")
        Dim f As PELNODEX10D = OpenTaxInvoice(no)

        Click(f.BtnUpdate)

        Assert.Contains("PELNODEX10D_DEN_FORM", f.ReportViewerMini1.CrystalReportViewer1.Text)
        Assert.Contains("InvNo = " & no, f.ReportViewerMini1.CrystalReportViewer1.Text)
    End Sub

    <Fact>
    Public Sub J16_ViewReportShowsTheInvoiceForm()
        Dim no As String = DeliveryOrder("T-IV16")
        Dim f As PELNODEX10D = OpenTaxInvoice(no)

        ' The view button is clicked only after the second tab page has been selected.
        Run(Sub() f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2)
        Click(f.BtnViewReport)

        Assert.Contains("InvNo = " & no, f.ReportViewerMini1.CrystalReportViewer1.Text)
        Assert.False(f.ReportViewerMini1.CrystalReportViewer1.DisplayToolbar)
    End Sub

    ' ---- PELNODEX18: general invoice ----

    <Fact>
    Public Sub J17_GeneralInvoiceLoadsWithItsLines()
        Customer("T18", 1000000D)
        ForgetInvoice("T-GI17")
        ' SCRAP_FLAG '*' is what ticks CbxScrap on load.
        Db.Execute("INSERT INTO CS_GEN_INVOICE (INV_NO, VAT_NO, INV_DATE, VAT_PCT, INV_AMT, VAT_AMT, DEPOSIT_AMT, CUST_CODE, CUST_NAME, SCRAP_FLAG, USER_ID, UPDATE_DATE) " &
                   "VALUES ('T-GI17', 'V-17', @p0, 7, 1000, 70, 0, 'T18', 'INVOICE TEST CO., LTD.', '*', '00001', @p0)", DoDate)
        Db.Execute("INSERT INTO CS_GEN_INVOICE_ITEM (INV_NO, ITEM, DESCRPT, INV_QTY, INV_PRICE, INV_AMT) VALUES " &
                   "('T-GI17', 1, 'SCRAP STEEL', 2, 400, 800), ('T-GI17', 2, 'TRANSPORT', 1, 200, 200)")
        Dim f As PELNODEX18 = OpenGeneralInvoice()

        TypeIn(f.TbxINV_NO, "T-GI17")

        Assert.Equal("V-17", f.TbxVAT_NO.Text)
        Assert.Equal("T18", f.TbxCUST_CODE.Text)
        Assert.True(f.CbxScrap.Checked)
        Assert.Equal("SCRAP STEEL", f.TbxA01_DESCRPT.Text)
        Assert.Equal("TRANSPORT", f.TbxA02_DESCRPT.Text)
        ' The quantities are 2 + 1 = 3.000, shown to three decimals. The total is the stored 1000
        ' + 70 VAT = 1070.00.
        Assert.Equal("3.000", f.TbxTotal_QTY.Text)
        Assert.Equal("1070.00", f.TbxTTOTAL.Text)
        Assert.True(f.BtnUpdate.Enabled)
    End Sub

    <Fact>
    Public Sub J18_CustomerLookupFillsNameAddressAndVatRate()
        Customer("T18", 1000000D)
        Dim f As PELNODEX18 = OpenGeneralInvoice()

        TypeIn(f.TbxCUST_CODE, "T18")

        Assert.Equal("INVOICE TEST CO., LTD.", f.TbxCUST_NAME.Text)
        Assert.Equal("HEAD OFFICE", f.TbxTNAME.Text)
        Assert.Equal("1 TEST RD.", f.TbxADDRESS1.Text)
        Assert.Equal(7D, CDec(f.TbxVAT_RATE.Text))
        Assert.Equal("1000000.00", f.TbxCreditLine.Text)
    End Sub

    <Fact>
    Public Sub J19_LinesDepositAndVatMakeTheTotal()
        Customer("T18", 1000000D)
        Dim f As PELNODEX18 = OpenGeneralInvoice()
        TypeIn(f.TbxCUST_CODE, "T18")

        ' Text is set directly only on boxes whose Leave handlers need not run. The quantity,
        ' price and deposit boxes go through TypeIn so their handlers recalculate.
        f.TbxA01_DESCRPT.Text = "CUTTING SERVICE"
        TypeIn(f.TbxA01_QTY, "2.5")
        TypeIn(f.TbxA01_Price, "400")
        TypeIn(f.TbxDeposit, "200")

        ' 2.5 × 400 = 1000.00. The deposit of 200 leaves 800.00, the 7% VAT on that is 56.00, and
        ' the total is 856.00.
        Assert.Equal("1000.00", f.TbxA01_AMT.Text)
        Assert.Equal("2.500", f.TbxTotal_QTY.Text)
        Assert.Equal("800.00", f.TbxTAMT.Text)
        Assert.Equal("56.00", f.TbxVAT.Text)
        Assert.Equal("856.00", f.TbxTTOTAL.Text)
    End Sub

    <Fact>
    Public Sub J20_SaveNumbersTheInvoiceLocksItAndPrints()
        Customer("T18", 1000000D)
        Dim f As PELNODEX18 = OpenGeneralInvoice()
        TypeIn(f.TbxCUST_CODE, "T18")
        f.TbxA01_DESCRPT.Text = "CUTTING SERVICE"
        ' The quantity is set without a Leave. The line is worked out when the price box is left,
        ' giving 2 × 500 = 1000.
        f.TbxA01_QTY.Text = "2"
        TypeIn(f.TbxA01_Price, "500")

        Click(f.BtnUpdate)

        Dim no As String = f.TbxINV_NO.Text
        ' The saved number is GI followed by today's yyMM and four digits, and the VAT number
        ' takes the same value.
        Assert.Matches("^GI" & Date.Today.ToString("yyMM") & "[0-9]{4}$", no)
        Assert.Equal(no, f.TbxVAT_NO.Text)
        Assert.Contains("บันทึกข้อมูลเรียบร้อยแล้ว", shown)
        Assert.False(f.BtnUpdate.Enabled)
        Assert.Equal(1000D, CDec(Db.Scalar("SELECT INV_AMT FROM CS_GEN_INVOICE WHERE INV_NO = @p0", no)))
        Assert.Equal("CUTTING SERVICE", Db.Scalar("SELECT DESCRPT FROM CS_GEN_INVOICE_ITEM WHERE INV_NO = @p0 AND ITEM = 1", no))
        Assert.Equal("*", Db.Scalar("SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_TYPE = '2' AND TRANS_NO = @p0", no))
        Assert.Equal("1070.00", f.TbxTTOTAL.Text)
        Assert.Contains("InvNo = " & no, f.ReportViewerMini1.CrystalReportViewer1.Text)
        ' The number was made by the screen, so this test removes its own rows at the end instead
        ' of at the start.
        ForgetInvoice(no)
    End Sub

    <Fact>
    Public Sub J21_ViewReportShowsTheGeneralInvoiceForm()
        Customer("T18", 1000000D)
        ForgetInvoice("T-GI21")
        Db.Execute("INSERT INTO CS_GEN_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT, VAT_AMT) VALUES ('T-GI21', @p0, 'T18', 100, 7)", DoDate)
        Dim f As PELNODEX18 = OpenGeneralInvoice()
        TypeIn(f.TbxINV_NO, "T-GI21")

        Run(Sub() f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2)
        Click(f.SimpleButton1)

        Assert.Contains("PELNODEX018_01", f.ReportViewerMini1.CrystalReportViewer1.Text)
        Assert.Contains("InvNo = T-GI21", f.ReportViewerMini1.CrystalReportViewer1.Text)
    End Sub

    ' ---- UNLOCK1, and the menu's links ----

    <Fact>
    Public Sub Unlock1ClearsTheLockOfAnInvoice()
        Dim no As String = DeliveryOrder("T-IVUL")
        ' The branch code is copied from the account branch with USE_FLAG '*', so the lock row is
        ' made in the active branch.
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, LOCK_FLAG) " &
                   "SELECT @p0, '1', ACC_BRANCH_CODE, 'T10', '*' FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG = '*'", no)
        Dim f As New UNLOCK1
        f.Show()
        forms.Add(f)

        ' TbxInvNo is read when BtnCheck is clicked, so no Leave handler is needed here.
        f.TbxInvNo.Text = no
        Click(f.BtnCheck)
        Assert.Equal("LOCKED", f.LblStatus.Text)
        Click(f.BtnUnlock)

        Assert.Equal("NOT LOCKED", f.LblStatus.Text)
        Assert.False(f.BtnUnlock.Enabled)
        Assert.Equal(DBNull.Value, Db.Scalar("SELECT LOCK_FLAG FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0", no))
        ' The invoice screen can save it again.
        Assert.True(OpenTaxInvoice(no).BtnUpdate.Enabled)
    End Sub

    <Fact>
    Public Sub MenuLinksOpenTheInvoiceScreens()
        Dim menu As MainMenu = StartupTests.StartWith(Sub(login) StartupTests.Enter(login, "00001", "manager"))
        forms.Add(menu)
        Dim titles As New List(Of String)
        For Each item As DevExpress.XtraNavBar.NavBarItem In {menu.NavPELNODEX10D, menu.NavPELNODEX18, menu.NavUNLOCK1,
                                                               menu.NavDELINV, menu.NavDELINV3, menu.NavDELINV4}
            Run(Sub() LinkOf(menu, item).PerformClick())
            Dim opened As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            ' The opened screen is put at the front of forms, so Dispose closes each screen before
            ' the menu, which stays last.
            forms.Insert(0, opened)
            titles.Add(opened.GetType().Name & ":" & opened.Text)
        Next
        Assert.Equal(6, titles.Count)
        Assert.StartsWith("PELNODEX10D:", titles(0))
        Assert.StartsWith("PELNODEX18:", titles(1))
        ' The last four screens each have a title equal to their type name.
        Assert.Equal("UNLOCK1:UNLOCK1 DELINV:DELINV DELINV3:DELINV3 DELINV4:DELINV4", String.Join(" ", titles.GetRange(2, 4)))
    End Sub

    ''' <summary>
    ''' Searches the control tree depth first for the NavBarLink whose Item is the given NavBarItem,
    ''' and returns Nothing if there is none.
    ''' </summary>
    Private Shared Function LinkOf(ByVal parent As Control, ByVal item As DevExpress.XtraNavBar.NavBarItem) As DevExpress.XtraNavBar.NavBarLink
        For Each c As Control In parent.Controls
            Dim link As DevExpress.XtraNavBar.NavBarLink = TryCast(c, DevExpress.XtraNavBar.NavBarLink)
            If link IsNot Nothing AndAlso link.Item Is item Then Return link
            link = LinkOf(c, item)
            If link IsNot Nothing Then Return link
        Next
        Return Nothing
    End Function

    ' ---- the rules the jobs rest on ----

    <Fact>
    Public Sub CancelledDeliveryOrderOrInvoiceCannotBeSaved()
        Dim cancelledDo As String = DeliveryOrder("T-IVCD")
        ' A cancelled D/O header is refused with a message, and nothing of it is loaded.
        Db.Execute("UPDATE CS_DO SET CANCEL_FLAG = '*' WHERE DO_NO = @p0", cancelledDo)
        Dim f As PELNODEX10D = OpenTaxInvoice(cancelledDo)
        Assert.Contains("DO-NO นี้ได้ถูกยกเลิกแล้ว", shown)
        Assert.Equal("", f.TbxCUST_CODE.Text)
        Assert.Equal(0, f.GridView1.RowCount)

        Dim cancelledInv As String = DeliveryOrder("T-IVCI")
        ' A cancelled invoice still loads, as the customer code shows, but it cannot be saved.
        Db.Execute("INSERT INTO CS_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT, VAT_PCT, CANCEL_FLAG) VALUES (@p0, @p1, 'T10', 0, 7, '*')", cancelledInv, DoDate)
        Dim g As PELNODEX10D = OpenTaxInvoice(cancelledInv)
        Assert.Equal("T10", g.TbxCUST_CODE.Text)
        Assert.False(g.BtnUpdate.Enabled)

        Customer("T18", 1000000D)
        ForgetInvoice("T-GICX")
        Db.Execute("INSERT INTO CS_GEN_INVOICE (INV_NO, INV_DATE, CUST_CODE, CANCEL_FLAG) VALUES ('T-GICX', @p0, 'T18', '*')", DoDate)
        Dim h As PELNODEX18 = OpenGeneralInvoice()
        TypeIn(h.TbxINV_NO, "T-GICX")
        Assert.Contains("INVOICE-NO นี้ได้ถูกยกเลิกแล้ว", shown)
        Assert.Equal("", h.TbxCUST_CODE.Text)
    End Sub

    <Fact>
    Public Sub LockedMonthOrInvoiceKeepsSaveOff()
        ' A D/O of a locked month.
        Dim no As String = DeliveryOrder("T-IVLM")
        ' The D/O is moved into February 2001. The old lock row is deleted first, so a rerun does
        ' not add a duplicate lock row.
        Dim lockedMonth As New Date(2001, 2, 5)
        Db.Execute("UPDATE CS_DO SET DO_DATE = @p1 WHERE DO_NO = @p0", no, lockedMonth)
        Db.Execute("DELETE FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001 AND LOCK_MONTH = 2")
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, ACCOUNT_LOCK_FLAG) VALUES (2001, 2, '*')")
        Try
            Dim f As PELNODEX10D = OpenTaxInvoice(no)
            Assert.Contains("LOCK ประมวลผลข้อมูลแล้ว แก้ไขไม่ได้", shown)
            Assert.False(f.BtnUpdate.Enabled)
        Finally
            Db.Execute("DELETE FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001 AND LOCK_MONTH = 2")
        End Try

        ' A locked general invoice.
        Customer("T18", 1000000D)
        ForgetInvoice("T-GILK")
        Db.Execute("INSERT INTO CS_GEN_INVOICE (INV_NO, INV_DATE, CUST_CODE, INV_AMT, VAT_AMT) VALUES ('T-GILK', @p0, 'T18', 100, 7)", DoDate)
        ' A type '2' row with LOCK_FLAG '*' marks the general invoice as locked.
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, LOCK_FLAG) " &
                   "SELECT 'T-GILK', '2', ACC_BRANCH_CODE, 'T18', '*' FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG = '*'")
        Dim g As PELNODEX18 = OpenGeneralInvoice()
        TypeIn(g.TbxINV_NO, "T-GILK")
        Assert.Contains("Invoice Lock แล้ว ไม่สามารถ Print หรือ Save ได้", shown)
        Assert.False(g.BtnUpdate.Enabled)
    End Sub

    <Fact>
    Public Sub DueDateFollowsTheCustomersCreditTerm()
        ' 60 days from the end of January 2025 (the delivery month left out) is 1 April; the payment
        ' day 26 makes it Saturday 26 April, postponed to Monday 28 April.
        Dim no As String = DeliveryOrder("T-IVDD", "T13")
        Db.Execute("UPDATE CS_DO SET DO_DATE = '2025-01-10' WHERE DO_NO = @p0", no)
        Db.Execute("INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION, SKIP_HOLIDAY_OPTION, OLD_AR_AMT) " &
                   "VALUES ('T13', 60, 1000000, 26, 'EX', 'PO', 0)")

        Assert.Equal("28/04/2025", OpenTaxInvoice(no).TbxDUE_DATE.Text)
    End Sub

    <Fact>
    Public Sub InvoiceDateMustStayInTheDeliveryOrdersMonth()
        Dim f As PELNODEX10D = OpenTaxInvoice(DeliveryOrder("T-IVDT"))

        TypeIn(f.TbxINV_DATE, Dmy(DoDate.AddMonths(1)))

        Assert.Contains("ห้ามเปลี่ยนแปลงเดือนหรือปีของ INV DATE", shown)
        Assert.Equal(Dmy(DoDate), f.TbxINV_DATE.Text)
        Assert.Equal(Dmy(DoDate.AddDays(30)), f.TbxDUE_DATE.Text)
    End Sub

    <Fact>
    Public Sub CreditLineCountsTheCustomersOpenInvoices()
        ' Customer T11 may owe 90000.00: an open invoice of 46692.66 and this D/O's 46692.66 are too much.
        Dim second As String = DeliveryOrder("T-IVCR2", "T11", 90000D)
        Dim first As String = "T-IVCR1"
        ForgetInvoice(first)
        ' This open, unreceived invoice of T11 counts 43638.00 + 3054.66 = 46692.66 as credit
        ' already used.
        Db.Execute("INSERT INTO CS_INVOICE_NEW (TRANS_NO, TRANS_TYPE, BRANCH_CODE, CUST_CODE, TRANS_AMT, VAT_AMT) " &
                   "SELECT @p0, '1', ACC_BRANCH_CODE, 'T11', 43638.00, 3054.66 FROM CS_ACCOUNT_BRANCH WHERE USE_FLAG = '*'", first)

        Dim f As PELNODEX10D = OpenTaxInvoice(second)
        Assert.Equal("46692.66", f.TBXBfCreditUse.Text)
        ' 46692.66 already used plus this D/O's 46692.66 is 93385.32, which is over the 90000.00
        ' credit line.
        Assert.Contains("Customer's credit is over maximum credit line.", shown)
        Assert.False(f.BtnUpdate.Enabled)

        ' Once the open one is received, it no longer counts.
        Db.Execute("UPDATE CS_INVOICE_NEW SET RCV_FLAG = '*' WHERE TRANS_NO = @p0", first)
        Dim g As PELNODEX10D = OpenTaxInvoice(second)
        Assert.Equal("0.00", g.TBXBfCreditUse.Text)
        Assert.True(g.BtnUpdate.Enabled)
    End Sub

    <Fact>
    Public Sub FailedLineRollsBackTheWholeInvoice()
        Dim no As String = DeliveryOrder("T-IVRB")
        Dim f As PELNODEX10D = OpenTaxInvoice(no)
        ' The second pack leaves the D/O after the screen loaded it.
        Db.Execute("DELETE FROM CS_DO_ITEM WHERE DO_NO = @p0 AND ITEM = 2", no)

        Click(f.BtnUpdate)

        ' The failure message names a pack that is no longer on the D/O. The header, lines and
        ' lock row are all missing afterwards, so they are written together or not at all.
        Assert.Contains(shown, Function(t) t.Contains("is not on D/O"))
        Assert.Equal("", f.TbxINV_NO.Text)
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM CS_INVOICE WHERE INV_NO = @p0", no)))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM CS_INVOICE_ITEM WHERE INV_NO = @p0", no)))
        Assert.Equal(0L, CLng(Db.Scalar("SELECT COUNT(*) FROM CS_INVOICE_NEW WHERE TRANS_NO = @p0", no)))
    End Sub

    <Fact>
    Public Sub NewGeneralInvoiceMayNotTakeASystemNumber()
        ' The number is cleared first, so it cannot load as an existing invoice. Being refused
        ' then rests only on its GI form.
        ForgetInvoice("GI-MINE")
        Dim f As PELNODEX18 = OpenGeneralInvoice()

        TypeIn(f.TbxINV_NO, "GI-MINE")

        Assert.Equal("", f.TbxINV_NO.Text)
        Assert.Equal("", f.TbxVAT_NO.Text)
        Assert.Contains(shown, Function(t) t.StartsWith("รูปแบบหมายเลขใบแจ้งหนี้"))
    End Sub

End Class
