' Stand-in for the Crystal Reports CrystalDecisions.CrystalReports.Engine namespace, which can't be had here.
' There is no renderer and no .rpt layout: a report document keeps its resource name, the parameter values set on
' it, the log-on info applied to its tables and a data source where one is set, for the viewer to show.
' Only the members the program calls; written from its callers.
Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public Overridable Property ResourceName As String = ""
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property DataSource As Object

        ' A value set twice on one name replaces the first.
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            Dim field As CrystalDecisions.Shared.ParameterField = DataDefinition.ParameterFields(name)
            If field Is Nothing Then
                field = New CrystalDecisions.Shared.ParameterField With {.ParameterFieldName = name}
                DataDefinition.ParameterFields.Add(field)
            End If
            field.CurrentValues.Clear()
            field.CurrentValues.Add(New CrystalDecisions.Shared.ParameterDiscreteValue With {.Value = value})
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            _DataSource = dataSource
        End Sub

        ' Without a layout there are no tables to check against the database.
        Public Sub VerifyDatabase()
        End Sub

        ' There is no printer here: the report goes to no device.
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        End Sub
    End Class

    ' Base of the generated report classes, which override the three properties.
    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New()
            MyBase.New()
        End Sub

        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""
    End Class

    Public Class Database
        ' Empty: there is no layout to read tables from.
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits System.Collections.ObjectModel.Collection(Of Table)
    End Class

    Public Class Table
        Public Property Name As String = ""
        Public Property Location As String = ""
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal info As CrystalDecisions.Shared.TableLogOnInfo)
            LogOnInfo = info
        End Sub
    End Class

    Public Class PrintOptions
        ' A paper kind as System.Drawing.Printing.PaperKind numbers it.
        Public Property PaperSize As Integer
    End Class

    Public Class ReportDefinition
        ' Empty: there is no layout to read sections from.
        Public ReadOnly Property Sections As New System.Collections.ObjectModel.Collection(Of Section)
    End Class

    Public Class Section
    End Class

    Public Class DataDefinition
        ' The parameters set on the document; the generated Parameter_X accessors index them by position.
        Public ReadOnly Property ParameterFields As New CrystalDecisions.Shared.ParameterFields
    End Class

End Namespace
