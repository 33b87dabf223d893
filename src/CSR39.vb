' Wraps the embedded report CSR39.rpt as a typed ReportClass and pairs it with an ICachedReport
' component for caching hosts. CSR39 fixes its resource names and exposes nine sections and four
' parameter fields by position, so each accessor holds only while the .rpt keeps that order.
' CachedCSR39 answers cache settings with constants and, in CreateReport, builds a fresh CSR39
' that inherits the component's site. Setters in both classes discard their values.
Imports System.ComponentModel

''' <summary>
''' Typed report bound to CSR39.rpt; layout and data definitions come from that resource.
''' </summary>
Public Class CSR39
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Setter is empty, so the short name stays CSR39.rpt.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CSR39.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Must match the name the .rpt is embedded under in the assembly; assigning has no effect.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TALRAZO.CSR39.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' First section by zero-based position; the attributes hide it from the property grid and keep
    ''' it out of designer-generated code.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property


    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    ''' <summary>
    ''' Index 3; the nine accessors map indexes 0 through 8 in order, so inserting a section before
    ''' a group header shifts this and every later accessor.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Example: TSection4 reads Sections(5), the sixth section; if one section before it
            ' were removed, index 5 would then hold the section GroupFooterSection1 returns today.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Highest index used, 8, so the report is expected to have at least nine sections.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property


    ''' <summary>
    ''' Parameters are read by index: CustCodeFrom 0, CustCodeTo 1, BDate 2, EDate 3. These names
    ''' sit at other positions in CSR38A, where BDate is 0, so code filling parameters by index
    ''' cannot be shared between the two reports.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CustCodeFrom() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_CustCodeTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 2 here; setting the start date through ParameterFields(0) would hit
            ' CustCodeFrom instead.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_EDate() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property


End Class

''' <summary>
''' Caching component for CSR39; keeps no state and answers each ICachedReport member with a fixed
''' value or a new report.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCSR39
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True; the empty setter means caching cannot be switched off here.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get
            Return True

        End Get

        Set(ByVal Value As Boolean)
        End Set

    End Property

    ''' <summary>
    ''' Always False, so this source does not share logon info between cached copies.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get
            Return False
        End Get

        Set(ByVal Value As Boolean)
        End Set

    End Property

    ''' <summary>
    ''' Library default timeout constant; assignments are dropped.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Builds a separate CSR39 on each call and passes on this component's Site so the report joins
    ''' the same container and can reach its services.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As CSR39 = New CSR39

        rpt.Site = Me.Site

        Return rpt

    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no custom key is supplied and the request argument
    ''' goes unused.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As String = Nothing

        Return key

    End Function

End Class
