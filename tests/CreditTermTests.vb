Imports TALRAZO

' Credit term and credit line of a customer (REF016 and its grid version REF016_2), opened as the
' main menu opens them.
Public Class CreditTermTests

    ''' <summary>
    ''' Each test gets a fresh instance of this class, so settings load and the login user is set
    ''' before every test. Saves stamp this user, which is why the saved rows below end in 00001.
    ''' </summary>
    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
    End Sub

    ' A customer with a credit row: 60 days, 150000, paid on the 25th, delivery month excluded,
    ' pre-holiday, old A/R 1000.
    Private Shared Sub Credit(ByVal cust As String)
        BillingTests.Customer(cust)
        ' Removing any earlier row first keeps the insert from colliding with a row left by a
        ' previous run, so each test starts from the same figures.
        Db.Execute("DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = @p0", cust)
        Db.Execute("INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION, SKIP_HOLIDAY_OPTION, OLD_AR_AMT) VALUES (@p0, 60, 150000, 25, 'EX', 'PR', 1000)", cust)
    End Sub

    Private Shared Function Row(ByVal cust As String) As Object
        ' In PostgreSQL, || yields NULL if any part is NULL, so the nullable PAYMENT_DAY and
        ' USER_ID go through coalesce to '-'. The row seeded by Credit reads "60 150000.00 25 EX
        ' PR 1000.00 -", and a customer with no row gives Nothing, as the delete tests expect.
        Return Db.Scalar("SELECT CREDIT_TERM || ' ' || CREDIT_LINE || ' ' || coalesce(PAYMENT_DAY::text, '-') || ' ' || DELIVERY_MONTH_OPTION || ' ' || SKIP_HOLIDAY_OPTION || ' ' || OLD_AR_AMT || ' ' || coalesce(USER_ID, '-') FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = @p0", cust)
    End Function

    ' The designer hides both screens' delete button, which then takes no click: its handler runs
    ' as a click would run it.
    Private Shared Function ClickDelete(ByVal f As Form, ByVal button As Control) As List(Of String)
        ' The lookup is by name among non-public instance methods; if no handler has that name,
        ' GetMethod returns Nothing and the Invoke below throws.
        Dim handler As Reflection.MethodInfo = f.GetType().GetMethod("BtnDelete_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return Dialogs.Capture(Sub() handler.Invoke(f, New Object() {button, EventArgs.Empty}))
    End Function

    ' Focuses the customer's row of REF016_2's grid, as a user clicking it does.
    Private Shared Sub PickRow(ByVal f As REF016_2, ByVal cust As String)
        f.GridControl1.Focus()
        ' LocateByValue searches from row 0 and returns the grid's invalid handle when the code is
        ' absent. Moving the focused row is what fills the editor in the tests below.
        f.GridView1.FocusedRowHandle = f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), cust)
    End Sub

    <Fact>
    Public Sub J49_CreditShowsOnLeavingTheCustomerCode()
        Credit("TC49")
        Dim f As REF016 = BillingTests.Open(Of REF016)()
        ' Enter types the code and moves focus to the credit line box, and no captured message
        ' means the lookup succeeded. The radio indexes then mirror the seeded row: term 60 is
        ' index 1, EX is index 1 and PR is index 2.
        Assert.Empty(BillingTests.Enter(f.TbxCUST_CODE, "TC49", f.TbxCREDIT_LINE))
        Assert.Equal("CUSTOMER TC49", f.TbxCUST_NAME.Text)
        Assert.Equal("150000.00", f.TbxCREDIT_LINE.Text)
        Assert.Equal("25", f.TbxPaymentDay.Text)
        Assert.Equal(1, f.rdoCreditTerm.SelectedIndex)
        Assert.Equal(1, f.rdoDelMonth.SelectedIndex)
        Assert.Equal(2, f.rdoSkipHoliday.SelectedIndex)
        Assert.True(f.BtnDelete.Enabled)
        ' Enter finds the first code that starts with what is typed.
        f.TbxCUST_CODE.Text = "TC4"
        BillingTests.Press(f.TbxCUST_CODE, Keys.Enter)
        Assert.Equal("TC49", f.TbxCUST_CODE.Text)
        Assert.Equal("150000.00", f.TbxCREDIT_LINE.Text)
        ' An unknown code leaves nothing of the customer shown before it to save.
        Assert.Equal({"ไม่มีรหัสลูกค้านี้"}, BillingTests.Enter(f.TbxCUST_CODE, "TC49X", f.TbxCREDIT_LINE))
        ' After the refused code, the credit line box is cleared and update is off, so the earlier
        ' customer's figures cannot be saved under the unknown code.
        Assert.Equal("", f.TbxCREDIT_LINE.Text)
        Assert.False(f.BtnUpdate.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub J50_CreditSavesItsEdit()
        Credit("TC50")
        Dim f As REF016 = BillingTests.Open(Of REF016)()
        BillingTests.Enter(f.TbxCUST_CODE, "TC50", f.TbxCREDIT_LINE)
        f.TbxCREDIT_LINE.Text = "200000"
        f.rdoCreditTerm.SelectedIndex = 2
        f.rdoSkipHoliday.SelectedIndex = 0
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, BillingTests.Click(f.BtnUpdate))
        f.Close()
        Assert.Equal("90 200000.00 25 EX NN 1000.00 00001", Row("TC50"))
    End Sub

    <Fact>
    Public Sub J51_CreditIsAdded()
        BillingTests.Customer("TC51")
        Db.Execute("DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = 'TC51'")
        Dim f As REF016 = BillingTests.Open(Of REF016)()
        ' Adding happens on tabPage1, and its boxes sit on that page, so the page is selected
        ' before focus moves into them.
        f.XtraTabControl1.SelectedTabPage = f.tabPage1
        BillingTests.Enter(f.TbxCUST_CODE_ADD, "TC51", f.TbxCREDIT_LINE_ADD)
        Assert.Equal("CUSTOMER TC51", f.TbxCUST_NAME_ADD.Text)
        f.TbxCREDIT_LINE_ADD.Text = "50000"
        f.TbxOldAR_AMT_ADD.Text = "0"
        f.rdoCreditTermAdd.SelectedIndex = 3
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, BillingTests.Click(f.BtnAdd))
        f.Close()
        ' Term index 3 stores 120. No payment day was entered, so it reads '-', and with no other
        ' radio changed the row takes IN and NN.
        Assert.Equal("120 50000.00 - IN NN 0.00 00001", Row("TC51"))
    End Sub

    <Fact>
    Public Sub J52_CreditIsDeleted()
        Credit("TC52")
        Dim f As REF016 = BillingTests.Open(Of REF016)()
        BillingTests.Enter(f.TbxCUST_CODE, "TC52", f.TbxCREDIT_LINE)
        Assert.True(f.BtnDelete.Enabled)
        ' The REF016 delete captures two messages: first the confirmation naming the customer,
        ' then the result. Afterwards the code box is emptied.
        Assert.Equal({"ต้องการลบข้อมูล Credit Term ของลูกค้ารหัส TC52 หรือไม่?", "ลบข้อมูลเรียบร้อยแล้ว"}, ClickDelete(f, f.BtnDelete))
        Assert.Equal("", f.TbxCUST_CODE.Text)
        f.Close()
        Assert.Null(Row("TC52"))
    End Sub

    <Fact>
    Public Sub DuplicateCreditIsRefused()
        Credit("TC53")
        Dim f As REF016 = BillingTests.Open(Of REF016)()
        f.XtraTabControl1.SelectedTabPage = f.tabPage1
        BillingTests.Enter(f.TbxCUST_CODE_ADD, "TC53", f.TbxCREDIT_LINE_ADD)
        f.TbxCREDIT_LINE_ADD.Text = "1"
        f.TbxOldAR_AMT_ADD.Text = "0"
        ' Adding a code that already has a credit row shows the duplicate message instead of
        ' saving.
        Assert.Equal({"ข้อมูล CUST-CODE ซ้ำกับข้อมูลเดิม"}, BillingTests.Click(f.BtnAdd))
        f.Close()
        ' The row still holds the seeded figures and USER_ID is still '-', so nothing was written.
        Assert.Equal("60 150000.00 25 EX PR 1000.00 -", Row("TC53"))
    End Sub

    <Fact>
    Public Sub J53_GridRowFillsTheEditor()
        Credit("TC54")
        Dim f As REF016_2 = BillingTests.Open(Of REF016_2)()
        PickRow(f, "TC54")
        Assert.Equal("TC54", f.TbxCust_Code.Text)
        Assert.Equal("CUSTOMER TC54", f.TbxCUST_NAME.Text)
        ' REF016_2 shows the term as typed text rather than as a radio choice.
        Assert.Equal("60", f.TbxCreditTerm.Text)
        Assert.Equal("150000.00", f.TbxCREDIT_LINE.Text)
        Assert.Equal(1, f.rdoDelMonth.SelectedIndex)
        Assert.Equal(2, f.rdoSkipHoliday.SelectedIndex)
        Assert.True(f.BtnDelete.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub J54_GridEditorSaves()
        Credit("TC55")
        Dim f As REF016_2 = BillingTests.Open(Of REF016_2)()
        PickRow(f, "TC55")
        f.TbxCreditTerm.Text = "45"
        f.TbxCREDIT_LINE.Text = "90000"
        f.rdoDelMonth.SelectedIndex = 0
        Assert.Equal({"บันทึกข้อมูลเรียบร้อย"}, BillingTests.Click(f.BtnUpdate))
        ' After saving, the grid keeps the edited customer focused and shows the new credit line.
        Dim shown As Integer = f.GridView1.FocusedRowHandle
        Assert.Equal("TC55", f.GridView1.GetRowCellValue(shown, "CUST_CODE"))
        ' CDec makes both sides Decimal, so the assertion compares values rather than comparing a
        ' Decimal with a boxed cell object.
        Assert.Equal(90000D, CDec(f.GridView1.GetRowCellValue(shown, "CREDIT_LINE")))
        f.Close()
        ' Delivery month index 0 stores IN, and the term 45 is stored as typed.
        Assert.Equal("45 90000.00 25 IN PR 1000.00 00001", Row("TC55"))
    End Sub

    <Fact>
    Public Sub J55_GridEditorDeletes()
        Credit("TC56")
        Dim f As REF016_2 = BillingTests.Open(Of REF016_2)()
        PickRow(f, "TC56")
        ' Unlike REF016, the grid screen's delete captures a single message, with no confirmation
        ' before it.
        Assert.Equal({"ลบข้อมูลเรียบร้อย"}, ClickDelete(f, f.BtnDelete))
        Assert.Equal("", f.TbxCust_Code.Text)
        ' The deleted customer's row is gone from the grid as well, so LocateByValue finds
        ' nothing.
        Assert.Equal(DevExpress.XtraGrid.GridControl.InvalidRowHandle, f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), "TC56"))
        f.Close()
        Assert.Null(Row("TC56"))
    End Sub

End Class
