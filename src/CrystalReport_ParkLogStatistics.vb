''' <summary>
''' Subclasses ReportClass without adding members, so all behavior comes from ReportClass.
''' </summary>
Public Class CrystalReport_ParkLogStatistics
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
