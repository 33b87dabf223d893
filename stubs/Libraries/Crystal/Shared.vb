' Stand-in for the Crystal Reports CrystalDecisions.Shared namespace, which can't be had here: connection and
' log-on details, report parameters and their values, and the few types the generated report classes only name.
' Only the members the program calls; written from its callers.
Namespace CrystalDecisions.Shared

    Public Enum ConnectionInfoType
        SQL
    End Enum

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
        Public Property AllowCustomConnection As Boolean
        Public Property Type As ConnectionInfoType
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits System.Collections.ObjectModel.Collection(Of TableLogOnInfo)
    End Class

    ' Named by the generated Parameter_X accessors.
    Public Interface IParameterField
    End Interface

    Public Class ParameterValue
    End Class

    Public Class ParameterDiscreteValue
        Inherits ParameterValue
        Public Property Value As Object
    End Class

    Public Class ParameterValues
        Inherits System.Collections.ObjectModel.Collection(Of ParameterValue)
    End Class

    Public Class ParameterField
        Implements IParameterField
        Public Property ParameterFieldName As String = ""
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits System.Collections.ObjectModel.Collection(Of ParameterField)

        ' Fields are found by name without regard to case ("seqNo" is read as "SeqNo"); Nothing when none has it.
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ParameterField
            Get
                For Each field As ParameterField In Me
                    If String.Equals(field.ParameterFieldName, name, StringComparison.OrdinalIgnoreCase) Then Return field
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ' Named only (a cache key request, and the toolbox bitmap of the generated Cached classes).
    Public Class RequestContext
    End Class

    Public Class ExportOptions
    End Class

End Namespace
