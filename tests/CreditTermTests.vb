Imports TALRAZO

' Credit term and credit line of a customer (REF016 and its grid version REF016_2), opened as the
' main menu opens them.
Public Class CreditTermTests

    Public Sub New()
        Db.Setup()
    End Sub

    ' A customer with a credit row: 60 days, 150000, paid on the 25th, delivery month excluded,
    ' pre-holiday.
    Private Shared Sub Credit(ByVal cust As String)
        BillingTests.Customer(cust)
        Db.Exec("DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = @p0", cust)
        Db.Exec("INSERT INTO CS_CUSTOMER_CREDIT (CUST_CODE, CREDIT_TERM, CREDIT_LINE, PAYMENT_DAY, DELIVERY_MONTH_OPTION, SKIP_HOLIDAY_OPTION, OLD_AR_AMT) VALUES (@p0, 60, 150000, 25, 'EX', 'PR', 1000)", cust)
    End Sub

    Private Shared Function Row(ByVal cust As String) As Object
        Return Db.Scalar("SELECT CREDIT_TERM || ' ' || CREDIT_LINE || ' ' || coalesce(PAYMENT_DAY::text, '-') || ' ' || DELIVERY_MONTH_OPTION || ' ' || SKIP_HOLIDAY_OPTION || ' ' || OLD_AR_AMT || ' ' || coalesce(USER_ID, '-') FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = @p0", cust)
    End Function

    ' The delete buttons are hidden by the designer; their handler is run as a click would run it.
    Private Shared Sub ClickHidden(ByVal f As Form, ByVal handler As String, ByVal button As Control)
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {button, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub J49_CreditShowsOnLeavingTheCustomerCode()
        Credit("TC49")
        Using boxes As New Boxes
            Dim f As New REF016
            f.Show()
            BillingTests.Enter(f.TbxCUST_CODE, "TC49", f.TbxCREDIT_LINE)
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
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub J50_CreditSavesItsEdit()
        Credit("TC50")
        Using boxes As New Boxes
            Dim f As New REF016
            f.Show()
            BillingTests.Enter(f.TbxCUST_CODE, "TC50", f.TbxCREDIT_LINE)
            f.TbxCREDIT_LINE.Text = "200000"
            f.rdoCreditTerm.SelectedIndex = 2
            f.rdoSkipHoliday.SelectedIndex = 0
            BillingTests.Click(f.BtnUpdate)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", boxes.Last)
            f.Close()
        End Using
        Assert.Equal("90 200000.00 25 EX NN 1000.00 00001", Row("TC50"))
    End Sub

    <Fact>
    Public Sub J51_CreditIsAdded()
        BillingTests.Customer("TC51")
        Db.Exec("DELETE FROM CS_CUSTOMER_CREDIT WHERE CUST_CODE = 'TC51'")
        Using boxes As New Boxes
            Dim f As New REF016
            f.Show()
            f.XtraTabControl1.SelectedTabPage = f.tabPage1
            BillingTests.Enter(f.TbxCUST_CODE_ADD, "TC51", f.TbxCREDIT_LINE_ADD)
            Assert.Equal("CUSTOMER TC51", f.TbxCUST_NAME_ADD.Text)
            f.TbxCREDIT_LINE_ADD.Text = "50000"
            f.TbxOldAR_AMT_ADD.Text = "0"
            f.rdoCreditTermAdd.SelectedIndex = 3
            BillingTests.Click(f.BtnAdd)
            Assert.Equal("บันทึกข้อมูลเรียบร้อยแล้ว", boxes.Last)
            f.Close()
        End Using
        Assert.Equal("120 50000.00 - IN NN 0.00 00001", Row("TC51"))
    End Sub

    <Fact>
    Public Sub J52_CreditIsDeleted()
        Credit("TC52")
        Using boxes As New Boxes
            Dim f As New REF016
            f.Show()
            BillingTests.Enter(f.TbxCUST_CODE, "TC52", f.TbxCREDIT_LINE)
            ClickHidden(f, "BtnDelete_Click", f.BtnDelete)
            Assert.Equal("ลบข้อมูลเรียบร้อยแล้ว", boxes.Last)
            Assert.Equal("", f.TbxCUST_CODE.Text)
            f.Close()
        End Using
        Assert.Null(Row("TC52"))
    End Sub

    <Fact>
    Public Sub DuplicateCreditIsRefused()
        Credit("TC53")
        Using boxes As New Boxes
            Dim f As New REF016
            f.Show()
            f.XtraTabControl1.SelectedTabPage = f.tabPage1
            BillingTests.Enter(f.TbxCUST_CODE_ADD, "TC53", f.TbxCREDIT_LINE_ADD)
            f.TbxCREDIT_LINE_ADD.Text = "1"
            f.TbxOldAR_AMT_ADD.Text = "0"
            BillingTests.Click(f.BtnAdd)
            Assert.Equal("ข้อมูล CUST-CODE ซ้ำกับข้อมูลเดิม", boxes.Last)
            f.Close()
        End Using
        Assert.Equal("60 150000.00 25 EX PR 1000.00 -", Row("TC53"))
    End Sub

    <Fact>
    Public Sub J53_GridRowFillsTheEditor()
        Credit("TC54")
        Using boxes As New Boxes
            Dim f As New REF016_2
            f.Show()
            f.GridControl1.Focus()
            f.GridView1.FocusedRowHandle = f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), "TC54")
            Assert.Equal("TC54", f.TbxCust_Code.Text)
            Assert.Equal("CUSTOMER TC54", f.TbxCUST_NAME.Text)
            Assert.Equal("60", f.TbxCreditTerm.Text)
            Assert.Equal("150000.00", f.TbxCREDIT_LINE.Text)
            Assert.Equal(1, f.rdoDelMonth.SelectedIndex)
            Assert.Equal(2, f.rdoSkipHoliday.SelectedIndex)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub J54_GridEditorSaves()
        Credit("TC55")
        Using boxes As New Boxes
            Dim f As New REF016_2
            f.Show()
            f.GridControl1.Focus()
            f.GridView1.FocusedRowHandle = f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), "TC55")
            f.TbxCreditTerm.Text = "45"
            f.TbxCREDIT_LINE.Text = "90000"
            f.rdoDelMonth.SelectedIndex = 0
            BillingTests.Click(f.BtnUpdate)
            Assert.Equal("บันทึกข้อมูลเรียบร้อย", boxes.Last)
            Dim shown As Integer = f.GridView1.FocusedRowHandle
            Assert.Equal("TC55", f.GridView1.GetRowCellValue(shown, "CUST_CODE"))
            Assert.Equal(90000D, CDec(f.GridView1.GetRowCellValue(shown, "CREDIT_LINE")))
            f.Close()
        End Using
        Assert.Equal("45 90000.00 25 IN PR 1000.00 00001", Row("TC55"))
    End Sub

    <Fact>
    Public Sub J55_GridEditorDeletes()
        Credit("TC56")
        Using boxes As New Boxes
            Dim f As New REF016_2
            f.Show()
            f.GridControl1.Focus()
            f.GridView1.FocusedRowHandle = f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), "TC56")
            Assert.True(f.BtnDelete.Enabled)
            ClickHidden(f, "BtnDelete_Click", f.BtnDelete)
            Assert.Equal("ลบข้อมูลเรียบร้อย", boxes.Last)
            Assert.Equal(DevExpress.XtraGrid.GridControl.InvalidRowHandle, f.GridView1.LocateByValue(0, f.GridView1.Columns("CUST_CODE"), "TC56"))
            f.Close()
        End Using
        Assert.Null(Row("TC56"))
    End Sub

End Class
