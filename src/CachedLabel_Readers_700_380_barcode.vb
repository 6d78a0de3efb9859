'''<summary>
'''Summary description for CachedLabel_Readers_700_380_barcode.
'''</summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedLabel_Readers_700_380_barcode
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' Nothing beyond the Component constructor runs, so Site is Nothing until this component is
    ''' sited.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region "ICachedReport Members"

    ''' <summary>
    ''' Makes a new Label_Readers_700_380_barcode per call and copies this component's Site to it,
    ''' which may be Nothing if the component is unsited.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New Label_Readers_700_380_barcode()
        rpt.Site = Site
        Return rpt
    End Function
    ''' <summary>
    ''' Returns Nothing for every request, since the request argument is not used.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing

        Return key
    End Function

    ''' <summary>
    ''' Reports True no matter what was assigned, because the setter is empty.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Reports False regardless of assignments.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Always the library default timeout, and the setter keeps nothing.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

#End Region
End Class
