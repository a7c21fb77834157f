Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel
Imports System.Drawing.Design

''' <summary>
''' Typed wrapper for the embedded "Print Sheet.rpt" report. Section1 to Section5 map to Sections(0)
''' to Sections(4), so the layout needs at least five sections for Section5 to resolve.
''' </summary>
Public Class Print_Sheet
Inherits ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''The ResourceName property returns the name of ReportDefinition embedded with the ReportClass.
    '''</summary>
    '''<exception cref="System.Exception">A fatal exception occurs.</exception>
    '''	<value>ReturnValue type string is the full name of the embedded resource.</value>
    '''	<includesubclasses/>
    Public Overrides Property ResourceName() As String
        Get
            ' Always returns this fixed resource name. The setter discards its value, so assigning
            ' ResourceName has no effect.
            Return "Print Sheet.rpt"
        End Get
        Set(ByVal value As String)
            ' do nothing
        End Set
    End Property

    <Browsable(False),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Section
        Get
            ' Section numbering is one-based here but the collection index is zero-based.
            Return MyBase.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As Section
        Get
            Return MyBase.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As Section
        Get
            Return MyBase.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As Section
        Get
            Return MyBase.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False),  _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As Section
        Get
            Return MyBase.ReportDefinition.Sections(4)
        End Get
    End Property
End Class

'''<summary>
'''Represents the strongly typed cached report source.
'''</summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedPrint_Sheet
Inherits Component
Implements ICachedReport

    '''	<summary>
    '''Constructor.
    '''</summary>
    Public Sub New()
        MyBase.New
    End Sub

    '''<summary>
    '''Indicates if the report should be reloaded on cache expiry.
    '''</summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Fixed at True. Values assigned through the setter are ignored.
            Return true
        End Get
        Set(ByVal value As Boolean)
            ' do nothing
        End Set
    End Property

    '''<summary>
    '''The report source should be shared on the pages.
    '''</summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at False. Assignments are ignored, so logon info is never shared.
            Return false
        End Get
        Set
            ' do nothing
        End Set
    End Property

    '''<summary>
    '''The time span for which the report should be cached.
    '''</summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Always the library default timeout. The setter discards any other span.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' do nothing
        End Set
    End Property

    '''	<summary>
    '''Returns a new report document instance.
    '''</summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Every call builds a new Print_Sheet rather than reusing one.
        Dim report As Print_Sheet = New Print_Sheet
        ' Copies this component's Site so the report belongs to the same container.
        report.Site = Me.Site
        Return report
    End Function

    '''<summary>
    '''Returns the customized cache key in case if the cache key needs to be customized. Overwrite this 
    '''function in case of changing the cache key. Need to return a string as the value of customized cache key.
    '''</summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing means no customized key is supplied.
        Dim key As String = Nothing
        Return key
    End Function
End Class
