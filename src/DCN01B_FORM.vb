''' <summary>
''' Typed wrapper over the DCN01B_FORM report layout.
''' </summary>
Public Class DCN01B_FORM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Each of these property setters discards the value it is given, so assigning to ResourceName,
    ''' NewGenerator or FullResourceName has no effect and the getters keep returning the same fixed
    ''' values.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "DCN01B_FORM.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Adds the TALRAZO prefix to the file name that ResourceName returns; both are fixed text, so
    ''' renaming the layout file means changing both getters to keep them in step.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TALRAZO.DCN01B_FORM.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

End Class
