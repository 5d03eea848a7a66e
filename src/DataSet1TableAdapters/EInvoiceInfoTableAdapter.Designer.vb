Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Invoice number tracks (case 304): invoice period pattern.
    '''Fills DataSet1.EInvoiceInfo with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class EInvoiceInfoTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, InvPeriod, TrackNo, StartNo, EndNo, NextNo, UpdateTime FROM EInvoiceInfo " &
            "WHERE (InvPeriod LIKE @InvPeriod) ORDER BY InvPeriod, TrackNo, StartNo, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.EInvoiceInfoDataTable, ByVal InvPeriod As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@InvPeriod", SqlDbType.VarChar, InvPeriod))
        End Function
    End Class

End Namespace
