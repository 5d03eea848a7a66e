Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Coin refunds of non-members (case 14): time in the day range, operator and refund code patterns.
    '''Fills DataSet1.CoinLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class CoinLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, UserID, CodeID, MachineNo, Money FROM CoinLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (UserID LIKE @UserID) AND (CodeID LIKE @CodeID) AND (COALESCE(IsMember, 0) = 0) " &
            "ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.CoinLogDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal UserID As String, ByVal CodeID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@UserID", SqlDbType.VarChar, UserID),
                Param("@CodeID", SqlDbType.VarChar, CodeID))
        End Function
    End Class

End Namespace
