Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''E-invoices per day and amount (case 401): issue time in the date-time range (to the second), amount within the bounds.
    '''Fills DataSet1.EInvoice_ByDay_ByMoney with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EInvoice_ByDay_ByMoneyTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT CONVERT(varchar(10), LogTime, 111) AS InvoiceDay, Money, COUNT(*) AS RecordCount, SUM(Money) AS TotalMoney " &
            "FROM EInvoiceLog WHERE (LogTime BETWEEN @D1 AND @D2) AND (Money BETWEEN @MoneyFrom AND @MoneyTo) " &
            "GROUP BY CONVERT(varchar(10), LogTime, 111), Money ORDER BY CONVERT(varchar(10), LogTime, 111), Money"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EInvoice_ByDay_ByMoneyDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal MoneyFrom As Integer, ByVal MoneyTo As Integer) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@MoneyFrom", SqlDbType.Int, MoneyFrom),
                Param("@MoneyTo", SqlDbType.Int, MoneyTo))
        End Function
    End Class

End Namespace
