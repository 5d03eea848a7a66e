Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Plate to e-tag history (case 308): every record.
    '''Fills DataSet1.Plate_In_Log with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class Plate_In_LogTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, LogTime, CarNo, ETagID FROM Plate_In_Log ORDER BY LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.Plate_In_LogDataTable) As Integer
            Return Me.FillBySql(dataTable, SelectText)
        End Function
    End Class

End Namespace
