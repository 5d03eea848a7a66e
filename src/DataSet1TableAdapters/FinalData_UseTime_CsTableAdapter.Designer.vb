Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Records per whole hour of stay (case 13): pay time in the date-time range (to the second), money strictly between the bounds, park mode pattern.
    '''Fills DataSet1.FinalData_UseTime_Cs with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class FinalData_UseTime_CsTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT DATEDIFF(minute, InTime, PayTime) / 60 AS UseHours, COUNT(*) AS RecordCount, SUM(Money) AS TotalMoney " &
            "FROM FinalData WHERE (PayTime BETWEEN @D1 AND @D2) AND (Money > @MoneyOver) AND (Money < @MoneyUnder) " &
            "AND (ParkMode LIKE @ParkMode) " &
            "GROUP BY DATEDIFF(minute, InTime, PayTime) / 60 ORDER BY DATEDIFF(minute, InTime, PayTime) / 60"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.FinalData_UseTime_CsDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal MoneyOver As Decimal, ByVal MoneyUnder As Decimal, ByVal ParkMode As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@MoneyOver", SqlDbType.Decimal, MoneyOver),
                Param("@MoneyUnder", SqlDbType.Decimal, MoneyUnder),
                Param("@ParkMode", SqlDbType.NVarChar, ParkMode))
        End Function
    End Class

End Namespace
