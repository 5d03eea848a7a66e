Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Parking count per member (case 5): member records entered in the day range.
    '''Fills DataSet1.MemberLogSc with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class MemberLogScTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT MemberID, MemberName, COUNT(*) AS RecordCount " &
            "FROM MemberLog WHERE (InTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) " &
            "GROUP BY MemberID, MemberName ORDER BY MemberID, MemberName"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.MemberLogScDataTable, ByVal D1 As Date, ByVal D2 As Date) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2))
        End Function
    End Class

End Namespace
