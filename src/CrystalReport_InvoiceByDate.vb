''' <summary>
''' Subclasses ReportClass without adding members, so all behavior comes from ReportClass.
''' </summary>
Public Class CrystalReport_InvoiceByDate
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
