' Strongly typed Crystal Reports wrapper for the rptNDTRequestReport.rpt layout, plus a component
' that creates it for a report cache. rptNDTRequestReport names its report resource and exposes
' the five sections of its definition by position. CachedrptNDTRequestReport implements
' ICachedReport, so a cache can ask it for new report instances and its caching settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.Drawing.Printing
Imports System.ComponentModel


Public Class rptNDTRequestReport
Inherits ReportClass

Public Sub New()
MyBase.New
End Sub

''' <summary>
''' Both resource name properties return the same fixed file name, and their setters discard any
''' value assigned.
''' </summary>
Public Overrides Property ResourceName() As String
Get
Return "rptNDTRequestReport.rpt"
End Get
Set
'Do nothing
End Set
End Property

''' <summary>
''' Always reports true, and assignments are ignored.
''' </summary>
Public Overrides Property NewGenerator() As Boolean
Get
Return true
End Get
Set
'Do nothing
End Set
End Property

Public Overrides Property FullResourceName() As String
Get
Return "rptNDTRequestReport.rpt"
End Get
Set
'Do nothing
End Set
End Property

''' <summary>
''' Section1 to Section5 map to section indexes 0 to 4. The attributes hide them from the designer
''' property grid and keep them out of serialized designer code.
''' </summary>
<Browsable(False), _
 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
Get
Return Me.ReportDefinition.Sections(0)
End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
Get
Return Me.ReportDefinition.Sections(1)
End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
Get
Return Me.ReportDefinition.Sections(2)
End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
Get
Return Me.ReportDefinition.Sections(3)
End Get
End Property

<Browsable(False), _
 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
Get
Return Me.ReportDefinition.Sections(4)
End Get
End Property

End Class

''' <summary>
''' The toolbox icon is the report.bmp resource looked up beside the ExportOptions type.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptNDTRequestReport
Inherits Component
Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Instances always say they may be cached, and the setter ignores assignments.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' Each cached report keeps its own database logon information rather than sharing it.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' Uses the library's default cache timeout, and assignments are ignored.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As rptNDTRequestReport
        rptDoc = New rptNDTRequestReport
        ' Passing this component's Site on lets the new report share its design-time container.
        rptDoc.Site = Site
        Return rptDoc
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        'The following is the default implementation
        'Override this method to provide your own cache key
        key = Nothing
        ' A Nothing key means no custom cache key is supplied for the request.
        Return key
    End Function

End Class
