Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''E-invoices issued (case 301): issue time in the date-time range, to the second.
    '''Fills DataSet1.EInvoiceLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EInvoiceLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, InvoiceNo, RandomNo, BuyerID, CarrierID, Money FROM EInvoiceLog " &
            "WHERE (LogTime BETWEEN @D1 AND @D2) ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EInvoiceLogDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
