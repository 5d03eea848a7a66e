Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Takings per day of payment and park mode (case 9).
    '''Fills DataSet1.FinalData_ByDay_ByMode with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class FinalData_ByDay_ByModeTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT CONVERT(varchar(10), PayTime, 111) AS PayDay, ParkMode, COUNT(*) AS RecordCount, SUM(Money) AS TotalMoney " &
            "FROM FinalData WHERE (PayTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) " &
            "GROUP BY CONVERT(varchar(10), PayTime, 111), ParkMode ORDER BY CONVERT(varchar(10), PayTime, 111), ParkMode"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.FinalData_ByDay_ByModeDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
