Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''E-invoices per month (case 302): issue time in the day range.
    '''Fills DataSet1.EInvoiceLog_ByMonth with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EInvoiceLog_ByMonthTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT CONVERT(varchar(7), LogTime, 111) AS InvoiceMonth, COUNT(*) AS RecordCount, SUM(Money) AS TotalMoney, " &
            "MIN(InvoiceNo) AS FirstNo, MAX(InvoiceNo) AS LastNo " &
            "FROM EInvoiceLog WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) " &
            "GROUP BY CONVERT(varchar(7), LogTime, 111) ORDER BY CONVERT(varchar(7), LogTime, 111)"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EInvoiceLog_ByMonthDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
