' Wraps the embedded Crystal report CSR38.rpt as a typed ReportClass and pairs it with a component
' that hands out instances of it for report caching. CSR38 names the resource the engine loads and
' exposes its sections and parameter fields by fixed position, so each accessor is only right
' while the .rpt keeps the same order. CachedCSR38 implements ICachedReport: a caching host reads
' its fixed settings and calls CreateReport, which builds a fresh CSR38 carrying the component's
' site. Every setter in both classes drops the value it is given.
Imports System.ComponentModel

''' <summary>
''' Typed report whose layout and data come from the embedded resource named below; the class adds
''' no state of its own beyond what ReportClass keeps.
''' </summary>
Public Class CSR38
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short resource name; the setter ignores its input, so the report resolves to CSR38.rpt
    ''' whatever a caller assigns.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CSR38.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always reports True; assigning False has no effect because the setter is empty.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Qualified name of the embedded .rpt in the assembly manifest; it has to match the name the
    ''' resource is embedded under for the engine to find it.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TALRAZO.CSR38.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections are fetched by zero-based position, not by name, so this returns whatever section
    ''' sits first. Browsable(False) and Hidden keep it out of the property grid and out of
    ''' designer-generated code.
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
    Public ReadOnly Property TSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    ''' <summary>
    ''' Index 3; the eleven accessors here cover indexes 0 through 10 in sequence, so inserting or
    ''' removing a section in the .rpt shifts every later property onto a different section.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Example: TSection4 reads Sections(6), the seventh section; if one section before it
            ' were removed from the .rpt, index 6 would then hold the section GroupFooterSection1
            ' returns today.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Highest index used, 10, so this file expects the report to have at least eleven
            ' sections.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property


    ''' <summary>
    ''' Parameter fields are read by position too: BillNoFrom is index 0 and BillNoTo index 1, so
    ''' these two must stay first in the report's parameter order. The object returned is the field
    ''' held by this report's DataDefinition.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BillNoFrom() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_BillNoTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property


End Class

''' <summary>
''' Component form of the report for caching hosts; it keeps no state and only supplies fixed cache
''' settings plus new CSR38 instances.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCSR38
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True; the empty setter means a host cannot turn caching off through this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get
            Return True

        End Get

        Set(ByVal Value As Boolean)
        End Set

    End Property

    ''' <summary>
    ''' Always False, so this source does not opt into sharing database logon info between cached
    ''' copies.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get
            Return False
        End Get

        Set(ByVal Value As Boolean)
        End Set

    End Property

    ''' <summary>
    ''' Returns the library's default timeout constant; assignments are discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new CSR38 on each call rather than reusing one, then copies this component's Site
    ''' onto it so the report sits in the same container and can reach the same services.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim rpt As CSR38 = New CSR38

        rpt.Site = Me.Site

        Return rpt

    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no custom key is supplied and the request argument is
    ''' never read.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        Dim key As String = Nothing

        Return key

    End Function

End Class
