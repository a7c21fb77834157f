' Stand-in for Crystal Reports (CrystalDecisions), a report renderer that is not to be had here:
' only the members Merit Keeper's report classes and print sheet window use. No layout is
' rendered: the viewer shows the data set given to its report in a plain grid, so that what the
' print sheet holds can be seen.
Imports System.ComponentModel

Namespace CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class ReportDocument
        Inherits Component

        ''' <summary>What SetDataSource was given, for the viewer to show.</summary>
        Friend DataSource As DataSet

        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Overridable Property ResourceName As String

        Public Sub SetDataSource(ByVal dataSet As DataSet)
            DataSource = dataSet
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits Global.System.Windows.Forms.UserControl

        Private ReadOnly Grid As New Global.System.Windows.Forms.DataGrid With {
            .Dock = Global.System.Windows.Forms.DockStyle.Fill, .ReadOnly = True}
        Private _ReportSource As Object

        Public Sub New()
            Controls.Add(Grid)
        End Sub

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property ShowGotoPageButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowZoomButton As Boolean

        ''' <summary>A report document; the grid shows the data set it was given.</summary>
        Public Property ReportSource As Object
            Get
                Return _ReportSource
            End Get
            Set(ByVal value As Object)
                _ReportSource = value
                If TypeOf value Is CrystalReports.Engine.ReportDocument Then
                    Grid.DataSource = CType(value, CrystalReports.Engine.ReportDocument).DataSource
                End If
            End Set
        End Property
    End Class

End Namespace
