Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Records per hour of entry (case 12): entry time in the day range, park mode pattern.
    '''Fills DataSet1.FinalData_InTime_Cs with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class FinalData_InTime_CsTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT DATEPART(hour, InTime) AS InHour, COUNT(*) AS RecordCount, SUM(Money) AS TotalMoney " &
            "FROM FinalData WHERE (InTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (ParkMode LIKE @ParkMode) " &
            "GROUP BY DATEPART(hour, InTime) ORDER BY DATEPART(hour, InTime)"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.FinalData_InTime_CsDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal ParkMode As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@ParkMode", SqlDbType.NVarChar, ParkMode))
        End Function
    End Class

End Namespace
