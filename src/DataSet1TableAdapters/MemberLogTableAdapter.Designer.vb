Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Member parking records (case 4): entry time in the day range, park mode and member code patterns.
    '''Fills DataSet1.MemberLog with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class MemberLogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, MemberID, MemberName, CarNo, ParkMode, InTime, OutTime FROM MemberLog " &
            "WHERE (InTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (ParkMode LIKE @ParkMode) AND (MemberID LIKE @MemberID) " &
            "ORDER BY InTime, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.MemberLogDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal ParkMode As String, ByVal MemberID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@ParkMode", SqlDbType.NVarChar, ParkMode),
                Param("@MemberID", SqlDbType.VarChar, MemberID))
        End Function
    End Class

End Namespace
