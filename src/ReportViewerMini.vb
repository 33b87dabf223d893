' Wraps a Crystal Reports viewer around one ReportDocument at a time. The caller hands in the
' document with InitReport, adds discrete parameter values and can force a paper size. ViewReport
' then applies database logon to every table, verifies the database and binds the parameters and
' document to the viewer. ActiveReport and pfs are shared by all the methods. ForcePaperSize,
' ViewReport and DirectPrint use ActiveReport, so InitReport must run first. ClearReport resets
' the parameters and unbinds the viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class ReportViewerMini
    Dim ActiveReport As ReportDocument
    Dim pfs As ParameterFields = New ParameterFields
    ''' <summary>
    ''' The control owns the document it is given. The previous one is disposed when it is replaced
    ''' here, and the current one when the control itself is disposed.
    ''' </summary>
    Public Sub InitReport(ByVal Report As ReportDocument)
        If ActiveReport IsNot Nothing Then
            ActiveReport.Dispose()
        End If
        ActiveReport = Report
    End Sub
    ''' <summary>
    ''' Each call appends a new field, even if the name was used before. Values build up until
    ''' ClearReport or BtnClear_Click swaps in an empty collection.
    ''' </summary>
    Public Sub AddParameterWithValue(ByVal ParamName As String, ByVal Value As Object)
        Dim pf As New ParameterField
        Dim dpv As New ParameterDiscreteValue
        pf.ParameterFieldName = ParamName
        dpv.Value = Value
        pf.CurrentValues.Add(dpv)
        pfs.Add(pf)
    End Sub
    ''' <summary>
    ''' Looks up the default printer's paper sizes by exact name and takes the first match. If no
    ''' name matches, or no printer is installed, kind stays at 0 and that value is assigned.
    ''' </summary>
    Public Sub ForcePaperSize(ByVal PaperName As String)
        Dim dummyPrintDoc As New System.Drawing.Printing.PrintDocument
        Dim lcont As Integer
        Dim kind As Integer

        Try
            For lcont = 0 To dummyPrintDoc.PrinterSettings.PaperSizes.Count - 1
                If dummyPrintDoc.PrinterSettings.PaperSizes(lcont).PaperName = PaperName Then
                    ' Kind is read through reflection from the private "kind" field of the
                    ' matching PaperSize.
                    kind = dummyPrintDoc.PrinterSettings.PaperSizes(lcont).GetType().GetField("kind", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(dummyPrintDoc.PrinterSettings.PaperSizes(lcont))
                    Exit For
                End If
            Next
        Catch ex As System.Drawing.Printing.InvalidPrinterException
            ' With no printer installed there are no paper names to match.
        End Try

        ActiveReport.PrintOptions.PaperSize = kind
    End Sub

    Public Sub ViewReport()
        ' Logon is applied to every table before VerifyDatabase runs. The parameters are set on
        ' the viewer before the document is bound as its source.
        SetDBLogonForReport(PrepareReportConnection, ActiveReport)
        ActiveReport.VerifyDatabase()
        CrystalReportViewer1.ParameterFieldInfo = pfs
        CrystalReportViewer1.ReportSource = ActiveReport
    End Sub
    Public Sub PrintReport()
        CrystalReportViewer1.PrintReport()
    End Sub
    Public Sub ClearReport()
        pfs = New ParameterFields
        CrystalReportViewer1.ReportSource = Nothing
    End Sub
    Public Sub DirectPrint()
        ' Prints one copy, uncollated, of page 1 only.
        ActiveReport.PrintToPrinter(1, False, 1, 1)
    End Sub
    '-------------------------------------
    '---Private function and assortment---
    '-------------------------------------
    Private Sub SetDBLogonForReport(ByVal myConnectionInfo As ConnectionInfo, ByVal myReportDocument As ReportDocument)
        Dim myTables As CrystalDecisions.CrystalReports.Engine.Tables = myReportDocument.Database.Tables
        For Each myTable As CrystalDecisions.CrystalReports.Engine.Table In myTables
            Dim myTableLogonInfo As TableLogOnInfo = myTable.LogOnInfo
            myTableLogonInfo.ConnectionInfo = myConnectionInfo
            myTable.ApplyLogOnInfo(myTableLogonInfo)

            'Qualify stored procedures with the database name.
            If myTable.Name.IndexOf("proc", StringComparison.OrdinalIgnoreCase) > -1 AndAlso Not myTable.Location.StartsWith(myConnectionInfo.DatabaseName + ".dbo" + ".", StringComparison.OrdinalIgnoreCase) Then
                myTable.Location = myConnectionInfo.DatabaseName + ".dbo" + "." + myTable.Location
            End If

            myTable.LogOnInfo.ConnectionInfo.ServerName = myConnectionInfo.ServerName
            myTable.LogOnInfo.ConnectionInfo.DatabaseName = myConnectionInfo.DatabaseName

        Next
    End Sub

    ''' <summary>
    ''' Builds a new SQL-type connection from the Configuration values each time it is called.
    ''' </summary>
    Private Function PrepareReportConnection() As ConnectionInfo
        Dim connection As ConnectionInfo = New ConnectionInfo()
        connection.AllowCustomConnection = True
        connection.ServerName = Configuration.CFDataSource
        connection.DatabaseName = Configuration.CFDatabase
        connection.UserID = Configuration.CFUser
        connection.Password = Configuration.CFPasswd
        connection.Type = ConnectionInfoType.SQL
        Return connection
    End Function

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        sqlconn.ConnectionString = Configuration.GetSqlConnString
    End Sub

    ''' <summary>
    ''' Does the same steps as ViewReport but without VerifyDatabase, and shows the wait cursor
    ''' meanwhile.
    ''' </summary>
    Private Sub BtnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim msg As String = ""
        Me.Cursor = Cursors.WaitCursor
        SetDBLogonForReport(PrepareReportConnection, ActiveReport)
        CrystalReportViewer1.ParameterFieldInfo = pfs
        CrystalReportViewer1.ReportSource = ActiveReport
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears only the parameters; the viewer keeps its current report source.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pfs = New ParameterFields
    End Sub

    ''' <summary>
    ''' Disposes the owned document and clears the reference.
    ''' </summary>
    Private Sub ReportViewerMini_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If ActiveReport IsNot Nothing Then
            ActiveReport.Dispose()
            ActiveReport = Nothing
        End If
    End Sub
End Class
