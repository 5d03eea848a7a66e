Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Discount-amount (token) transactions (case 117): time in the day range, query code pattern.
    '''Fills DataSet1.TokenMoneyLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class TokenMoneyLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, CodeID, CardID, Money FROM TokenMoneyLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (CodeID LIKE @CodeID) ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.TokenMoneyLogDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal CodeID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@CodeID", SqlDbType.VarChar, CodeID))
        End Function
    End Class

End Namespace
