''' <summary>
''' Subclasses ReportClass without adding members, so all behavior comes from ReportClass.
''' </summary>
Public Class CrystalReport_EI_Discount_Single
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
