Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Invoices by day (case 112): invoice time in the day range.
    '''Fills DataSet1.InvoiceData1 with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class InvoiceData1TableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, InvoiceNo, InvoiceTime, BuyerID, CarNo, Money FROM InvoiceData " &
            "WHERE (InvoiceTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) ORDER BY InvoiceTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.InvoiceData1DataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
