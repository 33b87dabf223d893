' A window that shows one report. The constructor stores the report ID, the report document and
' the hashtable, and puts the header text in the caption and the header label. On Load it asks
' ReportViewer1 for a parameter table for that ID, then passes the table and the stored values to
' InitReport. This means the constructor's fields must be set before the form loads.
Imports CrystalDecisions.CrystalReports.Engine
Public Class ReportViewerForm
    Dim _ReportID As String = ""
    Dim _UseReport As ReportDocument
    Dim _DVList As Hashtable = New Hashtable
    Public Sub New(ByVal ReportID As String, ByVal UseReport As ReportDocument, ByVal DVList As Hashtable, ByVal HeaderName As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _ReportID = ReportID
        _UseReport = UseReport
        _DVList = DVList
        Me.Text = HeaderName
        LblHeaderName.Text = HeaderName
    End Sub
    ''' <summary>
    ''' Skinning is turned off only while the form is open in the designer. At run time it is always
    ''' allowed.
    ''' </summary>
    Protected Overrides Function GetAllowSkin() As Boolean
        'Return False because default skin has no effect on form skinning.
        If Me.DesignMode Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Load fires after the constructor, so _ReportID, _UseReport and _DVList already hold the
    ''' caller's values here.
    ''' </summary>
    Private Sub ReportViewerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim MyTable As DataTable = ReportViewer1.InitParameterTable(_ReportID)
        ReportViewer1.InitReport(MyTable, _UseReport, _ReportID, _DVList)
    End Sub
End Class
