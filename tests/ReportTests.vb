Imports TALRAZO

' ReportForm, as the menu opens it for a report code, and ReportViewerMini, as the screens use it.
Public Class ReportTests

    ''' <summary>
    ''' Loads the settings before the form is built, and hands back through texts every message box
    ''' text raised while the form was showing, so a caller can check that opening itself stayed
    ''' silent or reported a fault.
    ''' </summary>
    Private Shared Function Open(ByVal code As String, ByRef texts As List(Of String)) As ReportForm
        Db.LoadSettings()
        Dim form As New ReportForm(code)
        texts = Dialogs.Capture(Sub() form.Show())
        Return form
    End Function

    ' Fills the parameter grid's values in order, as a user types them, and presses Show.
    Private Shared Function Show(ByVal form As ReportForm, ByVal ParamArray values() As String) As List(Of String)
        ' Values go into the parameter rows by position, so the first value lands in row 0;
        ' passing Nothing stores DBNull, which stands for a field the user left empty.
        For i As Integer = 0 To values.Length - 1
            form.ReportDS1.CS_Report_Param.Rows(i)("Default") = If(values(i), CObj(DBNull.Value))
        Next
        Return Dialogs.Capture(Sub() form.ShowBtn.PerformClick())
    End Function

    <Fact>
    Public Sub ShowHandsTheParametersToTheViewer()
        Dim texts As List(Of String) = Nothing
        Dim form As ReportForm = Open("CSR066", texts)
        Try
            Assert.Empty(texts)
            Assert.Equal("CSR066 D/O REPORT", form.Text)
            ' CSR066 has five parameter rows, matching the five values passed below.
            Assert.Equal(5, form.GridView1.RowCount)
            ' The dates are typed in two shapes, "7/3/2024" with slashes and an unpadded day and
            ' month, and "31122024" as eight bare digits, and both must reach the viewer as
            ' yyyy-MM-dd with the day first, e.g. 7/3/2024 becoming 2024-03-07.
            Assert.Empty(Show(form, "D0001", "D0099", "7/3/2024", "31122024", "2"))
            ' The viewer's Text carries the report file name first and then one "Name = value"
            ' line for each parameter it was handed.
            Dim shown As String = form.CrystalReportViewer1.Text
            Assert.StartsWith("CSR066.rpt", shown)
            For Each line As String In {"DoNoFrom = D0001", "DoNoTo = D0099", "BDate = 2024-03-07", "EDate = 2024-12-31", "Type = 2"}
                Assert.Contains(line, shown)
            Next
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BadValuesAreRefusedAndNothingIsShown()
        Dim texts As List(Of String) = Nothing
        Dim form As ReportForm = Open("CSR066", texts)
        Try
            ' A day past 31, a date of the wrong length, a type outside 1 to 2, a required date left empty.
            Assert.Equal({"กรุณากรอกข้อมูลในรูปแบบวันที่"}, Show(form, "", "", "32/01/2024", "31/12/2024", "1"))
            Assert.Equal({"กรุณากรอกข้อมูลในช่องFROM DATE"}, Show(form, "", "", "010124", "31/12/2024", "1"))
            Assert.Equal({"กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด"}, Show(form, "", "", "01/01/2024", "31/12/2024", "3"))
            Assert.Equal({"กรุณากรอกข้อมูลในช่องTO DATE"}, Show(form, "", "", "01/01/2024", Nothing, "1"))
            ' After four refusals the viewer text is still empty, so no refused click ever reached
            ' the viewer.
            Assert.Equal("", form.CrystalReportViewer1.Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UnknownReportCodeIsReported()
        Dim texts As List(Of String) = Nothing
        Dim form As ReportForm = Open("NOREPORT", texts)
        ' The unknown code is named in the message, and the grid gets no parameter rows.
        Assert.Equal({"ไม่พบรายงานในระบบ NOREPORT"}, texts)
        Assert.Equal(0, form.GridView1.RowCount)
        form.Close()
    End Sub

    <Fact>
    Public Sub ViewerMiniShowsItsReportWithParameters()
        Db.LoadSettings()
        Dim host As New Form
        Dim viewer As New ReportViewerMini
        host.Controls.Add(viewer)
        host.Show()
        viewer.InitReport(New CSR075)
        viewer.AddParameterWithValue("YEAR", "2024")
        viewer.AddParameterWithValue("MONTH", "5")
        viewer.ViewReport()
        ' The viewer lists its report file and then each parameter in the order it was added.
        Assert.Equal({"CSR075.rpt", "YEAR = 2024", "MONTH = 5"}, viewer.CrystalReportViewer1.Text.Split({Environment.NewLine}, StringSplitOptions.None))
        viewer.ForcePaperSize("A4")
        viewer.ClearReport()
        ' ClearReport empties the viewer text even after a paper size has been forced.
        Assert.Equal("", viewer.CrystalReportViewer1.Text)
        host.Close()
    End Sub

    <Fact>
    Public Sub EveryReportLinkOfTheMenuOpensItsReportForm()
        Dim menu As MainMenu = StartupTests.StartWith(Sub(login) StartupTests.Enter(login, "00001", "manager"))
        Try
            Dim links As New List(Of DevExpress.XtraNavBar.NavBarLink)
            ' Breadth-first walk over the menu's control tree: each link found is kept, and every
            ' other control is queued so that its own children get searched.
            Dim pending As New Queue(Of Control)({menu})
            While pending.Count > 0
                For Each child As Control In pending.Dequeue().Controls
                    If TypeOf child Is DevExpress.XtraNavBar.NavBarLink Then links.Add(child) Else pending.Enqueue(child)
                Next
            End While
            Dim texts As List(Of String) = Dialogs.Capture(
                Sub()
                    For Each link As DevExpress.XtraNavBar.NavBarLink In links
                        ' Only captions starting with a report prefix are clicked, so other menu
                        ' screens are not opened; all clicks share one capture, so any message
                        ' from any link fails the check below.
                        If System.Text.RegularExpressions.Regex.IsMatch(link.Item.Caption, "^(CSR|RFR|PCR|DCN03)") Then link.PerformClick()
                    Next
                End Sub)
            Assert.Empty(texts)
            ' A report form's title starts with its code followed by a space, e.g. "CSR066 D/O
            ' REPORT", so the first word gives the code.
            Dim opened As List(Of String) = Application.OpenForms.OfType(Of ReportForm)().Select(Function(f) f.Text.Split(" "c)(0)).OrderBy(Function(c) c).ToList()
            Dim codes As List(Of String) = Db.Query("SELECT REPORT_ID FROM CS_REPORT").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).OrderBy(Function(c) c).ToList()
            Assert.Equal(37, codes.Count)
            ' Both lists are sorted, so equality means each stored report code was opened exactly
            ' once, with no link missing and none opened twice.
            Assert.Equal(codes, opened)
        Finally
            ' The open forms are copied to a list first, because closing a form changes
            ' Application.OpenForms while it is being walked.
            For Each f As ReportForm In Application.OpenForms.OfType(Of ReportForm)().ToList()
                f.Close()
            Next
            menu.Close()
        End Try
    End Sub

End Class
