Namespace DataSet1TableAdapters

    '''<summary>
    '''Holds the settings that frmCPLogAll's designer gives it: the update order, the backup flag
    '''and one property per table adapter. The report program only reads, so nothing else is here.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true)>  _
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        '''<summary>Order in which an update would run its inserts, updates and deletes.</summary>
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder() As UpdateOrderOption

        Public Property BackupDataSetBeforeUpdate() As Boolean

        Public Property CarSpaceTableAdapter() As CarSpaceTableAdapter
        Public Property CashBoxLogTableAdapter() As CashBoxLogTableAdapter
        Public Property ClientDataTableAdapter() As ClientDataTableAdapter
        Public Property CoinLog31TableAdapter() As CoinLog31TableAdapter
        Public Property CoinLog3TableAdapter() As CoinLog3TableAdapter
        Public Property CoinLogTableAdapter() As CoinLogTableAdapter
        Public Property CostLogTableAdapter() As CostLogTableAdapter
        Public Property DayMoneyTableAdapter() As DayMoneyTableAdapter
        Public Property DisCountLogTableAdapter() As DisCountLogTableAdapter
        Public Property EInvoice_ErrLogTableAdapter() As EInvoice_ErrLogTableAdapter
        Public Property EInvoiceInfoTableAdapter() As EInvoiceInfoTableAdapter
        Public Property EInvoiceLogTableAdapter() As EInvoiceLogTableAdapter
        Public Property FinalCheckTableAdapter() As FinalCheckTableAdapter
        Public Property InsertCoinLog3TableAdapter() As InsertCoinLog3TableAdapter
        Public Property InsertCoinLogTableAdapter() As InsertCoinLogTableAdapter
        Public Property InvoiceDataTableAdapter() As InvoiceDataTableAdapter
        Public Property PaperMoneyLog3TableAdapter() As PaperMoneyLog3TableAdapter
        Public Property Plate_In_LogTableAdapter() As Plate_In_LogTableAdapter
        Public Property RemoteLogTableAdapter() As RemoteLogTableAdapter
        Public Property SpecialDayTableAdapter() As SpecialDayTableAdapter
        Public Property SupplyCoinLogTableAdapter() As SupplyCoinLogTableAdapter
        Public Property SurplusDataTableAdapter() As SurplusDataTableAdapter
        Public Property TokenMoneyLogTableAdapter() As TokenMoneyLogTableAdapter
        Public Property UnLegalTableAdapter() As UnLegalTableAdapter
        Public Property UserDataTableAdapter() As UserDataTableAdapter
        Public Property UserInfo1TableAdapter() As UserInfo1TableAdapter
        Public Property UserInfoTableAdapter() As UserInfoTableAdapter
    End Class

End Namespace
