Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Closing records (case 3): closing time in the day range, closing mode pattern.
    '''Fills DataSet1.FinalCheck with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class FinalCheckTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, CheckTime, CheckMode, UserID, UserName, CarCount, Money FROM FinalCheck " &
            "WHERE (CheckTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (CheckMode LIKE @CheckMode) " &
            "ORDER BY CheckTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.FinalCheckDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal CheckMode As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@CheckMode", SqlDbType.NVarChar, CheckMode))
        End Function
    End Class

End Namespace
