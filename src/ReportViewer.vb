''' <summary>
''' Public form that collects a chosen report's parameters in a grid, checks and converts them, and
''' shows the report in a Crystal viewer. InitParameterTable loads the parameter rows for a report
''' ID from an embedded XML resource, and InitReport binds them to the grid, stores the report
''' document and applies caller defaults. When View is clicked, PrepareParameter turns the grid rows
''' into Crystal parameter fields. For CSR038 and CSR038I it runs stored procedures first and passes
''' on only a sequence number and an output choice. The handler then may export a CSV or run a
''' pre-step procedure, points every report table at the configured SQL Server, and binds the
''' report.
''' </summary>
Public Class ReportViewer


    ''' <summary>
    ''' Report bound to the viewer; View does nothing until InitReport has set it.
    ''' </summary>
    Dim ActiveReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Parameter rows shown in the grid: one row per report parameter, with the edited value held
    ''' in the "Default" column.
    ''' </summary>
    Dim TableParameterList As DataTable = New DataTable
    Dim SelectedReport As String = ""
    ''' <summary>
    ''' Caller-supplied defaults keyed by Param_id; each key must match a row or LoadDefaultValue
    ''' fails on it.
    ''' </summary>
    Dim DefaultValueList As New Hashtable

    ''' <summary>
    ''' ParameterField objects added by AddHiddenParameter and appended to the fields only for
    ''' reports other than CSR038 and CSR038I.
    ''' </summary>
    Dim HiddenValueList As New ArrayList

    ''' <summary>
    ''' InitReport attaches this tooltip object to PicTip, so content set on it before or after that
    ''' call appears there.
    ''' </summary>
    Public ReportTip As New DevExpress.Utils.SuperToolTip

    ''' <summary>
    ''' Parses the embedded ReportParameterList XML into a DataSet and copies the first table's rows
    ''' for ReportID, ordered by param_no, into a table with the same schema; an unknown ID gives an
    ''' empty table that still has every column.
    ''' </summary>
    Public Function InitParameterTable(ByVal ReportID As String) As DataTable

        Dim DsParamList As New DataSet

        Dim reader As System.IO.TextReader = New System.IO.StringReader(My.Resources.ReportParameterList)

        Dim XmlReader As Xml.XmlReader = New Xml.XmlTextReader(reader)
        DsParamList.ReadXml(XmlReader)

        ' The ID is placed in quotes inside the filter expression, so it is matched as a string.
        Dim DrParam() As DataRow = DsParamList.Tables(0).Select("report_id = '" & ReportID & "'", "param_no")

        Dim ParamTable As New DataTable
        ' Clone copies the schema without rows, so ImportRow can add only the selected rows.
        ParamTable = DsParamList.Tables(0).Clone

        For Each DrParam_Loop As DataRow In DrParam
            ParamTable.ImportRow(DrParam_Loop)
        Next

        Return ParamTable

    End Function
    ''' <summary>
    ''' Must be called before View, because it sets the report, its name and the grid data; defaults
    ''' are applied before the grid is shown to the user.
    ''' </summary>
    Public Sub InitReport(ByVal ParameterTable As DataTable, ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal ReportName As String, ByVal DefaultValue_List As Hashtable)
        TableParameterList = ParameterTable

        GridParameter.DataSource = TableParameterList
        ActiveReport = Report
        SelectedReport = ReportName
        DefaultValueList = DefaultValue_List
        LoadDefaultValue()

        PicTip.SuperTip = ReportTip
    End Sub
    ''' <summary>
    ''' Writes each default value into the "Default" cell of the row whose Param_id matches its key.
    ''' </summary>
    Private Sub LoadDefaultValue()
        Dim dcPrimaryKey(0) As DataColumn
        ' Rows.Find needs a primary key, so Param_id is set as one here each time the table is
        ' reloaded.
        dcPrimaryKey(0) = TableParameterList.Columns("Param_id")
        TableParameterList.PrimaryKey = dcPrimaryKey

        Dim dictionaryItempanelData As DictionaryEntry

        For Each dictionaryItempanelData In DefaultValueList
            ' If a key has no matching row, Find returns Nothing and this assignment throws.
            TableParameterList.Rows.Find(dictionaryItempanelData.Key)("Default") = dictionaryItempanelData.Value
        Next
    End Sub
    ''' <summary>
    ''' Builds a one-value parameter field for a value the grid does not show; these accumulate
    ''' across calls in HiddenValueList.
    ''' </summary>
    Public Sub AddHiddenParameter(ByVal ParaName As String, ByVal Value As String)
        ' Declared As Object, so the members below are resolved by late binding at run time.
        Dim prm As Object = New CrystalDecisions.Shared.ParameterField
        Dim discretePrm As Object

        prm.ParameterFieldName = ParaName
        discretePrm = New CrystalDecisions.Shared.ParameterDiscreteValue
        discretePrm.Value = Value
        prm.CurrentValues.Add(discretePrm)
        HiddenValueList.Add(prm)

    End Sub
    ''' <summary>
    ''' Walks the grid rows in order and builds one Crystal field per row named by Param_id with a
    ''' single discrete value. It returns Nothing and sets ReturnMsg on the first missing required
    ''' value or bad date. CSR038 and CSR038I then replace the result with two fields, seqNo and
    ''' output.
    ''' </summary>
    Private Function PrepareParameter(ByRef ReturnMsg As String) As CrystalDecisions.Shared.ParameterFields
        Dim paramfieldsX As New CrystalDecisions.Shared.ParameterFields
        ' Index i is the row index, so each row's field and value share a slot; these arrays are
        ' read again later by index.
        Dim paramFieldsCollection(20) As CrystalDecisions.Shared.ParameterField
        Dim discreteValueCollection(20) As CrystalDecisions.Shared.ParameterDiscreteValue
        Dim Parameter_ID_Process As Integer = 0

        ' Captured from rows with these Param_ids so the CSR038 procedures can use them after the
        ' loop.
        Dim Report38_MatNoFrom As String = ""
        Dim Report38_MatNoTo As String = ""
        Dim Report38I_InvNo As String = ""

        For i As Integer = 0 To TableParameterList.Rows.Count - 1

            Dim ParamId As String = TableParameterList.Rows(i).Item("Param_id").ToString
            Dim ValueString As String = TableParameterList.Rows(i).Item("Default").ToString
            Dim ValueType As String = TableParameterList.Rows(i).Item("Cal_Pattern").ToString

            Dim ValueReturn As String = ValueString

            paramFieldsCollection(i) = New CrystalDecisions.Shared.ParameterField
            paramFieldsCollection(i).ParameterFieldName = ParamId
            discreteValueCollection(i) = New CrystalDecisions.Shared.ParameterDiscreteValue

            ' The required check runs before type handling, so a blank required date reports the
            ' missing field, not the date format.
            If TableParameterList.Rows(i).Item("Require_Valid").ToString = "1" And ValueString.Trim() = "" Then
                ReturnMsg = " Require Field : " & TableParameterList.Rows(i).Item("Param_Name").ToString
                Return Nothing
            End If

            ' Date types expect exactly eight digits as ddMMyyyy; empty passes through as empty,
            ' and any other length or non-digit part sets a fixed message and stops.
            If ValueType = "Date" Or ValueType = "BDate" Or ValueType = "EDate" Then
                Try
                    If ValueString.Length = 0 Then
                        ValueReturn = ""

                    ElseIf ValueString.Length <> 8 Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    ElseIf Not (IsNumeric(ValueString.Substring(0, 2)) And IsNumeric(ValueString.Substring(2, 2)) And IsNumeric(ValueString.Substring(4, 4))) Then
                        ReturnMsg = "กรุณากรอกข้อมูลในรูปแบบวันที่"
                        Return Nothing
                    Else
                        ' Reorders to yyyy-MM-dd: characters 4–7 are the year, then 2–3 the month,
                        ' then 0–1 the day.
                        ValueReturn = ValueString.Substring(4, 4) & "-" & ValueString.Substring(2, 2) & "-" & ValueString.Substring(0, 2)
                    End If
                Catch ex As Exception
                    ReturnMsg = ex.Message
                    Return Nothing
                End Try

            ElseIf ValueType = "AddDate" Then


            ElseIf ValueType = "Integer" Then

            ElseIf ValueType = "Process" Then
                ' The AddDate, Integer and Process patterns pass the value through unchanged.
                Parameter_ID_Process = i

            ElseIf ValueType = "Wild" Then
                ' For Wild, an empty value is sent as "0".
                If ValueString = "" Then ValueReturn = "0"
            Else
                ' The range check compares Val() numbers only when both limits are present. Out of
                ' range sets ReturnMsg but does not return, so the loop continues, and the caller
                ' still stops because the message is not empty.
                If Not IsDBNull(TableParameterList.Rows(i).Item("Range_Valid_From")) And Not IsDBNull(TableParameterList.Rows(i).Item("Range_Valid_To")) Then
                    If Val(ValueString) < Val(TableParameterList.Rows(i).Item("Range_Valid_From")) Or Val(ValueString) > Val(TableParameterList.Rows(i).Item("Range_Valid_To")) Then
                        ReturnMsg = "กรุณากรอกข้อมูล OPTION ให้อยู่ในช่วงที่กำหนด"
                    End If
                End If
                ' These captures happen only in this branch, so they apply only to rows whose
                ' Cal_Pattern matches none of the types above.
                If ParamId = "matNoFrom" Then
                    Report38_MatNoFrom = ValueString
                ElseIf ParamId = "matNoTo" Then
                    Report38_MatNoTo = ValueString
                ElseIf ParamId = "invNo" Then
                    Report38I_InvNo = ValueString

                End If
            End If

            discreteValueCollection(i).Value = ValueReturn
            paramFieldsCollection(i).CurrentValues.Add(discreteValueCollection(i))

            paramfieldsX.Add(paramFieldsCollection(i))

        Next

        ' Second set of fields, used only by CSR038 and CSR038I, which send the sequence number
        ' and output choice rather than the row values.
        Dim paramfields_Full As New CrystalDecisions.Shared.ParameterFields
        Dim paramFieldsCollection_Full(20) As CrystalDecisions.Shared.ParameterField
        Dim discreteValueCollection_Full(20) As CrystalDecisions.Shared.ParameterDiscreteValue

        Dim selectedreportx As String = SelectedReport.Trim
        Select Case selectedreportx
            Case "CSR038"
                paramFieldsCollection_Full(0) = New CrystalDecisions.Shared.ParameterField
                paramFieldsCollection_Full(0).ParameterFieldName = "seqNo"
                discreteValueCollection_Full(0) = New CrystalDecisions.Shared.ParameterDiscreteValue
                Try
                    ' Runs the CSR038 procedures now; any database error becomes ReturnMsg, and no
                    ' fields are returned.
                    discreteValueCollection_Full(0).Value = CSR038Process(Report38_MatNoFrom, Report38_MatNoTo, Configuration.LoginUser)
                Catch ex As Exception
                    ReturnMsg = ex.Message
                    Return Nothing
                End Try
                paramFieldsCollection_Full(0).CurrentValues.Add(discreteValueCollection_Full(0))
                paramfields_Full.Add(paramFieldsCollection_Full(0))

                paramFieldsCollection_Full(1) = New CrystalDecisions.Shared.ParameterField
                paramFieldsCollection_Full(1).ParameterFieldName = "output"
                discreteValueCollection_Full(1) = New CrystalDecisions.Shared.ParameterDiscreteValue
                ' Output comes from the third row's converted value (index 2), so the param_no
                ' order for CSR038 must put the output choice third.
                discreteValueCollection_Full(1).Value = discreteValueCollection(2).Value
                paramFieldsCollection_Full(1).CurrentValues.Add(discreteValueCollection_Full(1))
                paramfields_Full.Add(paramFieldsCollection_Full(1))

                Return paramfields_Full


            Case "CSR038I"
                paramFieldsCollection_Full(0) = New CrystalDecisions.Shared.ParameterField
                paramFieldsCollection_Full(0).ParameterFieldName = "seqNo"
                discreteValueCollection_Full(0) = New CrystalDecisions.Shared.ParameterDiscreteValue
                Try
                    discreteValueCollection_Full(0).Value = CSR038IProcess(Report38I_InvNo, Configuration.LoginUser)
                Catch ex As Exception
                    ReturnMsg = ex.Message
                    Return Nothing
                End Try
                paramFieldsCollection_Full(0).CurrentValues.Add(discreteValueCollection_Full(0))
                paramfields_Full.Add(paramFieldsCollection_Full(0))

                paramFieldsCollection_Full(1) = New CrystalDecisions.Shared.ParameterField
                paramFieldsCollection_Full(1).ParameterFieldName = "output"
                discreteValueCollection_Full(1) = New CrystalDecisions.Shared.ParameterDiscreteValue
                ' For CSR038I the output choice is taken from the second row (index 1).
                discreteValueCollection_Full(1).Value = discreteValueCollection(1).Value
                paramFieldsCollection_Full(1).CurrentValues.Add(discreteValueCollection_Full(1))
                paramfields_Full.Add(paramFieldsCollection_Full(1))

                Return paramfields_Full


            Case Else
                ' Hidden fields are appended after the grid fields only in this branch.
                If HiddenValueList.Count > 0 Then
                    For Each oItem As CrystalDecisions.Shared.ParameterField In HiddenValueList
                        paramfieldsX.Add(oItem)

                    Next
                End If

                Return paramfieldsX


        End Select

    End Function
    ''' <summary>
    ''' Gives every table in the report the shared connection and reapplies its logon. Returns False
    ''' after showing the message if any step throws, so the caller then leaves the viewer unbound.
    ''' </summary>
    Private Function SetDBLogonForReport(ByVal myConnectionInfo As CrystalDecisions.Shared.ConnectionInfo, ByVal myReportDocument As CrystalDecisions.CrystalReports.Engine.ReportDocument) As Boolean

        Dim myTableLogOnInfo As CrystalDecisions.Shared.TableLogOnInfo

        Dim bResult As Boolean = False

        Try
            For Each myTable As CrystalDecisions.CrystalReports.Engine.Table In myReportDocument.Database.Tables
                myTableLogOnInfo = myTable.LogOnInfo
                myTableLogOnInfo.ConnectionInfo = myConnectionInfo
                myTable.ApplyLogOnInfo(myTableLogOnInfo)
                ' Tables whose name contains "proc" in any case get their location qualified, so a
                ' database "Db" with location "p" becomes "Db.dbo.p"; a location that already
                ' starts with "Db.dbo." is left unchanged.
                If myTable.Name.IndexOf("proc", System.StringComparison.OrdinalIgnoreCase) > -1 AndAlso Not myTable.Location.StartsWith(myConnectionInfo.DatabaseName + ".dbo.", System.StringComparison.OrdinalIgnoreCase) Then
                    myTable.Location = myConnectionInfo.DatabaseName + ".dbo." + myTable.Location

                End If
                ' Server and database are also written onto the table's current LogOnInfo after
                ' ApplyLogOnInfo.
                myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName
                myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName

            Next

            ' Reached only if all tables were updated without an exception.
            bResult = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return bResult

    End Function
    ''' <summary>
    ''' Builds a SQL Server connection from the values in Configuration; SetDBLogonForReport applies
    ''' it to each report table.
    ''' </summary>
    Private Function PrepareReportConnection() As CrystalDecisions.Shared.ConnectionInfo

        Dim MyReportConnection As New CrystalDecisions.Shared.ConnectionInfo
        MyReportConnection.AllowCustomConnection = True

        MyReportConnection.ServerName = Configuration.CFDataSource
        MyReportConnection.DatabaseName = Configuration.CFDatabase
        MyReportConnection.UserID = Configuration.CFUser
        MyReportConnection.Password = Configuration.CFPasswd

        MyReportConnection.Type = CrystalDecisions.Shared.ConnectionInfoType.SQL

        Return MyReportConnection

    End Function

    ''' <summary>
    ''' View order: build parameters, handle CSR038/CSR038I output choice, run the CSR47 pre-step,
    ''' then set logon and bind the report.
    ''' </summary>
    Private Sub BtnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewReport.Click

        If ActiveReport Is Nothing Then Exit Sub

        Dim ReturnMsg As String = ""
        Me.Cursor = Cursors.WaitCursor

        ' ReturnMsg is checked instead of the return value, because the range check can set a
        ' message without returning Nothing.
        Dim ParamFields As CrystalDecisions.Shared.ParameterFields = PrepareParameter(ReturnMsg)
        ' Every failure path in PrepareParameter sets a non-empty message, so a Nothing result
        ' never gets past this check.
        If Not ReturnMsg = "" Then
            Me.Cursor = Cursors.Default
            MsgBox(ReturnMsg)
            Exit Sub
        End If

        If SelectedReport = "CSR038" Then

            Dim paraSeqNo As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("SeqNo").CurrentValues(0)
            Dim paraOutput As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("output").CurrentValues(0)

            ' Output "2" writes only the CSV and skips the viewer; "3" writes the CSV and then
            ' shows the report; any other value only shows it.
            If paraOutput.Value.ToString = "2" Then

                CSR038_Excel(paraSeqNo.Value)
                Me.Cursor = Cursors.Default
                Exit Sub
            ElseIf paraOutput.Value.ToString = "3" Then

                CSR038_Excel(paraSeqNo.Value)
            End If
            ' The output field is dropped so only seqNo reaches the viewer.
            ParamFields.Remove(ParamFields.Item("output"))

        End If

        If SelectedReport = "CSR038I" Then

            Dim paraSeqNo As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("SeqNo").CurrentValues(0)
            Dim paraOutput As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("output").CurrentValues(0)

            If paraOutput.Value.ToString = "2" Then
                CSR038_Excel(paraSeqNo.Value)
                Me.Cursor = Cursors.Default
                Exit Sub
            ElseIf paraOutput.Value.ToString = "3" Then

                CSR038_Excel(paraSeqNo.Value)
            End If
            ParamFields.Remove(ParamFields.Item("output"))

        End If

        ' For CSR47 and CSR47B a stored procedure runs with the chosen year and month before the
        ' report is shown; an error is displayed, but the report is still bound.
        If SelectedReport = "CSR47" Or SelectedReport = "CSR47B" Then

            Try
                sqlconn.Open()

                Dim p_Year As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("Year").CurrentValues(0)
                Dim p_Month As CrystalDecisions.Shared.ParameterDiscreteValue = ParamFields.Item("Month").CurrentValues(0)

                Dim cmdreport47 As SqlClient.SqlCommand = sqlconn.CreateCommand()

                cmdreport47.CommandType = CommandType.StoredProcedure
                cmdreport47.CommandText = "[PELNODEX44_EXEC]"
                cmdreport47.Parameters.AddWithValue("@P_YEAR", p_Year.Value)
                cmdreport47.Parameters.AddWithValue("@P_MONTH", p_Month.Value)
                cmdreport47.Parameters.AddWithValue("@P_USER_ID", "SYSTEM")

                cmdreport47.ExecuteNonQuery()

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try

        End If

        ' Parameter values go to the viewer, which applies them to the report it displays.
        CrystalReportViewer1.ParameterFieldInfo = ParamFields

        If SetDBLogonForReport(PrepareReportConnection, ActiveReport) Then
            ' VerifyDatabase is skipped for the two sequence-number reports and run for all the
            ' others.
            If SelectedReport <> "CSR038" AndAlso SelectedReport <> "CSR038I" Then
                ActiveReport.VerifyDatabase()
            End If
            CrystalReportViewer1.ReportSource = ActiveReport
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The shared sqlconn gets its connection string after InitializeComponent, which creates it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sqlconn.ConnectionString = Configuration.GetSqlConnString()

    End Sub

    ''' <summary>
    ''' Reloads the rows from the resource and reapplies the stored defaults, so grid edits are lost
    ''' and the viewer is emptied.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TableParameterList = New DataTable
        TableParameterList = InitParameterTable(SelectedReport)
        LoadDefaultValue()
        GridParameter.DataSource = TableParameterList
        CrystalReportViewer1.ReportSource = Nothing

    End Sub
    ''' <summary>
    ''' Gets a new sequence number, clears that number's rows in the work tables, then fills them
    ''' for the material range. The number is returned for the report and the CSV query, and errors
    ''' reach the caller after the connection closes.
    ''' </summary>
    Private Function CSR038Process(ByVal MatNoFrom As String, ByVal MatNoTo As String, ByVal UserId As String) As String
        Dim seqNo As String = ""
        ' A separate connection is used; the commands below are made from sqlconn but are moved
        ' onto this one.
        Dim rptConn As New SqlClient.SqlConnection(Configuration.GetSqlConnString())
        Try
            rptConn.Open()

            Dim command As SqlClient.SqlCommand = sqlconn.CreateCommand
            Dim deleteCmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            Dim process As SqlClient.SqlCommand = sqlconn.CreateCommand
            ' Resetting Connection makes the command run on rptConn, which was opened above,
            ' rather than on sqlconn.
            command.Connection = rptConn
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[SEQ__CSR038_SEQNO]"
            command.Parameters.Add("@p_seqNo", SqlDbType.VarChar, 255)
            command.Parameters("@p_seqNo").Direction = ParameterDirection.Output

            command.ExecuteNonQuery()
            ' The output parameter is available once ExecuteNonQuery has finished; its Object
            ' value is converted to String here.
            seqNo = command.Parameters("@p_seqNo").Value

            '--- Crear Temp Table ---
            deleteCmd.Connection = rptConn
            deleteCmd.CommandType = CommandType.StoredProcedure
            ' Clearing rows for this sequence number before filling stops old rows under the same
            ' number from mixing in.
            deleteCmd.CommandText = "[UP_CSR038_CLEAR]"
            deleteCmd.Parameters.AddWithValue("@p_seqNo", seqNo)
            deleteCmd.ExecuteNonQuery()

            '--- Execute Procedure ----
            process.Connection = rptConn
            process.CommandType = CommandType.StoredProcedure
            process.CommandText = "[UP_CSR038_V2]"

            process.Parameters.AddWithValue("@p_seqNo", seqNo)
            process.Parameters.AddWithValue("@p_matNoFrom", MatNoFrom)
            process.Parameters.AddWithValue("@p_matNoTo", MatNoTo)
            process.Parameters.AddWithValue("@p_invNo", "")
            process.Parameters.AddWithValue("@p_userId", UserId)
            ' CommandTimeout is in seconds, so the fill can run for a very long time before timing
            ' out.
            process.CommandTimeout = 30000

            process.ExecuteNonQuery()


            ' On failure the error is passed on to the caller once Finally has run.
        Finally
            rptConn.Close()
        End Try

        Return seqNo
    End Function

    ''' <summary>
    ''' Same three steps as CSR038Process, but it selects by invoice number and sends an empty
    ''' material range.
    ''' </summary>
    Private Function CSR038IProcess(ByVal InvNo As String, ByVal UserId As String) As String
        Dim seqNo As String = ""
        Dim rptConn As New SqlClient.SqlConnection(Configuration.GetSqlConnString())
        Try
            rptConn.Open()

            Dim command As SqlClient.SqlCommand = sqlconn.CreateCommand
            Dim deleteCmd As SqlClient.SqlCommand = sqlconn.CreateCommand
            Dim process As SqlClient.SqlCommand = sqlconn.CreateCommand
            command.Connection = rptConn
            command.CommandType = CommandType.StoredProcedure
            command.CommandText = "[SEQ__CSR038_SEQNO]"
            command.Parameters.Add("@p_seqNo", SqlDbType.VarChar, 255)
            command.Parameters("@p_seqNo").Direction = ParameterDirection.Output

            command.ExecuteNonQuery()
            seqNo = command.Parameters("@p_seqNo").Value

            '--- Crear Temp Table ---
            deleteCmd.Connection = rptConn
            deleteCmd.CommandType = CommandType.StoredProcedure
            deleteCmd.CommandText = "[UP_CSR038_CLEAR]"
            deleteCmd.Parameters.AddWithValue("@p_seqNo", seqNo)
            deleteCmd.ExecuteNonQuery()

            '--- Execute Procedure ----
            process.Connection = rptConn
            process.CommandType = CommandType.StoredProcedure
            process.CommandText = "[UP_CSR038_V2]"

            process.Parameters.AddWithValue("@p_seqNo", seqNo)
            process.Parameters.AddWithValue("@p_matNoFrom", "")
            process.Parameters.AddWithValue("@p_matNoTo", "")
            process.Parameters.AddWithValue("@p_invNo", InvNo)
            process.Parameters.AddWithValue("@p_userId", UserId)
            process.CommandTimeout = 30000

            process.ExecuteNonQuery()


        Finally
            rptConn.Close()
        End Try

        Return seqNo
    End Function

    ''' <summary>
    ''' Asks for a .csv path, reads the joined work-table rows for SeqNo and writes them with
    ''' commas; nothing is queried if the dialog is cancelled.
    ''' </summary>
    Private Sub CSR038_Excel(ByVal SeqNo As String)
        Dim savefile As New SaveFileDialog
        savefile.Filter = "Excel Comma Seperated Values File|*.csv"
        Dim xconn As New SqlClient.SqlConnection(Configuration.GetSqlConnString())
        If savefile.ShowDialog = DialogResult.OK Then
            Try


                Dim da As New SqlClient.SqlDataAdapter
                da.SelectCommand = xconn.CreateCommand
                ' Master rows are joined to detail rows on the sequence number and on planning
                ' number matching cutting number, and OUT_DATE is formatted as dd/mm/yyyy by style
                ' 103.
                da.SelectCommand.CommandText = " SELECT " & vbTab & " A.SEQ_NO,A.MAT_GROUP,A.RECUT_LEVEL     , A.CONTRACT_NO, A.HEAT_NO     , A.ROOT_MAT_NO, A.MAT_NO, A.PLANNING_NO, A.ITEM     , A.PARENT_MAT_NO, A.PARENT_CUTTING_NO  " & vbTab & ", A.CUST_CODE, A.SIZE, A.MAT_SPEC, A.MAT_ABV     , A.IN_WT, A.BF_WT, A.OUT_WT, A.SCRAP, A.ADJUST_WT     , D2.PACK_NO, D2.SIZE, D2.IN_QTY, D2.IN_WT, D2.REMAIN_QTY, D2.REMAIN_WT     , CONVERT(VARCHAR(10),D2.OUT_DATE,103) OUT_DATE, D2.OUT_NO     , D2.REMARK     , D2.ORDER_TYPE  FROM TMP038_MASTER_RESULT A, TMP038_DETAIL2 D2  WHERE A.SEQ_NO = @SEQ_NO  AND A.SEQ_NO = D2.SEQ_NO  AND A.PLANNING_NO = D2.CUTTING_NO  ORDER BY A.MAT_GROUP,A.RECUT_LEVEL,A.MAT_NO,A.PLANNING_NO, D2.order_type, D2.pack_no "
                da.SelectCommand.Parameters.AddWithValue("@SEQ_NO", SeqNo)

                Dim dt As New DataTable
                ' Fill opens and closes the closed xconn itself, so no explicit Open is needed.
                da.Fill(dt)

                DataTable2CSV(dt, savefile.FileName, ",")

                MsgBox("บันทึกไฟล์ Excel เรียบร้อยแล้ว")

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If


    End Sub

End Class
