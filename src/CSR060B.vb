''' <summary>
''' Typed wrapper over the CSR060B report layout.
''' </summary>
Public Class CSR060B
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns a fixed name. The setter discards any value, so an assignment never changes which
    ''' layout file this class names.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CSR060B.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True. An assignment is discarded.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns the same file name as ResourceName after the TALRAZO prefix, so both getters must
    ''' keep naming the same .rpt file.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TALRAZO.CSR060B.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

End Class
