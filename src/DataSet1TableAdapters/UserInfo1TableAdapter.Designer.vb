Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Member data (case 7): every member.
    '''Fills DataSet1.UserInfo1 with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class UserInfo1TableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, MemberID, MemberName, CarNo, Tel, ParkMode, StartDate, EndDate FROM UserInfo " &
            "ORDER BY MemberID, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.UserInfo1DataTable) As Integer
            Return Me.FillBySql(dataTable, SelectText)
        End Function
    End Class

End Namespace
