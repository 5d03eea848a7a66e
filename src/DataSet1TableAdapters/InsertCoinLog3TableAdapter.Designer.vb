Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Every member intake record (filled at every load of frmCPLogAll).
    '''Fills DataSet1.InsertCoinLog3 with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class InsertCoinLog3TableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, InMode, UserID, MachineNo, Money FROM InsertCoinLog " &
            "WHERE (IsMember = 1) ORDER BY LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.InsertCoinLog3DataTable) As Integer
            Return Me.FillBySql(dataTable, SelectText)
        End Function
    End Class

End Namespace
