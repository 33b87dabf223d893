Imports TALRAZO

' J1 to J11: the reference and inquiry screens, each opened as the main menu opens it (New, Show),
' with the rows each test makes itself (codes starting TQ, year 2001) and removes again.
Public Class ReferenceTests
    Implements IDisposable

    Public Sub New()
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
        Cleanup()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Cleanup()
    End Sub

    Private Shared Sub Cleanup()
        Db.Execute("DELETE FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001")
        Db.Execute("DELETE FROM CS_Finish_Goods WHERE pack_no LIKE 'TQ%'")
        Db.Execute("DELETE FROM CS_Mother_Coil WHERE mat_no LIKE 'TQ%'")
        Db.Execute("DELETE FROM CS_DO WHERE DO_NO LIKE 'DTQ%'")
        Db.Execute("DELETE FROM CS_Internal_DO WHERE do_no LIKE 'ITQ%'")
        Db.Execute("DELETE FROM CS_CUSTOMER WHERE CUST_CODE LIKE 'TQ%'")
        Db.Execute("DELETE FROM CS_MATERIAL WHERE MAT_CODE LIKE 'TQ%'")
        Db.Execute("UPDATE CS_LOV_MASTER SET VALUE = '7' WHERE PARAM = 'VAT_RATE'")
    End Sub

    Private Shared Sub AddMaterials()
        Db.Execute("INSERT INTO CS_MATERIAL (MAT_CODE, MAT_ABV, MAT_KIND, MAT_TYPE, MAT_SPEC, MAT_THICK, REMARKS, USER_ID, UPDATE_TIME, CANCEL_FLAG, CANCEL_DATE, LOGO_ID1, LOGO_ID2, LOGO_ID3) VALUES " &
                   "('TQ100', 'TQA', 'STEEL', 'COLD ROLLED', 'SPEC TQ100', '0.60', 'FIRST', '00002', '2024-02-01 10:00', NULL, NULL, '*', NULL, '*'), " &
                   "('TQ200', 'TQB', 'STEEL', 'HOT ROLLED', 'SPEC TQ200', '2.30', NULL, '00002', '2024-03-01 08:00', '*', '2024-06-30', NULL, NULL, NULL)")
    End Sub

    ' Picks 2001 in a year list, which loads that year's flags.
    Private Shared Sub Pick2001(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        Assert.Empty(Dialogs.Capture(Sub() combo.SelectedIndex = combo.Properties.Items.IndexOf("2001")))
    End Sub

    ' The months of 2001 whose flag column holds '*', e.g. "2,3,12".
    Private Shared Function LockedMonths(ByVal column As String) As String
        Dim rows As DataTable = Db.Query("SELECT LOCK_MONTH FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001 AND " & column & " = '*' ORDER BY LOCK_MONTH")
        Return String.Join(",", rows.Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
    End Function

    ' J1: a year's account and factory locks tick the month boxes of each side.
    <Fact>
    Public Sub RF000_ShowsTheLocksOfAYear()
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, LOCK_FLAG, ACCOUNT_LOCK_FLAG, USER_ID, UPDATE_DATE) VALUES " &
                   "(2001, 3, NULL, '*', '00002', '2001-04-02'), (2001, 5, '*', NULL, '00002', '2001-06-01')")
        Using f As RF000 = BillingTests.Open(Of RF000)()
            Pick2001(f.CboYear)
            Assert.True(f.ChkMar.Checked)
            Assert.False(f.ChkMay.Checked)
            Pick2001(f.CboYearFac)
            Assert.True(f.ChkMayFac.Checked)
            Assert.False(f.ChkMarFac.Checked)
            Assert.Equal("00002", f.TbxUpdateUser.Text)
        End Using
    End Sub

    ' J2: locking an account month of a year with no rows adds the row, and the year shows.
    <Fact>
    Public Sub RF000_LocksAnAccountMonth()
        Using f As RF000 = BillingTests.Open(Of RF000)()
            f.TbxYear.Text = "2001"
            f.CboMonth.SelectedIndex = 1
            Dim shown = Dialogs.Capture(Sub() f.BtnLock.PerformClick())
            Assert.Equal({"ล็อคเรียบร้อยแล้ว"}, shown)
            Assert.Equal("2", LockedMonths("ACCOUNT_LOCK_FLAG"))
            Assert.Equal("", LockedMonths("LOCK_FLAG"))
            Assert.Equal("00001", Db.Scalar("SELECT USER_ID FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001 AND LOCK_MONTH = 2"))
            Assert.Equal("2001", f.CboYear.Text)
            Assert.True(f.ChkFeb.Checked)
        End Using
    End Sub

    ' J3: locking a factory month whose row exists sets its factory flag and keeps the account one.
    <Fact>
    Public Sub RF000_LocksAFactoryMonth()
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, ACCOUNT_LOCK_FLAG, USER_ID) VALUES (2001, 4, '*', '00002')")
        Using f As RF000 = BillingTests.Open(Of RF000)()
            f.TbxYearFac.Text = "2001"
            f.CboMonthFac.SelectedIndex = 3
            Dim shown = Dialogs.Capture(Sub() f.BtnLockFac.PerformClick())
            Assert.Equal({"ล็อคเรียบร้อยแล้ว"}, shown)
            Assert.Equal("4", LockedMonths("LOCK_FLAG"))
            Assert.Equal("4", LockedMonths("ACCOUNT_LOCK_FLAG"))
            Assert.True(f.ChkAprFac.Checked)
        End Using
    End Sub

    ' J4: the twelve account boxes of a year are saved together: unticked months unlock, ticked
    ' ones lock, missing months are added, and the factory flags stay.
    <Fact>
    Public Sub RF000_SavesTheAccountMonthsOfAYear()
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, LOCK_FLAG, ACCOUNT_LOCK_FLAG, USER_ID) VALUES " &
                   "(2001, 1, '*', '*', '00002'), (2001, 2, NULL, '*', '00002'), (2001, 3, NULL, '*', '00002')")
        Using f As RF000 = BillingTests.Open(Of RF000)()
            Pick2001(f.CboYear)
            Assert.True(f.ChkJan.Checked)
            f.ChkJan.Checked = False
            f.ChkDec.Checked = True
            Dim shown = Dialogs.Capture(Sub() f.BtnUNLOCK.PerformClick())
            Assert.Equal({"บันทึกข้อมูลเรียบร้อย"}, shown)
            Assert.Equal("2,3,12", LockedMonths("ACCOUNT_LOCK_FLAG"))
            Assert.Equal("1", LockedMonths("LOCK_FLAG"))
            Assert.Equal(12L, CLng(Db.Scalar("SELECT COUNT(*) FROM CS_YEARMONTH_LOCK WHERE LOCK_YEAR = 2001")))
            Assert.False(f.ChkJan.Checked)
            Assert.True(f.ChkDec.Checked)
        End Using
    End Sub

    ' J5: the same on the factory side.
    <Fact>
    Public Sub RF000_SavesTheFactoryMonthsOfAYear()
        Db.Execute("INSERT INTO CS_YEARMONTH_LOCK (LOCK_YEAR, LOCK_MONTH, LOCK_FLAG, ACCOUNT_LOCK_FLAG, USER_ID) VALUES " &
                   "(2001, 6, '*', '*', '00002'), (2001, 7, '*', NULL, '00002')")
        Using f As RF000 = BillingTests.Open(Of RF000)()
            Pick2001(f.CboYearFac)
            f.ChkJunFac.Checked = False
            f.ChkJanFac.Checked = True
            Dim shown = Dialogs.Capture(Sub() f.BtnUnlockFac.PerformClick())
            Assert.Equal({"บันทึกข้อมูลเรียบร้อย"}, shown)
            Assert.Equal("1,7", LockedMonths("LOCK_FLAG"))
            Assert.Equal("6", LockedMonths("ACCOUNT_LOCK_FLAG"))
            Assert.True(f.ChkJanFac.Checked)
            Assert.False(f.ChkJunFac.Checked)
        End Using
    End Sub

    ' J6: Enter finds the first code with the typed prefix, PageUp steps to the next one, New clears.
    <Fact>
    Public Sub RF003_BrowsesMaterialCodes()
        AddMaterials()
        Using f As RF003 = BillingTests.Open(Of RF003)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.Enter, "tq"))
            Assert.Equal("TQ100", f.TbxMAT_CODE.Text)
            Assert.Equal("SPEC TQ100", f.TbxMAT_SPEC.Text)
            Assert.Equal("FIRST", f.TbxREMARKS.Text)
            Assert.True(f.ChkISO.Checked)
            Assert.False(f.ChkRoHS.Checked)
            Assert.True(f.ChkSoC.Checked)
            Assert.Equal("01/02/2024", f.TbxUpdateTime.Text)
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.PageUp))
            Assert.Equal("TQ200", f.TbxMAT_CODE.Text)
            Assert.True(f.CbxCANCEL_FLAG.Checked)
            Assert.Equal("30/06/2024", f.TbxCANCEL_DATE.Text)
            f.BtnNew.PerformClick()
            Assert.Equal("", f.TbxMAT_CODE.Text)
            Assert.Equal("", f.TbxMAT_SPEC.Text)
        End Using
    End Sub

    ' Past the last code PageUp wraps to the first; before the first PageDown wraps to the last.
    <Fact>
    Public Sub RF003_PagingWrapsAround()
        AddMaterials()
        Dim first As String = Db.Scalar("SELECT MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE LIMIT 1")
        Dim last As String = Db.Scalar("SELECT MAT_CODE FROM CS_MATERIAL ORDER BY MAT_CODE DESC LIMIT 1")
        Using f As RF003 = BillingTests.Open(Of RF003)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.PageUp, last))
            Assert.Equal(first, f.TbxMAT_CODE.Text)
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.PageDown))
            Assert.Equal(last, f.TbxMAT_CODE.Text)
        End Using
    End Sub

    ' A code typed in lower case pages from its place among the codes, as SQL Server's collation
    ' ignores letter case: PageUp from "secc" gives SGCC, the code after SECC.
    <Fact>
    Public Sub RF003_PagingIgnoresLetterCase()
        Using f As RF003 = BillingTests.Open(Of RF003)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.PageUp, "secc"))
            Assert.Equal("SGCC", f.TbxMAT_CODE.Text)
        End Using
    End Sub

    ' J7: the variant with kind and type; PageDown steps back.
    <Fact>
    Public Sub RF004_BrowsesMaterialCodes()
        AddMaterials()
        Using f As RF004 = BillingTests.Open(Of RF004)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.Enter, "TQ2"))
            Assert.Equal("TQ200", f.TbxMAT_CODE.Text)
            Assert.Equal("HOT ROLLED", f.TbxMAT_TYPE.Text)
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.PageDown))
            Assert.Equal("TQ100", f.TbxMAT_CODE.Text)
            Assert.Equal("STEEL", f.TbxMAT_KIND.Text)
            Assert.Equal("TQA", f.TbxMAT_ABV.Text)
        End Using
    End Sub

    ' A code that isn't there: a message, and the screen stays blank with the typed code.
    <Fact>
    Public Sub RF004_UnknownCodeIsReported()
        AddMaterials()
        Using f As RF004 = BillingTests.Open(Of RF004)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_CODE, Keys.Enter, "TQ1"))
            Dim shown = BillingTests.Press(f.TbxMAT_CODE, Keys.Enter, "TQ9")
            Assert.Equal({"ไม่พบข้อมูลนี้ "}, shown)
            Assert.Equal("TQ9", f.TbxMAT_CODE.Text)
            Assert.Equal("", f.TbxMAT_SPEC.Text)
            Assert.Equal("", f.TbxMAT_KIND.Text)
        End Using
    End Sub

    Private Shared Sub AddCoils()
        AddMaterials()
        Db.Execute("INSERT INTO CS_DO (DO_NO, DO_TYPE, DO_DATE, CUST_CODE, VAT_NO) VALUES ('DTQ001', '1', '2024-05-02', 'TQC', 'VTQ001')")
        Db.Execute("INSERT INTO CS_Internal_DO (do_no, do_date) VALUES ('ITQ001', '2024-05-03')")
        Db.Execute("INSERT INTO CS_Mother_Coil (mat_no, in_flag, rewind_flag, coil_no, mat_code, import_type, do_no, in_wt, remain_wt, in_date, user_id) VALUES " &
                   "('TQC01', '*', NULL, 'K1', 'TQ100', 1, 'DTQ001', 8250.00, 0, '2024-04-01', '00002'), " &
                   "('TQC02', '*', '*', 'K2', 'TQ999', NULL, 'ITQ001', 7600.00, 7600.00, '2024-04-02', '00002')")
    End Sub

    ' J8: a mother coil with its material spec and the date of the D/O it left on; the next coil's
    ' material is not stored (outer join) and it left on an internal D/O.
    <Fact>
    Public Sub PF001_BrowsesMotherCoils()
        AddCoils()
        Using f As PF001 = BillingTests.Open(Of PF001)()
            Assert.Empty(BillingTests.Press(f.TbxMAT_NO, Keys.Enter, "TQC"))
            Assert.Equal("TQC01", f.TbxMAT_NO.Text)
            Assert.Equal("SPEC TQ100", f.TbxMAT_SPEC.Text)
            Assert.Equal("02/05/2024", f.TbxDO_DATE.Text)
            Assert.Equal("01/04/2024", f.TbxIN_DATE.Text)
            Assert.Equal(8250.0, Val(f.TbxIN_WT.Text))
            Assert.False(f.CbxREWIND_FLAG.Checked)
            Assert.Empty(BillingTests.Press(f.TbxMAT_NO, Keys.PageUp))
            Assert.Equal("TQC02", f.TbxMAT_NO.Text)
            Assert.Equal("TQ999", f.TbxMAT_CODE.Text)
            Assert.Equal("", f.TbxMAT_SPEC.Text)
            Assert.Equal("03/05/2024", f.TbxDO_DATE.Text)
            Assert.True(f.CbxREWIND_FLAG.Checked)
        End Using
    End Sub

    ' J9: a pack of finish goods and the step back to the previous pack.
    <Fact>
    Public Sub PF005_BrowsesFinishGoods()
        AddMaterials()
        Db.Execute("INSERT INTO CS_Finish_Goods (pack_no, mat_no, mat_code, cust_code, in_qty, in_wt, remain_wt, in_date, new_flag, user_id) VALUES " &
                   "('TQP01', 'TQC01', 'TQ200', 'C900', 1, 1015.00, 1015.00, '2024-04-05', NULL, '00002'), " &
                   "('TQP02', 'TQC02', 'TQ998', 'C901', 50, 1168.00, 0, '2024-04-08', '*', '00002')")
        Using f As PF005 = BillingTests.Open(Of PF005)()
            Assert.Empty(BillingTests.Press(f.TbxPACK_NO, Keys.Enter, "TQP02"))
            Assert.Equal("TQP02", f.TbxPACK_NO.Text)
            Assert.Equal("", f.TbxMAT_SPEC.Text)
            Assert.True(f.CbxNEW_FLAG.Checked)
            Assert.Equal("08/04/2024", f.TbxIN_DATE.Text)
            Assert.Empty(BillingTests.Press(f.TbxPACK_NO, Keys.PageDown))
            Assert.Equal("TQP01", f.TbxPACK_NO.Text)
            Assert.Equal("SPEC TQ200", f.TbxMAT_SPEC.Text)
            Assert.Equal(1015.0, Val(f.TbxIN_WT.Text))
            Assert.False(f.CbxNEW_FLAG.Checked)
        End Using
    End Sub

    Private Shared Sub AddOrders()
        Db.Execute("INSERT INTO CS_CUSTOMER (CUST_CODE, CUST_NAME, ADDRESS1, CREDIT) VALUES ('TQCUST', 'TQ STEEL CO., LTD.', '1 TEST ROAD', 30)")
        Db.Execute("INSERT INTO CS_DO (DO_NO, DO_TYPE, DO_DATE, DUE_DATE, CUST_CODE, VAT_NO, CONSIGN_FLAG, SALEMAN, USER_ID) VALUES " &
                   "('DTQ001', '1', '2024-05-02', '2024-06-01', 'TQCUST', 'VTQ001', '*', 'SOMCHAI', '00002'), " &
                   "('DTQ002', '5', '2024-05-03', NULL, 'TQNONE', 'VTQ002', NULL, 'WICHAI', '00002')")
    End Sub

    ' J10: a D/O header by its number with its customer; by a VAT number, a D/O whose customer is
    ' not stored (outer join).
    <Fact>
    Public Sub PF006_BrowsesDOHeaders()
        AddOrders()
        Using f As PF006 = BillingTests.Open(Of PF006)()
            Assert.Empty(BillingTests.Press(f.TbxDO_NO, Keys.Enter, "DTQ001"))
            Assert.Equal("VTQ001", f.TbxVAT_NO.Text)
            Assert.Equal("TQ STEEL CO., LTD.", f.TbxCUST_NAME.Text)
            Assert.Equal("30", f.TbxCREDIT.Text)
            Assert.Equal("01/06/2024", f.TbxDUE_DATE.Text)
            Assert.True(f.CbxCONSIGN_FLAG.Checked)
            Assert.True(f.BtnUpdate.Enabled)
            Assert.Empty(BillingTests.Press(f.TbxVAT_NO, Keys.Enter, "VTQ002"))
            Assert.Equal("DTQ002", f.TbxDO_NO.Text)
            Assert.Equal("TQNONE", f.TbxCUST_CODE.Text)
            Assert.Equal("", f.TbxCUST_NAME.Text)
            Assert.Equal("WICHAI", f.TbxSALEMAN.Text)
            Assert.False(f.CbxCONSIGN_FLAG.Checked)
        End Using
    End Sub

    ' PageDown from the lowest VAT number wraps to the highest, not to a D/O without one: SQL Server
    ' sorts NULL lowest.
    <Fact>
    Public Sub PF006_VatPagingWrapsPastNull()
        Assert.True(CInt(Db.Scalar("SELECT COUNT(*) FROM CS_DO WHERE vat_no IS NULL")) > 0)
        Using f As PF006 = BillingTests.Open(Of PF006)()
            Assert.Empty(BillingTests.Press(f.TbxVAT_NO, Keys.PageDown, Db.Scalar("SELECT MIN(vat_no) FROM CS_DO")))
            Assert.Equal(Db.Scalar("SELECT MAX(vat_no) FROM CS_DO"), f.TbxVAT_NO.Text)
            Assert.NotEqual("", f.TbxDO_NO.Text)
        End Using
    End Sub

    ' A D/O number that isn't there: a message, the VAT box blanked and SAVE disabled.
    <Fact>
    Public Sub PF006_UnknownDOIsReported()
        AddOrders()
        Using f As PF006 = BillingTests.Open(Of PF006)()
            Assert.Empty(BillingTests.Press(f.TbxDO_NO, Keys.Enter, "DTQ001"))
            Dim shown = BillingTests.Press(f.TbxDO_NO, Keys.Enter, "DTQ9")
            Assert.Equal({"ไม่พบข้อมูลนี้ "}, shown)
            Assert.Equal("", f.TbxVAT_NO.Text)
            Assert.Equal("", f.TbxCUST_NAME.Text)
            Assert.False(f.BtnUpdate.Enabled)
        End Using
    End Sub

    ' J11: the rate on screen is the stored one; a new rate is saved through FSYSP_SAVE.
    <Fact>
    Public Sub FSYSP_SavesTheVatRate()
        Using f As FSYSP = BillingTests.Open(Of FSYSP)()
            Assert.Equal("7", f.TbxVAT_RATE.Text)
            f.TbxVAT_RATE.Text = "10"
            Dim shown = Dialogs.Capture(Sub() f.BtnUpdate.PerformClick())
            Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, shown)
            Assert.Equal("10", Db.Scalar("SELECT VALUE FROM CS_LOV_MASTER WHERE PARAM = 'VAT_RATE'"))
        End Using
    End Sub

    ' A negative rate is refused before anything is sent.
    <Fact>
    Public Sub FSYSP_RefusesANegativeRate()
        Using f As FSYSP = BillingTests.Open(Of FSYSP)()
            f.TbxVAT_RATE.Text = "-1"
            Dim shown = Dialogs.Capture(Sub() f.BtnUpdate.PerformClick())
            Assert.Equal({"Vat Rate ต้องมากกว่าหรือเท่ากับศูนย์"}, shown)
            Assert.Equal("7", Db.Scalar("SELECT VALUE FROM CS_LOV_MASTER WHERE PARAM = 'VAT_RATE'"))
        End Using
    End Sub

End Class
