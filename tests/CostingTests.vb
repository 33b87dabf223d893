Imports TALRAZO

' Exports and costing: EX021, EX022, PC006 (view, To Excel), PC001 (process, report CSR075), PC002 (process),
' PC007 (factory supply ratio), and the plain forms EX023, PC004, PC005, PC008. Each screen is opened as its
' menu link does (the link disabled, New, Show) and must give the link back when it closes.
Public Class CostingTests

    ' The default instance My.Forms.MainMenu, whose links the screens give back; its Load (the login) never runs
    ' here. The compiler keeps the My namespace of another assembly out of sight, so it is reached by reflection.
    Private Shared ReadOnly Menu As MainMenu = DefaultMainMenu()

    ''' <summary>
    ''' MyProject is Friend in TALRAZO, so its shared Forms property is read with NonPublic or
    ''' Static. Its public MainMenu property gives the default instance, the one whose links the
    ''' screens re-enable when they close.
    ''' </summary>
    Private Shared Function DefaultMainMenu() As MainMenu
        Dim project As Type = GetType(MainMenu).Assembly.GetType("TALRAZO.My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Return forms.GetType().GetProperty("MainMenu").GetValue(forms)
    End Function

    ''' <summary>
    ''' This mirrors the menu link: settings and the login user are set for each screen, and the
    ''' form is created and shown. The link is disabled only after Show, so CloseGivesLinkBack
    ''' proves that closing the form turns it back on.
    ''' </summary>
    Private Shared Function Open(Of T As {Form, New})(ByVal link As DevExpress.XtraNavBar.NavBarItem) As T
        Db.LoadSettings()
        Configuration.LoginUser = "00001"
        Dim frm As New T
        frm.Show()
        link.Enabled = False
        Return frm
    End Function

    ''' <summary>
    ''' The screen's closing must set the link's Enabled back to True, or the test fails.
    ''' </summary>
    Private Shared Sub CloseGivesLinkBack(ByVal frm As Form, ByVal link As DevExpress.XtraNavBar.NavBarItem)
        frm.Close()
        Assert.True(link.Enabled)
    End Sub

    ' Clicks a To Excel button, choosing the file in its save dialog; returns the file's text. Mono's save dialog
    ' is a modal form of its own (DialogForm): given FileName beforehand, its accept button returns OK with that name.
    Private Shared Function ExportTo(ByVal dialog As SaveFileDialog, ByVal button As DevExpress.XtraEditors.SimpleButton) As String
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "costing-" & Guid.NewGuid().ToString("N") & ".xls")
        ' The dialog is given the file name beforehand, so accepting it saves to this known path.
        dialog.FileName = file
        Dim texts As List(Of String)
        ' While the modal save dialog runs its own loop, each 50 ms tick presses the accept button
        ' of every open DialogForm.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    ' ToList copies OpenForms first, because clicking accept closes a form and
                    ' changes the collection during the loop.
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If box.GetType().Name = "DialogForm" AndAlso box.AcceptButton IsNot Nothing Then box.AcceptButton.PerformClick()
                    Next
                End Sub
            timer.Start()
            ' Capture collects the button's message boxes, and a finished export must show exactly
            ' Export Completed.
            texts = Dialogs.Capture(Sub() button.PerformClick())
        End Using
        Assert.Equal({"Export Completed."}, texts)
        ' The file is read whole and then deleted. Callers only check that given codes appear in
        ' it.
        Dim text As String = IO.File.ReadAllText(file)
        IO.File.Delete(file)
        Return text
    End Function

    ' A coil of 5000 kg at 100 a kg received on 10/07/2031, with a pack of 1500 kg cut from it on 20/07/2031.
    Private Shared Sub MakeStock()
        ' Pack, coil and material are deleted in that order, so the rows that name the material go
        ' before the material itself. The pack is cut for customer C0001.
        Db.Execute("DELETE FROM CS_Finish_Goods WHERE pack_no = 'KTP01'")
        Db.Execute("DELETE FROM CS_Mother_Coil WHERE mat_no = 'KTC01'")
        Db.Execute("DELETE FROM CS_MATERIAL WHERE MAT_CODE = 'KTMAT'")
        Db.Execute("INSERT INTO CS_MATERIAL (MAT_CODE, MAT_SPEC, COMMODITY_CODE) VALUES ('KTMAT', 'KT-SPEC', '7606')")
        Db.Execute("INSERT INTO CS_Mother_Coil (mat_no, in_type, in_no, size, in_date, unit_price_thb, in_qty, in_wt, mat_code) " &
                   "VALUES ('KTC01', 'IMP', 'KT-IMP', '1.2X1000XC', '2031-07-10', 100, 1, 5000, 'KTMAT')")
        Db.Execute("INSERT INTO CS_Finish_Goods (pack_no, mat_no, cust_code, in_type, size, in_date, in_qty, in_wt, mat_code) " &
                   "VALUES ('KTP01', 'KTC01', 'C0001', 'CUT', '1.2X1000X2000', '2031-07-20', 60, 1500, 'KTMAT')")
    End Sub

    ' Two machines, KTM1 and KTM2, with ratios 3 and 1, and their expenses and jobs of 07/2031.
    Private Shared Sub MakeMachineMonth()
        ' CS_FACTORY_SUPPLY is emptied whole, so KTM1 and KTM2 are the only ratios. DEPRECIATION
        ' is each machine's own expense. POWER has no MC_CODE and is the shared one.
        Db.Execute("DELETE FROM CS_FACTORY_SUPPLY")
        Db.Execute("DELETE FROM CS_MACHINE_EXPENSE WHERE YEAR = 2031")
        Db.Execute("DELETE FROM CS_PRODUCTION_JOB WHERE JOB_NO LIKE 'KTJ%'")
        Db.Execute("INSERT INTO CS_FACTORY_SUPPLY (MC_CODE, COST_RATIO) VALUES ('KTM1', 3), ('KTM2', 1)")
        Db.Execute("INSERT INTO CS_MACHINE_EXPENSE (YEAR, MONTH, EXPENSE_CODE, MC_CODE, AMOUNT) VALUES " &
                   "(2031, 7, 'DEPRECIATION', 'KTM1', 1000), (2031, 7, 'DEPRECIATION', 'KTM2', 500), (2031, 7, 'POWER', NULL, 400)")
        ' All three job items run on KTM1. KTJ1 has two items with run time 2 and 1, weight 700
        ' and 300, and converted weight 770 and 330. KTJ2 has one item with run time 1.
        Db.Execute("INSERT INTO CS_PRODUCTION_JOB (JOB_NO, ITEM, JOB_TYPE, ORDER_SHEET_NO, COIL_NO, MC_CODE, ALLOY, CUT_DATE, RUN_TIME, WT, CONVERTED_WT) VALUES " &
                   "('KTJ1', 1, 'SLIT', 'KTOS1', 'KTC01', 'KTM1', 'A1100', '2031-07-11', 2, 700, 770), " &
                   "('KTJ1', 2, 'SLIT', 'KTOS1', 'KTC01', 'KTM1', 'A1100', '2031-07-11', 1, 300, 330), " &
                   "('KTJ2', 1, 'CUT', 'KTOS2', 'KTC01', 'KTM1', 'A1100', '2031-07-12', 1, 500, 500)")
    End Sub

    <Fact>
    Public Sub J56_J57_EX021ShowsMonthEndStockAndExportsIt()
        MakeStock()
        Dim frm As EX021 = Open(Of EX021)(Menu.NavEX021)
        frm.TbxYear.Text = "2031"
        frm.TbxMonth.Text = "7"
        Assert.Empty(Dialogs.Capture(Sub() frm.btnView.PerformClick()))
        ' The coil shows what remains after the pack: 5000 − 1500 = 3500 kg, valued at 3500 × 100
        ' = 350000. Its size 1.2X1000XC splits into T 1.2, W 1000 and L C.
        Dim coil As DataRow = frm.DataTable1.Select("PALLETE_NO = 'KTC01'").Single()
        Assert.Equal(3500D, CDec(coil("WT")))
        Assert.Equal(350000D, CDec(coil("INVENTORY_VALUE")))
        Assert.Equal("1.2|1000|C", coil("T") & "|" & coil("W") & "|" & coil("L"))
        Assert.Equal("C0001", frm.DataTable1.Select("PALLETE_NO = 'KTP01'").Single()("CUST_CODE"))
        Dim sheet As String = ExportTo(frm.SaveFileDialog1, frm.BtnToExcel)
        Assert.Contains("KTC01", sheet)
        Assert.Contains("KTP01", sheet)
        CloseGivesLinkBack(frm, Menu.NavEX021)
    End Sub

    <Fact>
    Public Sub J58_J59_EX022ShowsSalesBetweenTwoDatesAndExportsThem()
        Db.Execute("DELETE FROM CS_INVOICE_ITEM WHERE INV_NO LIKE 'KTIV%'")
        Db.Execute("DELETE FROM CS_INVOICE WHERE INV_NO LIKE 'KTIV%'")
        ' KTIV1, at 15:00 on 31/07, must fall inside the range, and KTIV2, on 01/08, must not.
        ' Single fails if both come back or if neither does.
        Db.Execute("INSERT INTO CS_INVOICE (INV_NO, INV_DATE, CUST_CODE) VALUES ('KTIV1', '2031-07-31 15:00', 'C0001'), ('KTIV2', '2031-08-01', 'C0001')")
        Db.Execute("INSERT INTO CS_INVOICE_ITEM (INV_NO, ITEM, PACK_NO, INV_QTY, INV_WT, PRICE, INV_AMT) VALUES " &
                   "('KTIV1', 1, 'KTP01', 60, 1500, 120, 180000), ('KTIV2', 1, 'KTP02', 1, 10, 120, 1200)")
        Dim frm As EX022 = Open(Of EX022)(Menu.NavEX022)
        frm.TbxBDATE.Text = "01/07/2031"
        frm.TbxEDATE.Text = "31/07/2031"
        Assert.Empty(Dialogs.Capture(Sub() frm.btnView.PerformClick()))
        Dim sale As DataRow = frm.DataTable1.Select("INV_NO LIKE 'KTIV%'").Single()
        Assert.Equal("KTP01", sale("PACK_NO"))
        Assert.Equal("31/07/2031", sale("INV_DATE"))
        Assert.Equal(180000D, CDec(sale("INV_AMT")))
        Assert.Contains("KTIV1", ExportTo(frm.SaveFileDialog1, frm.BtnToExcel))
        CloseGivesLinkBack(frm, Menu.NavEX022)
    End Sub

    <Fact>
    Public Sub J60_PC001ProcessesTheMonthsMachineCost()
        MakeMachineMonth()
        Db.Execute("DELETE FROM CS_MACHINE_COST WHERE YEAR = 2031")
        Dim frm As PC001 = Open(Of PC001)(Menu.NavPC001)
        frm.TbxYear.Text = "2031"
        frm.TbxMonth.Text = "7"
        Assert.Equal({"ประมวลผลเรียบร้อยแล้ว"}, Dialogs.Capture(Sub() frm.BtnProcess.PerformClick()))
        ' Own expenses, plus the 400 of power shared 3 to 1.
        Dim cost As DataTable = Db.Query("SELECT MC_CODE, MACHINE_COST FROM CS_MACHINE_COST WHERE YEAR = 2031 AND MONTH = 7 ORDER BY MC_CODE")
        ' KTM1 gets 1000 + 400 × 3/4 = 1300 and KTM2 gets 500 + 400 × 1/4 = 600, each formatted to
        ' two decimals.
        Assert.Equal({"KTM1 1300.00", "KTM2 600.00"}, cost.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDec(r(1)).ToString("0.00")).ToArray())
        CloseGivesLinkBack(frm, Menu.NavPC001)
    End Sub

    <Fact>
    Public Sub J61_PC001ShowsReportCSR075ForTheMonth()
        Dim frm As PC001 = Open(Of PC001)(Menu.NavPC001)
        ' The report's year and month are on XtraTabPage2, which is shown first, as a user would
        ' do.
        frm.XtraTabControl1.SelectedTabPage = frm.XtraTabPage2
        frm.TbxYearview.Text = "2031"
        frm.TbxMonthView.Text = "7"
        Assert.Empty(Dialogs.Capture(Sub() frm.BtnViewReport.PerformClick()))
        ' The viewer's text must name CSR075.rpt and hold both conditions, YEAR = 2031 and MONTH =
        ' 7.
        Dim shown As String = frm.ReportViewerMini1.CrystalReportViewer1.Text
        Assert.Contains("CSR075.rpt", shown)
        Assert.Contains("YEAR = 2031", shown)
        Assert.Contains("MONTH = 7", shown)
        CloseGivesLinkBack(frm, Menu.NavPC001)
    End Sub

    <Fact>
    Public Sub J62_PC002SharesEachMachinesCostOverItsJobsByRunTime()
        MakeMachineMonth()
        Db.Execute("DELETE FROM CS_MACHINE_COST WHERE YEAR = 2031")
        ' Only KTM1 has a cost row, 1200. Its jobs ran 3 hours for KTJ1 (2 + 1) and 1 hour for
        ' KTJ2, 4 in all. So KTJ1 gets 1200 × 3/4 = 900 and KTJ2 gets 1200 × 1/4 = 300, summed by
        ' job across its items.
        Db.Execute("INSERT INTO CS_MACHINE_COST (YEAR, MONTH, MC_CODE, DIRECT_COST, SUPPLY_COST, MACHINE_COST) VALUES (2031, 7, 'KTM1', 1000, 200, 1200)")
        Dim frm As PC002 = Open(Of PC002)(Menu.NavPC002)
        frm.TbxYear.Text = "2031"
        frm.TbxMonth.Text = "7"
        Assert.Equal({"ประมวลผลเรียบร้อยแล้ว"}, Dialogs.Capture(Sub() frm.BtnProcess.PerformClick()))
        Dim shares As DataTable = Db.Query("SELECT JOB_NO, PROCESS_COST FROM CS_MACHINE_PROCESS_COST WHERE YEAR = 2031 AND MONTH = 7 ORDER BY JOB_NO")
        Assert.Equal({"KTJ1 900.00", "KTJ2 300.00"}, shares.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDec(r(1)).ToString("0.00")).ToArray())
        CloseGivesLinkBack(frm, Menu.NavPC002)
    End Sub

    <Fact>
    Public Sub J63_J64_PC006ShowsTheMonthsProductivityAndExportsIt()
        MakeMachineMonth()
        Dim frm As PC006 = Open(Of PC006)(Menu.NavPC006)
        frm.TbxYear.Text = "2031"
        frm.TbxMonth.Text = "7"
        Assert.Empty(Dialogs.Capture(Sub() frm.btnView.PerformClick()))
        Dim job As DataRow = frm.DataTable1.Select("JOB_NO = 'KTJ1'").Single()
        ' KTJ1's two items are summed: time 2 + 1 = 3, weight 700 + 300 = 1000 and converted 770 +
        ' 330 = 1100. The grid holds one row per job, two in all.
        Assert.Equal({3D, 1000D, 1100D}, {CDec(job("TOTAL_TIME")), CDec(job("TOTAL_WT")), CDec(job("TOTAL_CONVERTED_WT"))})
        Assert.Equal("11/07/2031", job("CUT_DATE"))
        Assert.Equal(2, frm.GridView1.RowCount)
        Assert.Contains("KTJ2", ExportTo(frm.SaveFileDialog1, frm.BtnToExcel))
        CloseGivesLinkBack(frm, Menu.NavPC006)
    End Sub

    <Fact>
    Public Sub J65_J68_PC007ListsTheRatiosShowsTheOneChosenAndExportsThem()
        MakeMachineMonth()
        Dim frm As PC007 = Open(Of PC007)(Menu.NavPC007)
        Assert.Equal(2, frm.GridView1.RowCount)
        ' The grid is focused before row 1, KTM2, is chosen. Moving to it fills the edit boxes
        ' from that row and turns the save button into UPDATE.
        frm.GridControl1.Focus()
        frm.GridView1.FocusedRowHandle = 1
        Assert.Equal("KTM2", frm.TbxMCCode.Text)
        Assert.Equal("1", frm.TbxCostRatio.Text)
        Assert.Equal("UPDATE", frm.btnSave.Text)
        Assert.Contains("KTM1", ExportTo(frm.SaveFileDialog1, frm.BtnToExcel))
        CloseGivesLinkBack(frm, Menu.NavPC007)
    End Sub

    ' The same button adds a code the table lacks and updates one it has.
    <Fact>
    Public Sub J66_PC007SaveAddsThenUpdatesARatio()
        Db.Execute("DELETE FROM CS_FACTORY_SUPPLY WHERE MC_CODE = 'KTM9'")
        Dim frm As PC007 = Open(Of PC007)(Menu.NavPC007)
        ' The first save inserts KTM9 at 2.5 and fills the user box with the login user. The
        ' second save, on the same open screen, updates the ratio to 4 and leaves one KTM9 row in
        ' the screen's table.
        frm.TbxMCCode.Text = "KTM9"
        frm.TbxCostRatio.Text = "2.5"
        frm.TbxCostRatio.Focus()
        Assert.Equal({"Save Data Completed."}, Dialogs.Capture(Sub() frm.btnSave.PerformClick()))
        Assert.Equal(2.5D, CDec(Db.Scalar("SELECT COST_RATIO FROM CS_FACTORY_SUPPLY WHERE MC_CODE = 'KTM9'")))
        Assert.Equal("00001", frm.TbxUserID.Text)
        frm.TbxCostRatio.Text = "4"
        Assert.Equal({"Save Data Completed."}, Dialogs.Capture(Sub() frm.btnSave.PerformClick()))
        Assert.Equal(4D, CDec(Db.Scalar("SELECT COST_RATIO FROM CS_FACTORY_SUPPLY WHERE MC_CODE = 'KTM9'")))
        Assert.Equal(1, frm.DataTable1.Select("MC_CODE = 'KTM9'").Length)
        CloseGivesLinkBack(frm, Menu.NavPC007)
    End Sub

    <Fact>
    Public Sub J67_PC007DeletesARatioOnceConfirmed()
        Db.Execute("DELETE FROM CS_FACTORY_SUPPLY WHERE MC_CODE = 'KTM9'")
        Db.Execute("INSERT INTO CS_FACTORY_SUPPLY (MC_CODE, COST_RATIO) VALUES ('KTM9', 5)")
        Dim frm As PC007 = Open(Of PC007)(Menu.NavPC007)
        ' Only the code is typed before Delete. After the confirmation and the done message, the
        ' row is gone and the screen is back to adding: the button reads ADD and Delete is hidden.
        frm.TbxMCCode.Text = "KTM9"
        frm.TbxCostRatio.Focus()
        Assert.Equal({"Do You Want to Delete this Data ?", "Delete Data Completed."},
                     Dialogs.Capture(Sub() frm.BtnDelete.PerformClick()))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM CS_FACTORY_SUPPLY WHERE MC_CODE = 'KTM9'")))
        Assert.Equal("ADD", frm.btnSave.Text)
        Assert.False(frm.BtnDelete.Visible)
        CloseGivesLinkBack(frm, Menu.NavPC007)
    End Sub

    <Fact>
    Public Sub PlainScreensAreTitledWithTheirCodeAndGiveTheirLinkBack()
        ' All four screens are opened before any is closed. Each title must equal its class name,
        ' for example PC004.
        Dim screens As New List(Of Tuple(Of Form, DevExpress.XtraNavBar.NavBarItem)) From {
            Tuple.Create(Of Form, DevExpress.XtraNavBar.NavBarItem)(Open(Of EX023)(Menu.NavEX023), Menu.NavEX023),
            Tuple.Create(Of Form, DevExpress.XtraNavBar.NavBarItem)(Open(Of PC004)(Menu.NavPC004), Menu.NavPC004),
            Tuple.Create(Of Form, DevExpress.XtraNavBar.NavBarItem)(Open(Of PC005)(Menu.NavPC005), Menu.NavPC005),
            Tuple.Create(Of Form, DevExpress.XtraNavBar.NavBarItem)(Open(Of PC008)(Menu.NavPC008), Menu.NavPC008)}
        For Each screen In screens
            Assert.Equal(screen.Item1.GetType().Name, screen.Item1.Text)
            CloseGivesLinkBack(screen.Item1, screen.Item2)
        Next
    End Sub

    ' Year and month are checked before the database is asked; the processing screens ask for the month first.
    <Fact>
    Public Sub AnEmptyYearOrMonthIsRefused()
        ' EX021 with a year but no month shows the month message and loads no rows.
        Dim stock As EX021 = Open(Of EX021)(Menu.NavEX021)
        stock.TbxYear.Text = "2031"
        Assert.Equal({"Please input [MONTH]"}, Dialogs.Capture(Sub() stock.btnView.PerformClick()))
        Assert.Equal(0, stock.DataTable1.Rows.Count)
        stock.Close()
        ' Emptying 2031 first lets the final count show that the refused runs wrote nothing.
        Db.Execute("DELETE FROM CS_MACHINE_COST WHERE YEAR = 2031")
        Dim cost As PC001 = Open(Of PC001)(Menu.NavPC001)
        cost.TbxMonth.Text = "7"
        ' A month without a year gives the year message. A month of a single space with a year
        ' gives the month message, so a blank month counts as missing.
        Assert.Equal({"กรุณาระบุ [ปี] ที่ต้องการประมวลผล"}, Dialogs.Capture(Sub() cost.BtnProcess.PerformClick()))
        cost.TbxMonth.Text = " "
        cost.TbxYear.Text = "2031"
        Assert.Equal({"กรุณาระบุ [เดือน] ที่ต้องการประมวลผล"}, Dialogs.Capture(Sub() cost.BtnProcess.PerformClick()))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM CS_MACHINE_COST WHERE YEAR = 2031")))
        cost.Close()
    End Sub

    ' A date the box's mask lets through but the calendar lacks comes back as the database's error.
    <Fact>
    Public Sub ABadDateShowsTheErrorAndNoRows()
        Dim frm As EX022 = Open(Of EX022)(Menu.NavEX022)
        ' 31/02/2031 gets past the box. Single requires exactly one message, and it must contain
        ' "out of range", while the table stays empty.
        frm.TbxBDATE.Text = "31/02/2031"
        frm.TbxEDATE.Text = "31/07/2031"
        Dim texts As List(Of String) = Dialogs.Capture(Sub() frm.btnView.PerformClick())
        Assert.Contains("out of range", texts.Single())
        Assert.Equal(0, frm.DataTable1.Rows.Count)
        frm.Close()
    End Sub

End Class
