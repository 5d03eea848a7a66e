' Implements the Crystal ICachedReport contract for CrystalReport_EInvoice_ErrLog. The three
' properties return fixed settings, CreateReport builds a new report object on each call, and
' GetCustomizedCacheKey supplies no custom key. Every setter discards its value, so a setting can
' change only by editing or overriding its getter.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedCrystalReport_EInvoice_ErrLog
    Inherits Component
    Implements ICachedReport
    
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            
            ' Fixed at True; anything assigned through the setter is dropped.
            Return True
            
        End Get
        Set
            
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            
            Return False
            
        End Get
        Set
            
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            
            ' Uses the library's default cache timeout, not a span specific to this report.
            Return CachedReportConstants.DEFAULT_TIMEOUT
            
        End Get
        Set
            
        End Set
    End Property
    
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        
        Dim Report As CrystalReport_EInvoice_ErrLog
        Report = New CrystalReport_EInvoice_ErrLog
        ' The new report gets the same component site as this wrapper, or Nothing when the wrapper
        ' is not sited.
        Report.Site = Me.Site
        Return Report
        
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' A Nothing key means no customized key is supplied for any request.
        key = Nothing
        Return key
        
    End Function
End Class
