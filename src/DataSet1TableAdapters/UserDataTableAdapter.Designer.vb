Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Card users of the car park (cases 6 and 206): user code pattern.
    '''Fills DataSet1.UserData with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class UserDataTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, UserID, UserName, CarNo, UserMode, StartDate, EndDate, PhotoPath FROM UserData " &
            "WHERE (UserID LIKE @UserID) ORDER BY UserID, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.UserDataDataTable, ByVal UserID As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@UserID", SqlDbType.VarChar, UserID))
        End Function
    End Class

End Namespace
