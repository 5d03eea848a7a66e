Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Coin supply records (case 17): time in the day range, supply mode pattern.
    '''Fills DataSet1.SupplyCoinLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class SupplyCoinLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, SupplyMode, UserID, MachineNo, Money FROM SupplyCoinLog " &
            "WHERE (LogTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (SupplyMode LIKE @SupplyMode) ORDER BY LogTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.SupplyCoinLogDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal SupplyMode As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@SupplyMode", SqlDbType.NVarChar, SupplyMode))
        End Function
    End Class

End Namespace
