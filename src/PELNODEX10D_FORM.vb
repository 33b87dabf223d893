''' <summary>
''' Typed wrapper over the PELNODEX10D_FORM report layout.
''' </summary>
Public Class PELNODEX10D_FORM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Assignments are ignored, so the layout name stays fixed; ViewReport previews this report and
    ''' ViewReportPrint prints it, both passing the invoice number as InvNo.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PELNODEX10D_FORM.rpt"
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
    ''' Returns the same file name as ResourceName, prefixed with TALRAZO; changing one without the
    ''' other would make the two names disagree.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TALRAZO.PELNODEX10D_FORM.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

End Class
