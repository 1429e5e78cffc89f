' Defines a report type over an embedded report layout, plus a component that a report cache uses
' to build instances of it. The report class fixes its resource names, ignoring any assignment,
' and exposes each section and parameter field by zero-based position in ReportDefinition.Sections
' and DataDefinition.ParameterFields. Those positions must match the order in the layout, since
' nothing here looks items up by name. CachedcyrVtaUpc.CreateReport produces a new cyrVtaUpc for
' each call and passes on the component's Site. Every setter in both classes discards its value.
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class cyrVtaUpc
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns the bare file name of the embedded layout; the empty setter keeps it constant even
    ''' if code or a designer assigns to it.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "cyrVtaUpc.rpt"
        End Get
        Set(value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always reports True; assignments are discarded like the other setters.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Namespace-qualified form of ResourceName; both must name the same embedded layout, or the
    ''' report would resolve to a different or missing resource.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "RalteLor.cyrVtaUpc.rpt"
        End Get
        Set(value As String)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections are fetched by position, so reordering or inserting sections in the layout silently
    ''' shifts what each property returns; note ReportFooterSection1 sits at index 4 and Section5 at
    ''' index 5. Browsable(False) and Hidden keep these out of the property grid and designer
    ''' serialization.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    ''' <summary>
    ''' Parameters are bound by index 0 to 6 in the order NombreEmpresa, Titulo, FechaVenta,
    ''' Tarjeta, Hora, Terminal, Mensaje; if the layout's parameter order changes, values set
    ''' through these properties land in the wrong field.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_NombreEmpresa() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Titulo() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_FechaVenta() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Tarjeta() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Hora() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Terminal() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Mensaje() As CrystalDecisions.[Shared].IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property

End Class

''' <summary>
''' Holds no report of its own; it only describes caching settings and builds report instances on
''' request.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedcyrVtaUpc
    Inherits Component


    Implements ICachedReport
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Fixed at True, so the report is always offered for caching; the setter ignores assignments.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Fixed at False; logon details are not shared between cached instances through this setting.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Uses the library's default timeout constant rather than a value of its own.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)

        End Set
    End Property

    ''' <summary>
    ''' Each call returns a brand-new cyrVtaUpc, so no state is shared between calls; copying Site
    ''' places the report in the same container as this component.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New cyrVtaUpc
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Always returns Nothing, so no request-specific cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

End Class
