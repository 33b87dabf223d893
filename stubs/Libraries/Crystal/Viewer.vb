' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer), which
' can't be had here. Having no renderer, it shows in a read-only text box what it was given: the report's name,
' every parameter as "Name = value" (its ParameterFieldInfo, then the document's own), and the rows of the
' document's data source where one was set. Its Text holds the same text. Printing goes to no device.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.Panel

        Private ReadOnly display As New TextBox With {.Name = "ReportText", .ReadOnly = True, .Multiline = True,
            .WordWrap = False, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private source As Object

        Public Sub New()
            Controls.Add(display)
        End Sub

        Public Property ParameterFieldInfo As CrystalDecisions.Shared.ParameterFields
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfos
        Public Property DisplayToolbar As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property DisplayGroupTree As Boolean = True
        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        ' A ReportDocument, or Nothing to clear the view.
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                LogOnInfo.Clear()
                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If report IsNot Nothing Then
                    For Each table As CrystalDecisions.CrystalReports.Engine.Table In report.Database.Tables
                        LogOnInfo.Add(table.LogOnInfo)
                    Next
                End If
                ShowReport()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        ' There is no printer here: the report goes to no device.
        Public Sub PrintReport()
        End Sub

        Private Sub ShowReport()
            Dim lines As New List(Of String)
            Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(source, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If report IsNot Nothing Then
                lines.Add(If(String.IsNullOrEmpty(report.ResourceName), report.GetType().Name, report.ResourceName))
                AddParameters(lines, ParameterFieldInfo)
                AddParameters(lines, report.DataDefinition.ParameterFields)
                If TypeOf report.DataSource Is DataSet Then
                    For Each table As DataTable In CType(report.DataSource, DataSet).Tables
                        AddRows(lines, table)
                    Next
                ElseIf TypeOf report.DataSource Is DataTable Then
                    AddRows(lines, report.DataSource)
                End If
            ElseIf source IsNot Nothing Then
                lines.Add(source.ToString())
            End If
            display.Text = String.Join(Environment.NewLine, lines)
            MyBase.Text = display.Text
        End Sub

        Private Shared Sub AddParameters(ByVal lines As List(Of String), ByVal fields As CrystalDecisions.Shared.ParameterFields)
            If fields Is Nothing Then Return
            For Each field As CrystalDecisions.Shared.ParameterField In fields
                Dim values As New List(Of String)
                For Each value As CrystalDecisions.Shared.ParameterValue In field.CurrentValues
                    Dim discrete As CrystalDecisions.Shared.ParameterDiscreteValue = TryCast(value, CrystalDecisions.Shared.ParameterDiscreteValue)
                    values.Add(If(discrete Is Nothing, "", Convert.ToString(discrete.Value)))
                Next
                lines.Add(field.ParameterFieldName & " = " & String.Join(", ", values))
            Next
        End Sub

        ' One line of column names, then one line per row, the values parted by " | ".
        Private Shared Sub AddRows(ByVal lines As List(Of String), ByVal table As DataTable)
            Dim names As New List(Of String)
            For Each column As DataColumn In table.Columns
                names.Add(column.ColumnName)
            Next
            lines.Add(String.Join(" | ", names))
            For Each row As DataRow In table.Rows
                Dim values As New List(Of String)
                For Each item As Object In row.ItemArray
                    values.Add(Convert.ToString(item))
                Next
                lines.Add(String.Join(" | ", values))
            Next
        End Sub

    End Class

End Namespace
