Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Discount-hour stamps (case 115): time in the day range, query code pattern, records not from the network.
    '''Fills DataSet1.DisCountLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class DisCountLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, CodeID, CardID, CarNo, DisHours FROM DisCountLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (CodeID LIKE @CodeID) AND (COALESCE(IsNet, 0) = 0) " &
            "ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.DisCountLogDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal CodeID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@CodeID", SqlDbType.VarChar, CodeID))
        End Function
    End Class

End Namespace
