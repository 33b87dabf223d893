' A Windows form that shows one Crystal report chosen by report ID. On load it reads the report's
' title and its parameter rows from CS_REPORT and CS_Report_Param. On the Show button it turns
' each parameter row's Default value into a Crystal parameter, checking dates and ranges according
' to the row's Cal_Pattern. For the CSR47 and CSR038 reports it first runs database commands, and
' the CSR038 reports also get an extra seqNo parameter. It then creates the report object from the
' ID, points every report table at the database given in Configuration, and hands the report to
' the viewer, disposing the previous one.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Windows.Forms
Imports DevExpress.XtraEditors
Imports CrystalDecisions.Shared
Imports CrystalDecisions

Public Class ReportForm

    ''' <summary>
    ''' The ID is stored before InitializeComponent, and everything that uses it runs later, from
    ''' the Load event and the Show button.
    ''' </summary>
    Public Sub New(ByVal RepID As String)
        MyBase.New()
        ReportID = RepID
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Key for the header lookup, the parameter rows, the procedure branches in ShowBtn_Click and
    ''' SelectReport; a Nothing value is sent to SQL as an empty string.
    ''' </summary>
    Private ReportID As String
    ''' <summary>
    ''' Report currently given to the viewer; ShowBtn_Click disposes it before replacing it, and
    ''' ReportForm_Disposed disposes the last one.
    ''' </summary>
    Private ActiveReport As ReportDocument

    ''' <summary>
    ''' Sets the window title to the report's ID and description from the first matching CS_REPORT
    ''' row. When no row matches, a message with the ID is shown and the title stays unchanged; any
    ''' error is shown as a message, and the connection is closed in every case.
    ''' </summary>
    Private Sub SetFormHeader()
        Dim MyCmd As SqlClient.SqlCommand = SqlConnection1.CreateCommand
        Dim Cmd As String
        Cmd = "SELECT * FROM CS_REPORT " & _
                    "WHERE REPORT_ID = @REPORT_ID"
        MyCmd.CommandText = Cmd
        MyCmd.Parameters.AddWithValue("@REPORT_ID", If(ReportID, ""))
        Try
            SqlConnection1.Open()
            Dim DR As SqlClient.SqlDataReader = MyCmd.ExecuteReader
            If DR.Read Then
                Me.Text = DR.Item("REPORT_ID") + " " + DR.Item("REPORT_DESC")
            Else
                MessageBox.Show("ไม่พบรายงานในระบบ " & ReportID)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try

    End Sub

    Private Sub ReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both connection strings must be set before SetFormHeader opens SqlConnection1;
        ' SqlConnection2 is used later, only by the CSR038 commands.
        SqlConnection1.ConnectionString = Configuration.GetSqlConnString
        SqlConnection2.ConnectionString = Configuration.GetFactorySqlConnString
        SetFormHeader()

        'ดึงตัวแปร
        SqlDataAdapter1.SelectCommand.CommandText = _
        "SELECT * FROM CS_Report_Param " & _
        "WHERE REPORT_ID = @REPORT_ID ORDER BY PARAM_NO"
        SqlDataAdapter1.SelectCommand.Parameters.AddWithValue("@REPORT_ID", If(ReportID, ""))
        ' Rows are loaded in PARAM_NO order, and ShowBtn_Click walks them by index in that order
        ' to build the parameter list.
        SqlDataAdapter1.Fill(ReportDS1.CS_Report_Param)
    End Sub

    ''' <summary>
    ''' Builds SQL Server logon details from the Configuration settings; SetDBLogonForReport copies
    ''' them into each table of a report.
    ''' </summary>
    Private Function PrepareReportConnection() As ConnectionInfo
        Dim myConnection As ConnectionInfo = New ConnectionInfo
        myConnection.AllowCustomConnection = True
        myConnection.ServerName = Configuration.CFDataSource
        myConnection.DatabaseName = Configuration.CFDatabase
        myConnection.UserID = Configuration.CFUser
        myConnection.Password = Configuration.CFPasswd
        myConnection.Type = ConnectionInfoType.SQL

        PrepareReportConnection = myConnection
    End Function
    ''' <summary>
    ''' Points every table of the report at the given server and database. It returns True only when
    ''' all tables were handled. The first exception is shown, stops the loop and gives False, and
    ''' that also happens when the report is Nothing.
    ''' </summary>
    Private Function SetDBLogonForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, ByVal myReportDocument As ReportDocument) As Boolean
        Dim myTableLogOnInfos As TableLogOnInfos
        Dim bReturnValue As Boolean = False
        Dim myTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo

        Try
            For Each myTable As Table In myReportDocument.Database.Tables
                myTableLogOnInfo = myTable.LogOnInfo
                myTableLogOnInfo.ConnectionInfo = myConnectionInfo
                myTable.ApplyLogOnInfo(myTableLogOnInfo)

                ' Tables whose name contains "proc" in any case get the database and dbo schema
                ' put before their location, so MyProc becomes DB.dbo.MyProc when the database is
                ' DB.
                If myTable.Name.IndexOf("proc", StringComparison.OrdinalIgnoreCase) > -1 Then
                    myTable.Location = myConnectionInfo.DatabaseName & ".dbo." & myTable.Location
                End If
                myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName
                myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName
            Next
            bReturnValue = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Copies the Configuration logon settings into the viewer's first LogOnInfo entry, so the
    ''' viewer must already hold at least one entry. It then shows and refreshes the viewer.
    ''' </summary>
    Private Sub UpdateReport(ByRef CViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer)
        CViewer.LogOnInfo(0).ConnectionInfo.ServerName = Configuration.CFDataSource
        CViewer.LogOnInfo(0).ConnectionInfo.DatabaseName = Configuration.CFDatabase
        CViewer.LogOnInfo(0).ConnectionInfo.UserID = Configuration.CFUser
        CViewer.LogOnInfo(0).ConnectionInfo.Password = Configuration.CFPasswd
        CViewer.Visible = True
        CViewer.Refresh()
    End Sub
    ''' <summary>
    ''' Returns True when the first CS_ACCOUNT_BRANCH row with USE_FLAG '*' has FREEZONE_FLAG '*'.
    ''' With no such row, or after an error is shown as a message, the result stays False.
    ''' </summary>
    Private Function IS_FreeZone() As Boolean
        Try
            SqlConnection1.Open()

            Dim MyCmd As SqlClient.SqlCommand = SqlConnection1.CreateCommand
            Dim Cmd As String
            Cmd = " SELECT FREEZONE_FLAG FROM CS_ACCOUNT_BRANCH " & _
                  " WHERE USE_FLAG = '*' "

            MyCmd.CommandText = Cmd

            Dim strFREEZONE As String
            Dim DR As SqlClient.SqlDataReader = MyCmd.ExecuteReader
            If DR.Read Then
                strFREEZONE = DR.Item("FREEZONE_FLAG").ToString
                IS_FreeZone = IIf(strFREEZONE = "*", True, False)
            Else
                IS_FreeZone = False
            End If
            DR.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            SqlConnection1.Close()
        End Try
    End Function

    ''' <summary>
    ''' Maps a report ID to a new instance of the report class of the same name. Any other ID gives
    ''' Nothing, which ShowBtn_Click still passes on.
    ''' </summary>
    Private Function SelectReport(ByVal ReportID As String) As ReportDocument
        Select Case ReportID
            Case "RFR002" : Return New RFR002
            Case "RFR002A" : Return New RFR002A
            Case "RFR003" : Return New RFR003
            Case "RFR004" : Return New RFR004

            Case "CSR008D" : Return New CSR008D
            Case "CSR008E" : Return New CSR008E
            Case "CSR008F" : Return New CSR008F
            Case "CSR061" : Return New CSR061
            Case "DCN03" : Return New DCN03
            Case "CSR061G" : Return New CSR061G
            Case "CSR066" : Return New CSR066
            Case "CSR074B" : Return New CSR074B
            Case "CSR068" : Return New CSR068
            Case "CSR068D" : Return New CSR068D
            Case "CSR068G" : Return New CSR068G
            Case "CSR31" : Return New CSR31
            Case "CSR060A" : Return New CSR060A
            Case "CSR060B" : Return New CSR060B

            Case "CSR070A" : Return New CSR070A
            Case "CSR070B" : Return New CSR070B
            Case "CSR070C" : Return New CSR070C
            Case "RFR016" : Return New RFR016
            Case "CSR38C" : Return New CSR38C
            Case "CSR50" : Return New CSR50
            Case "CSR51" : Return New CSR51
            Case "CSR51_AP" : Return New CSR51_AP
            Case "CSR52" : Return New CSR52
            Case "CSR42" : Return New CSR42
            Case "CSR38" : Return New CSR38
            Case "CSR38A" : Return New CSR38A
            Case "CSR39" : Return New CSR39
            Case "CSR41R" : Return New CSR41R
            Case "CSR41M" : Return New CSR41M
            Case "CSR53_Report" : Return New CSR53_Report
            Case "CSR53EV_Report" : Return New CSR53EV_Report
            Case "CSR54" : Return New CSR54

            Case "PCR001" : Return New PCR001
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds the parameter list from the loaded CS_Report_Param rows, runs the commands some
    ''' reports need, then loads the report into the viewer. A failed check in the loop shows a
    ''' message and leaves with Exit Sub before the viewer or the current report is touched.
    ''' </summary>
    Private Sub ShowBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBtn.Click
        ''------------------ Set Parameter for Report -------------------
        Dim CalculateMode As String
        Dim ParamFis As New ParameterFields
        ' Bounds of 20 give 21 slots, indexes 0 to 20, shared by the parameter rows and the extra
        ' seqNo field for CSR038.
        Dim fields(20) As ParameterField
        Dim Values(20) As ParameterDiscreteValue
        Dim Require As Boolean = False
        ' Holds day, month and year as text; Split may replace the array with a new one.
        Dim dateValue(3) As String
        Dim slashChar As Char = "/"
        Dim matNoFrom As String = ""
        Dim matNoTo As String = ""
        Dim invNo As String = ""
        Dim Month As String = ""
        Dim Year As String = ""
        Dim ReportObj As ReportDocument = Nothing
        Dim I As Integer

        For I = 1 To ReportDS1.CS_Report_Param.Rows.Count

            fields(I - 1) = New ParameterField
            Try
                ' A row whose Param_id can't be read, such as a null one, stops the whole run with
                ' a message.
                fields(I - 1).ParameterFieldName = ReportDS1.CS_Report_Param.Rows(I - 1).Item("Param_id")
            Catch ex1 As Exception
                MessageBox.Show("รายงานนี้ยังพัฒนาไม่สมบูรณ์", "Under Construction", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Values(I - 1) = New ParameterDiscreteValue()
            ' Require_Valid is read as a number, so any non-zero value makes the row required;
            ' this flag decides what the Catch below does.
            Require = Convert.ToBoolean(Convert.ToInt32(ReportDS1.Tables("CS_Report_Param").Rows(I - 1).Item("Require_Valid")))

            Try
                ' A null Cal_Pattern fails this assignment and is treated as None, which takes the
                ' plain value path.
                CalculateMode = ReportDS1.Tables("CS_Report_Param").Rows(I - 1).Item("Cal_Pattern")
            Catch ex1 As Exception
                CalculateMode = "None"
            End Try

            Try
                ' Default accepts d/m/yyyy with slashes, or exactly eight digits as ddmmyyyy:
                ' 05032020 splits into 05, 03 and 2020. Non-numeric parts, or a length other than
                ' eight without slashes, throw and go to the Catch.
                If CalculateMode = "Date" Or CalculateMode = "BDate" Then
                    Dim myDate As String = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")

                    If myDate.IndexOf("/") >= 0 Then
                        dateValue = myDate.Split(slashChar)
                    Else
                        If myDate.Length <> 8 Then
                            Throw New Exception("Not Date Format Exception.")
                        End If
                        dateValue.SetValue(myDate.Substring(0, 2), 0)
                        dateValue.SetValue(myDate.Substring(2, 2), 1)
                        dateValue.SetValue(myDate.Substring(4, 4), 2)
                    End If

                    ' Day 1 to 31, month 1 to 12 and year 1980 to 2100 are checked one at a time
                    ' rather than as a calendar date, so 31/02/2020 passes.
                    If Convert.ToInt32(dateValue(0)) < 1 Or Convert.ToInt32(dateValue(0)) > 31 Then
                        MessageBox.Show("กรุณากรอกข้อมูลในรูปแบบวันที่", "กรอกข้อมูลไม่สมบูรณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    ElseIf Convert.ToInt32(dateValue(1)) < 1 Or Convert.ToInt32(dateValue(1)) > 12 Then
                        MessageBox.Show("กรุณากรอกข้อมูลในรูปแบบวันที่", "กรอกข้อมูลไม่สมบูรณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    ElseIf Convert.ToInt32(dateValue(2)) < 1980 Or Convert.ToInt32(dateValue(2)) > 2100 Then
                        MessageBox.Show("กรุณากรอกข้อมูลในรูปแบบวันที่", "กรอกข้อมูลไม่สมบูรณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' The value is sent as yyyy-MM-dd text, so 5/3/2020 becomes 2020-03-05.
                    Values(I - 1).Value = dateValue(2) & "-" & Convert.ToInt32(dateValue(1)).ToString("00") & "-" & Convert.ToInt32(dateValue(0)).ToString("00")
                ElseIf CalculateMode = "AddDate" Then
                Else
                    ' Integer and Process rows, like AddDate above, set no value here but are
                    ' still added to the list below.
                    If CalculateMode = "Integer" Then
                    ElseIf CalculateMode = "Process" Then
                    Else
                        ' Wild rows send 0 when Default is empty.
                        If CalculateMode = "Wild" Then
                            If ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default") = "" Then
                                Values(I - 1).Value = "0"
                            Else
                                Values(I - 1).Value = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            End If
                        Else
                            ' The range check runs only when both limits are present. Default and
                            ' the limits are compared as the column values stand, and a value
                            ' outside them stops the run.
                            If Not IsDBNull(ReportDS1.CS_Report_Param.Rows(I - 1).Item("Range_Valid_From")) And Not IsDBNull(ReportDS1.CS_Report_Param.Rows(I - 1).Item("Range_Valid_To")) Then
                                If (ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default") < ReportDS1.CS_Report_Param.Rows(I - 1).Item("Range_Valid_From")) Or (ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default") > ReportDS1.CS_Report_Param.Rows(I - 1).Item("Range_Valid_To")) Then
                                    MessageBox.Show("กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด", "กรอกข้อมูลผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Exit Sub
                                End If
                            End If

                            ' These values are kept for the stored procedures below. Month and
                            ' Year reach PELNODEX44 only from parameters with a plain pattern, because
                            ' Date and Wild rows skip this block.
                            If fields(I - 1).ParameterFieldName = "matNoFrom" Then
                                matNoFrom = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            ElseIf fields(I - 1).ParameterFieldName = "matNoTo" Then
                                matNoTo = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            ElseIf fields(I - 1).ParameterFieldName = "invNo" Then
                                invNo = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            ElseIf fields(I - 1).ParameterFieldName = "Month" Then
                                Month = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            ElseIf fields(I - 1).ParameterFieldName = "Year" Then
                                Year = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                            End If

                            ' Every other pattern, including None, sends Default unchanged.
                            Values(I - 1).Value = ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("Default")
                        End If
                    End If
                End If
            Catch ex1 As Exception

                ' Any exception in the Try lands here. A required row stops the run with a message
                ' naming PARAM_NAME. An optional row gets 1 for BDate, 0 for Wild and empty text
                ' otherwise, so a missing or malformed optional date is sent as 1.
                If Require = True Then
                    MessageBox.Show("กรุณากรอกข้อมูลในช่อง" + ReportDS1.CS_Report_Param.DataSet.Tables("CS_REPORT_PARAM").Rows(I - 1).Item("PARAM_NAME"), "กรอกข้อมูลไม่ครบถ้วน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else
                    If CalculateMode = "BDate" Then
                        Values(I - 1).Value = "1"
                    ElseIf CalculateMode = "Wild" Then
                        Values(I - 1).Value = "0"
                    Else
                        Values(I - 1).Value = ""
                    End If
                End If

            End Try
            ' Runs after the Try, so both the computed value and the fallback value reach the
            ' list.
            fields(I - 1).CurrentValues.Add(Values(I - 1))
            ParamFis.Add(fields(I - 1))
        Next

        ' Assigned before the CSR038 branch adds seqNo to the same ParamFis object.
        CrystalReportViewer1.ParameterFieldInfo = ParamFis
        ''----------------------------------------------------------------

        If ReportID = "CSR47" Or ReportID = "CSR47B" Then
            ' CSR47 reports first run PELNODEX44_EXEC for the chosen month and year. A failure is
            ' shown. SelectReport lists no CSR47 report, so no report is displayed afterwards.
            Try
                ' Month and Year hold whatever plain-pattern rows supplied, and stay empty when no
                ' such row exists.
                SqlConnection1.Open()
                PELNODEX44Da.SelectCommand.Parameters("@P_MONTH").Value = Month
                PELNODEX44Da.SelectCommand.Parameters("@P_YEAR").Value = Year
                PELNODEX44Da.SelectCommand.Parameters("@P_USER_ID").Value = "SYSTEM"
                PELNODEX44Da.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                SqlConnection1.Close()
            End Try
        End If

        ' CSR038 reports run three commands on SqlConnection2 in a fixed order. SeqDa yields a
        ' sequence number, which is read back from its @p_seqNo parameter. ClearDa then runs with
        ' that number, and V2Da runs with it and the user SYSTEM. There is no Catch, so a failure
        ' closes the connection and leaves the handler with the exception.
        If ReportID = "CSR038" Or ReportID = "CSR038I" Then
            Try
                SqlConnection2.Open()
                SeqDa.SelectCommand.ExecuteNonQuery()
                ClearDa.SelectCommand.Parameters("@p_seqNo").Value = SeqDa.SelectCommand.Parameters("@p_seqNo").Value
                ClearDa.SelectCommand.ExecuteNonQuery()
                V2Da.SelectCommand.Parameters("@p_seqNo").Value = SeqDa.SelectCommand.Parameters("@p_seqNo").Value()
                V2Da.SelectCommand.Parameters("@p_userId").Value = "SYSTEM"

                ' CSR038I selects by invoice number with an empty material range; CSR038 selects
                ' by the material range with an empty invoice number.
                If ReportID = "CSR038I" Then
                    V2Da.SelectCommand.Parameters("@p_matNoFrom").Value = ""
                    V2Da.SelectCommand.Parameters("@p_matNoTo").Value = ""
                    V2Da.SelectCommand.Parameters("@p_invNo").Value = invNo
                Else
                    V2Da.SelectCommand.Parameters("@p_matNoFrom").Value = matNoFrom
                    V2Da.SelectCommand.Parameters("@p_matNoTo").Value = matNoTo
                    V2Da.SelectCommand.Parameters("@p_invNo").Value = ""
                End If

                V2Da.SelectCommand.ExecuteNonQuery()
            Finally
                SqlConnection2.Close()
            End Try


            fields(I) = New ParameterField
            fields(I).ParameterFieldName = "seqNo"
            Values(I) = New ParameterDiscreteValue()
            Values(I).Value = SeqDa.SelectCommand.Parameters("@p_seqNo").Value
            fields(I).CurrentValues.Add(Values(I))
            ParamFis.Add(fields(I))
        End If

        ' For an unknown ID this is Nothing. The old report is still disposed, SetDBLogonForReport
        ' shows the resulting error, and the viewer's source is then set to Nothing.
        ReportObj = SelectReport(ReportID)

        ' Disposed before the new report takes its place, so the form holds one report object at a
        ' time.
        If Not ActiveReport Is Nothing Then
            ActiveReport.Dispose()
        End If
        ActiveReport = ReportObj

        Try
            Me.Cursor = Cursors.WaitCursor
            ' VerifyDatabase runs only when every table took the logon details; the report is
            ' given to the viewer either way.
            If SetDBLogonForReport(PrepareReportConnection, ActiveReport) Then
                ActiveReport.VerifyDatabase()
            End If

            CrystalReportViewer1.ReportSource = ActiveReport
        Catch ex As Exception
            ' The cursor is reset in both the Catch and the Finally, so it is back to default
            ' before the message box appears.
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Releases the last report shown, since ShowBtn_Click disposes a report only when it replaces
    ''' it.
    ''' </summary>
    Private Sub ReportForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If ActiveReport IsNot Nothing Then
            ActiveReport.Dispose()
        End If
    End Sub

End Class
