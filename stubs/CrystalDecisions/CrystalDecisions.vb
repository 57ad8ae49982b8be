' Stand-in for the Crystal Reports engine and viewer (CrystalDecisions.*), a renderer that can't be had here.
' No .rpt file exists: a report is its resource name and its selection formula. The viewer shows both,
' and ExportToDisk writes the same text to the file.
Namespace CrystalDecisions.Shared
    Public Enum ExportFormatType
        NoFormat = 0
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
    End Enum

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As [Shared].RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class Section
        Public Property Name As String
    End Class

    Public Class Sections
        Private ReadOnly items As New List(Of Section)

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Do While items.Count <= index
                    items.Add(New Section With {.Name = "Section" & (items.Count + 1)})
                Loop
                Return items(index)
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public Property RecordSelectionFormula As String = ""
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Overridable Property ResourceName As String = ""

        ''' <summary>What the viewer shows and the export writes: the report and its selection formula.</summary>
        Public Overrides Function ToString() As String
            Return "Relatório: " & ResourceName & vbCrLf & "Fórmula de seleção: " & RecordSelectionFormula
        End Function

        ''' <summary>Writes what the viewer shows to fileName; the program's Windows paths (c:\...) become folders here.</summary>
        Public Sub ExportToDisk(formatType As [Shared].ExportFormatType, fileName As String)
            fileName = fileName.Replace("\"c, IO.Path.DirectorySeparatorChar)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(fileName)))
            IO.File.WriteAllText(fileName, formatType.ToString() & vbCrLf & ToString())
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly page As New System.Windows.Forms.TextBox With {.Multiline = True, .ReadOnly = True, .Dock = System.Windows.Forms.DockStyle.Fill}
        Public Property ActiveViewIndex As Integer
        Public Property ShowGroupTreeButton As Boolean = True
        Public Property ShowLogo As Boolean = True
        Public Property EnableDrillDown As Boolean = True
        Private source As Object

        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Refresh()
            End Set
        End Property

        Public Sub New()
            Controls.Add(page)
        End Sub

        ''' <summary>Shows the report given in ReportSource (a report, or a cached report's new report).</summary>
        Public Overrides Sub Refresh()
            Dim cached = TryCast(source, Global.CrystalDecisions.ReportSource.ICachedReport)
            page.Text = If(cached IsNot Nothing, cached.CreateReport(), source)?.ToString()
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
