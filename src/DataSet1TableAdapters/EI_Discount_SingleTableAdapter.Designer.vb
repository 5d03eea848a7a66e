Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''E-invoice discounts of all stores together (case 501): time in the day range, in time order.
    '''Fills DataSet1.EI_Discount_Single with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EI_Discount_SingleTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, StoreID, StoreName, InvoiceNo, InvoiceMoney, DisMoney FROM EI_Discount " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EI_Discount_SingleDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
