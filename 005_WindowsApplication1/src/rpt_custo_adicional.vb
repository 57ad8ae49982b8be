Imports System.ComponentModel
Imports System.Drawing

Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Runtime.Serialization

Partial Public Class rpt_custo_adicional

End Class

''' <summary>
''' The toolbox icon is the report.bmp resource stored beside the ExportOptions type.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedrpt_custo_adicional
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region " ICachedReport Methods "

    'Declare variables for properties
    Private m_isCacheable As Boolean = True
    ''' <summary>
    ''' Off by default, so the saved login is shared only when a caller turns this on.
    ''' </summary>
    Private m_shareDBLogonInfo As Boolean = False
    ''' <summary>
    ''' The cache timeout starts at the library default until a caller sets another value.
    ''' </summary>
    Private m_cacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT

    ' Indicates if the report should be cached.
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return m_isCacheable
        End Get
        Set(ByVal Value As Boolean)
            m_isCacheable = Value
        End Set
    End Property

    ' Indicates if the	saved	database	login	is shared	across all users.
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return m_shareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            m_shareDBLogonInfo = Value
        End Set
    End Property

    ' The amount of time the report should be held in the cache.
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return m_cacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            m_cacheTimeOut = Value
        End Set
    End Property

    ' Creates the	ReportDocument object to which the	report is loaded.
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call builds a new report instance, so cached copies never share one document.
        Dim report As rpt_custo_adicional = New rpt_custo_adicional
        ' Passing this component's Site gives the report the same container services as its
        ' wrapper.
        report.Site = Me.Site
        Return report
    End Function

    ' Returns a string that uniquely identifies the	instance of the	report using ReportRequestContext.
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing means no customized key is returned for any request, and the request argument is
        ' ignored.
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class
