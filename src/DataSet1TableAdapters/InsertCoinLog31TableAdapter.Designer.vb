Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Coin and note intake of members (case 416): as InsertCoinLog, member records only.
    '''Fills DataSet1.InsertCoinLog31 with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class InsertCoinLog31TableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, InMode, UserID, MachineNo, Money FROM InsertCoinLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (InMode LIKE @InMode) AND (UserID LIKE @UserID) AND (IsMember = 1) " &
            "ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.InsertCoinLog31DataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal InMode As String, ByVal UserID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@InMode", SqlDbType.NVarChar, InMode),
                Param("@UserID", SqlDbType.VarChar, UserID))
        End Function
    End Class

End Namespace
