Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''E-invoice discount totals per store (case 503): time in the day range.
    '''Fills DataSet1.EI_Discount_Mutile_All with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EI_Discount_Mutile_AllTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT StoreID, StoreName, COUNT(*) AS RecordCount, SUM(InvoiceMoney) AS TotalInvoiceMoney, SUM(DisMoney) AS TotalDisMoney " &
            "FROM EI_Discount WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) " &
            "GROUP BY StoreID, StoreName ORDER BY StoreID, StoreName"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EI_Discount_Mutile_AllDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
