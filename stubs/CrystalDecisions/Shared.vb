' Stand-in for Crystal Reports (a renderer that can't be had here): the shared, report source and
' viewer types that GalneNia uses.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        CrystalReport = 1
        RichText = 2
        WordForWindows = 3
        Excel = 4
        PortableDocFormat = 5
        HTML40 = 7
        Xml = 15
    End Enum

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>A plain control that holds the report it would show.</summary>
    Public Class CrystalReportViewer
        Inherits Control

        Public Property ReportSource() As Object
        Public Property ActiveViewIndex() As Integer
        Public Property BorderStyle() As BorderStyle
    End Class

End Namespace
