Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Invoices (case 111): invoice number between the first and last number (text comparison).
    '''Fills DataSet1.InvoiceData with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class InvoiceDataTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, InvoiceNo, InvoiceTime, BuyerID, CarNo, Money FROM InvoiceData " &
            "WHERE (InvoiceNo BETWEEN @FirstNo AND @LastNo) ORDER BY InvoiceNo, LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.InvoiceDataDataTable, ByVal FirstNo As String, ByVal LastNo As String) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@FirstNo", SqlDbType.VarChar, FirstNo),
                Param("@LastNo", SqlDbType.VarChar, LastNo))
        End Function
    End Class

End Namespace
