Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Coin refunds of members (case 414): as CoinLog, member records only.
    '''Fills DataSet1.CoinLog31 with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class CoinLog31TableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, UserID, CodeID, MachineNo, Money FROM CoinLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (UserID LIKE @UserID) AND (CodeID LIKE @CodeID) AND (IsMember = 1) " &
            "ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.CoinLog31DataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal UserID As String, ByVal CodeID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@UserID", SqlDbType.VarChar, UserID),
                Param("@CodeID", SqlDbType.VarChar, CodeID))
        End Function
    End Class

End Namespace
