Imports System.Data

Namespace DataSet1TableAdapters

    '''<summary>
    '''Parking records (case 1): pay time in the day range, park mode pattern, paid more than, remark filters and serial range.
    '''Fills DataSet1.FinalData with one SELECT on the database CD.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true)>  _
    Public Class FinalDataTableAdapter
        Inherits DataSet1TableAdapterBase

        Private Const SelectText As String =
            "SELECT LogSN, CardID, CarNo, ParkMode, InTime, PayTime, Money, Remark FROM FinalData " &
            "WHERE (PayTime BETWEEN @D1 AND DATEADD(d, 1, @D2)) AND (ParkMode LIKE @ParkMode) AND (Money > @MoneyOver) " &
            "AND (COALESCE(Remark, '') <> @RemarkOut) AND (COALESCE(Remark, '') LIKE @RemarkLike) " &
            "AND (LogSN BETWEEN @FirstSN AND @LastSN) " &
            "ORDER BY LogSN"

        <Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overridable Function Fill(ByVal dataTable As DataSet1.FinalDataDataTable, ByVal D1 As Date, ByVal D2 As Date, ByVal ParkMode As String, ByVal MoneyOver As Decimal, ByVal RemarkOut As String, ByVal RemarkLike As String, ByVal FirstSN As Integer, ByVal LastSN As Integer) As Integer
            Return Me.FillBySql(dataTable, SelectText,
                Param("@D1", SqlDbType.DateTime, D1),
                Param("@D2", SqlDbType.DateTime, D2),
                Param("@ParkMode", SqlDbType.NVarChar, ParkMode),
                Param("@MoneyOver", SqlDbType.Decimal, MoneyOver),
                Param("@RemarkOut", SqlDbType.NVarChar, RemarkOut),
                Param("@RemarkLike", SqlDbType.NVarChar, RemarkLike),
                Param("@FirstSN", SqlDbType.Int, FirstSN),
                Param("@LastSN", SqlDbType.Int, LastSN))
        End Function
    End Class

End Namespace
