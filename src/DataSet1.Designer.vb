'''<summary>
'''The typed DataSet that frmCPLogAll fills and hands to its reports: one table per report query
'''(and per BindingSource of the form), each with the columns of its query. The table adapters in
'''GalneNia.DataSet1TableAdapters fill them.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class DataSet1
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New("DataSet1")
        Me.Tables.AddRange(New Global.System.Data.DataTable() {
            New CarSpaceDataTable(),
            New CashBoxLogDataTable(),
            New ClientDataDataTable(),
            New CoinLogDataTable(),
            New CoinLog31DataTable(),
            New CostLogDataTable(),
            New DayMoneyDataTable(),
            New DisCountLogDataTable(),
            New DisCountLog_NetDataTable(),
            New EI_Discount_MutileDataTable(),
            New EI_Discount_Mutile_AllDataTable(),
            New EI_Discount_SingleDataTable(),
            New EInvoice_ByDay_ByMoneyDataTable(),
            New EInvoice_ErrLogDataTable(),
            New EInvoiceInfoDataTable(),
            New EInvoiceLogDataTable(),
            New EInvoiceLog_ByMonthDataTable(),
            New FinalCheckDataTable(),
            New FinalDataDataTable(),
            New FinalData_ByDayDataTable(),
            New FinalData_ByDay_ByModeDataTable(),
            New FinalData_ByModeDataTable(),
            New FinalData_ByMonthDataTable(),
            New FinalData_InTime_CsDataTable(),
            New FinalData_PayTime_CsDataTable(),
            New FinalData_UseTime_CsDataTable(),
            New FinalDataScDataTable(),
            New InsertCoinLogDataTable(),
            New InsertCoinLog3DataTable(),
            New InsertCoinLog31DataTable(),
            New Invoice_ByMonthDataTable(),
            New InvoiceDataDataTable(),
            New InvoiceData1DataTable(),
            New MemberLogDataTable(),
            New MemberLogScDataTable(),
            New PaperMoneyLogDataTable(),
            New PaperMoneyLog3DataTable(),
            New Plate_In_LogDataTable(),
            New RemoteLogDataTable(),
            New SpecialDayDataTable(),
            New SupplyCoinLogDataTable(),
            New SurplusDataDataTable(),
            New TokenMoneyLogDataTable(),
            New UnLegalDataTable(),
            New UserDataDataTable(),
            New UserInfoDataTable(),
            New UserInfo1DataTable()})
    End Sub

    Public ReadOnly Property CarSpace() As CarSpaceDataTable
        Get
            Return CType(Me.Tables("CarSpace"), CarSpaceDataTable)
        End Get
    End Property

    Public ReadOnly Property CashBoxLog() As CashBoxLogDataTable
        Get
            Return CType(Me.Tables("CashBoxLog"), CashBoxLogDataTable)
        End Get
    End Property

    Public ReadOnly Property ClientData() As ClientDataDataTable
        Get
            Return CType(Me.Tables("ClientData"), ClientDataDataTable)
        End Get
    End Property

    Public ReadOnly Property CoinLog() As CoinLogDataTable
        Get
            Return CType(Me.Tables("CoinLog"), CoinLogDataTable)
        End Get
    End Property

    Public ReadOnly Property CoinLog31() As CoinLog31DataTable
        Get
            Return CType(Me.Tables("CoinLog31"), CoinLog31DataTable)
        End Get
    End Property

    Public ReadOnly Property CostLog() As CostLogDataTable
        Get
            Return CType(Me.Tables("CostLog"), CostLogDataTable)
        End Get
    End Property

    Public ReadOnly Property DayMoney() As DayMoneyDataTable
        Get
            Return CType(Me.Tables("DayMoney"), DayMoneyDataTable)
        End Get
    End Property

    Public ReadOnly Property DisCountLog() As DisCountLogDataTable
        Get
            Return CType(Me.Tables("DisCountLog"), DisCountLogDataTable)
        End Get
    End Property

    Public ReadOnly Property DisCountLog_Net() As DisCountLog_NetDataTable
        Get
            Return CType(Me.Tables("DisCountLog_Net"), DisCountLog_NetDataTable)
        End Get
    End Property

    Public ReadOnly Property EI_Discount_Mutile() As EI_Discount_MutileDataTable
        Get
            Return CType(Me.Tables("EI_Discount_Mutile"), EI_Discount_MutileDataTable)
        End Get
    End Property

    Public ReadOnly Property EI_Discount_Mutile_All() As EI_Discount_Mutile_AllDataTable
        Get
            Return CType(Me.Tables("EI_Discount_Mutile_All"), EI_Discount_Mutile_AllDataTable)
        End Get
    End Property

    Public ReadOnly Property EI_Discount_Single() As EI_Discount_SingleDataTable
        Get
            Return CType(Me.Tables("EI_Discount_Single"), EI_Discount_SingleDataTable)
        End Get
    End Property

    Public ReadOnly Property EInvoice_ByDay_ByMoney() As EInvoice_ByDay_ByMoneyDataTable
        Get
            Return CType(Me.Tables("EInvoice_ByDay_ByMoney"), EInvoice_ByDay_ByMoneyDataTable)
        End Get
    End Property

    Public ReadOnly Property EInvoice_ErrLog() As EInvoice_ErrLogDataTable
        Get
            Return CType(Me.Tables("EInvoice_ErrLog"), EInvoice_ErrLogDataTable)
        End Get
    End Property

    Public ReadOnly Property EInvoiceInfo() As EInvoiceInfoDataTable
        Get
            Return CType(Me.Tables("EInvoiceInfo"), EInvoiceInfoDataTable)
        End Get
    End Property

    Public ReadOnly Property EInvoiceLog() As EInvoiceLogDataTable
        Get
            Return CType(Me.Tables("EInvoiceLog"), EInvoiceLogDataTable)
        End Get
    End Property

    Public ReadOnly Property EInvoiceLog_ByMonth() As EInvoiceLog_ByMonthDataTable
        Get
            Return CType(Me.Tables("EInvoiceLog_ByMonth"), EInvoiceLog_ByMonthDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalCheck() As FinalCheckDataTable
        Get
            Return CType(Me.Tables("FinalCheck"), FinalCheckDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData() As FinalDataDataTable
        Get
            Return CType(Me.Tables("FinalData"), FinalDataDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_ByDay() As FinalData_ByDayDataTable
        Get
            Return CType(Me.Tables("FinalData_ByDay"), FinalData_ByDayDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_ByDay_ByMode() As FinalData_ByDay_ByModeDataTable
        Get
            Return CType(Me.Tables("FinalData_ByDay_ByMode"), FinalData_ByDay_ByModeDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_ByMode() As FinalData_ByModeDataTable
        Get
            Return CType(Me.Tables("FinalData_ByMode"), FinalData_ByModeDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_ByMonth() As FinalData_ByMonthDataTable
        Get
            Return CType(Me.Tables("FinalData_ByMonth"), FinalData_ByMonthDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_InTime_Cs() As FinalData_InTime_CsDataTable
        Get
            Return CType(Me.Tables("FinalData_InTime_Cs"), FinalData_InTime_CsDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_PayTime_Cs() As FinalData_PayTime_CsDataTable
        Get
            Return CType(Me.Tables("FinalData_PayTime_Cs"), FinalData_PayTime_CsDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalData_UseTime_Cs() As FinalData_UseTime_CsDataTable
        Get
            Return CType(Me.Tables("FinalData_UseTime_Cs"), FinalData_UseTime_CsDataTable)
        End Get
    End Property

    Public ReadOnly Property FinalDataSc() As FinalDataScDataTable
        Get
            Return CType(Me.Tables("FinalDataSc"), FinalDataScDataTable)
        End Get
    End Property

    Public ReadOnly Property InsertCoinLog() As InsertCoinLogDataTable
        Get
            Return CType(Me.Tables("InsertCoinLog"), InsertCoinLogDataTable)
        End Get
    End Property

    Public ReadOnly Property InsertCoinLog3() As InsertCoinLog3DataTable
        Get
            Return CType(Me.Tables("InsertCoinLog3"), InsertCoinLog3DataTable)
        End Get
    End Property

    Public ReadOnly Property InsertCoinLog31() As InsertCoinLog31DataTable
        Get
            Return CType(Me.Tables("InsertCoinLog31"), InsertCoinLog31DataTable)
        End Get
    End Property

    Public ReadOnly Property Invoice_ByMonth() As Invoice_ByMonthDataTable
        Get
            Return CType(Me.Tables("Invoice_ByMonth"), Invoice_ByMonthDataTable)
        End Get
    End Property

    Public ReadOnly Property InvoiceData() As InvoiceDataDataTable
        Get
            Return CType(Me.Tables("InvoiceData"), InvoiceDataDataTable)
        End Get
    End Property

    Public ReadOnly Property InvoiceData1() As InvoiceData1DataTable
        Get
            Return CType(Me.Tables("InvoiceData1"), InvoiceData1DataTable)
        End Get
    End Property

    Public ReadOnly Property MemberLog() As MemberLogDataTable
        Get
            Return CType(Me.Tables("MemberLog"), MemberLogDataTable)
        End Get
    End Property

    Public ReadOnly Property MemberLogSc() As MemberLogScDataTable
        Get
            Return CType(Me.Tables("MemberLogSc"), MemberLogScDataTable)
        End Get
    End Property

    Public ReadOnly Property PaperMoneyLog() As PaperMoneyLogDataTable
        Get
            Return CType(Me.Tables("PaperMoneyLog"), PaperMoneyLogDataTable)
        End Get
    End Property

    Public ReadOnly Property PaperMoneyLog3() As PaperMoneyLog3DataTable
        Get
            Return CType(Me.Tables("PaperMoneyLog3"), PaperMoneyLog3DataTable)
        End Get
    End Property

    Public ReadOnly Property Plate_In_Log() As Plate_In_LogDataTable
        Get
            Return CType(Me.Tables("Plate_In_Log"), Plate_In_LogDataTable)
        End Get
    End Property

    Public ReadOnly Property RemoteLog() As RemoteLogDataTable
        Get
            Return CType(Me.Tables("RemoteLog"), RemoteLogDataTable)
        End Get
    End Property

    Public ReadOnly Property SpecialDay() As SpecialDayDataTable
        Get
            Return CType(Me.Tables("SpecialDay"), SpecialDayDataTable)
        End Get
    End Property

    Public ReadOnly Property SupplyCoinLog() As SupplyCoinLogDataTable
        Get
            Return CType(Me.Tables("SupplyCoinLog"), SupplyCoinLogDataTable)
        End Get
    End Property

    Public ReadOnly Property SurplusData() As SurplusDataDataTable
        Get
            Return CType(Me.Tables("SurplusData"), SurplusDataDataTable)
        End Get
    End Property

    Public ReadOnly Property TokenMoneyLog() As TokenMoneyLogDataTable
        Get
            Return CType(Me.Tables("TokenMoneyLog"), TokenMoneyLogDataTable)
        End Get
    End Property

    Public ReadOnly Property UnLegal() As UnLegalDataTable
        Get
            Return CType(Me.Tables("UnLegal"), UnLegalDataTable)
        End Get
    End Property

    Public ReadOnly Property UserData() As UserDataDataTable
        Get
            Return CType(Me.Tables("UserData"), UserDataDataTable)
        End Get
    End Property

    Public ReadOnly Property UserInfo() As UserInfoDataTable
        Get
            Return CType(Me.Tables("UserInfo"), UserInfoDataTable)
        End Get
    End Property

    Public ReadOnly Property UserInfo1() As UserInfo1DataTable
        Get
            Return CType(Me.Tables("UserInfo1"), UserInfo1DataTable)
        End Get
    End Property

    '''<summary>
    '''Base of the typed tables: a DataTable named tableName whose columns are given as
    '''space-separated "Name:Type" pairs, Type being a System type name (Int32, Decimal, DateTime,
    '''String, Boolean).
    '''</summary>
    Public MustInherit Class TypedTable
        Inherits Global.System.Data.DataTable

        Protected Sub New(ByVal tableName As String, ByVal columns As String)
            MyBase.New(tableName)
            For Each column As String In columns.Split(New Char() {" "c}, Global.System.StringSplitOptions.RemoveEmptyEntries)
                Dim parts() As String = column.Split(":"c)
                Me.Columns.Add(parts(0), Global.System.Type.GetType("System." & parts(1), True))
            Next
        End Sub
    End Class

    Public Class CarSpaceDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("CarSpace", "TotalSpace:Int32 NormalUse:Int32 MemberUse:Int32 HoldSpace:Int32 Area1:Int32 Area2:Int32 Area3:Int32 Area4:Int32 Area5:Int32")
        End Sub
    End Class

    Public Class CashBoxLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("CashBoxLog", "LogSN:Decimal LogTime:DateTime UserID:String Money:Decimal UserName:String CheckDone:Boolean")
        End Sub
    End Class

    Public Class ClientDataDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("ClientData", "")
        End Sub
    End Class

    Public Class CoinLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("CoinLog", "LogSN:Int32 LogTime:DateTime UserID:String CodeID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class CoinLog31DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("CoinLog31", "LogSN:Int32 LogTime:DateTime UserID:String CodeID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class CostLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("CostLog", "LogSN:Int32 LogTime:DateTime UserID:String CarNo:String CostItem:String Money:Decimal")
        End Sub
    End Class

    Public Class DayMoneyDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("DayMoney", "")
        End Sub
    End Class

    Public Class DisCountLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("DisCountLog", "LogSN:Int32 LogTime:DateTime CodeID:String CardID:String CarNo:String DisHours:Decimal")
        End Sub
    End Class

    Public Class DisCountLog_NetDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("DisCountLog_Net", "LogSN:Int32 LogTime:DateTime CodeID:String CardID:String CarNo:String DisHours:Decimal")
        End Sub
    End Class

    Public Class EI_Discount_MutileDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EI_Discount_Mutile", "LogSN:Int32 LogTime:DateTime StoreID:String StoreName:String InvoiceNo:String InvoiceMoney:Decimal DisMoney:Decimal")
        End Sub
    End Class

    Public Class EI_Discount_Mutile_AllDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EI_Discount_Mutile_All", "StoreID:String StoreName:String RecordCount:Int32 TotalInvoiceMoney:Decimal TotalDisMoney:Decimal")
        End Sub
    End Class

    Public Class EI_Discount_SingleDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EI_Discount_Single", "LogSN:Int32 LogTime:DateTime StoreID:String StoreName:String InvoiceNo:String InvoiceMoney:Decimal DisMoney:Decimal")
        End Sub
    End Class

    Public Class EInvoice_ByDay_ByMoneyDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EInvoice_ByDay_ByMoney", "InvoiceDay:String Money:Decimal RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class EInvoice_ErrLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EInvoice_ErrLog", "LogSN:Int32 LogTime:DateTime InvoiceNo:String Money:Decimal ErrCode:String ErrMsg:String")
        End Sub
    End Class

    Public Class EInvoiceInfoDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EInvoiceInfo", "LogSN:Int32 InvPeriod:String TrackNo:String StartNo:String EndNo:String NextNo:String UpdateTime:DateTime")
        End Sub
    End Class

    Public Class EInvoiceLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EInvoiceLog", "LogSN:Int32 LogTime:DateTime InvoiceNo:String RandomNo:String BuyerID:String CarrierID:String Money:Decimal")
        End Sub
    End Class

    Public Class EInvoiceLog_ByMonthDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("EInvoiceLog_ByMonth", "InvoiceMonth:String RecordCount:Int32 TotalMoney:Decimal FirstNo:String LastNo:String")
        End Sub
    End Class

    Public Class FinalCheckDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalCheck", "LogSN:Int32 CheckTime:DateTime CheckMode:String UserID:String UserName:String CarCount:Int32 Money:Decimal")
        End Sub
    End Class

    Public Class FinalDataDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData", "LogSN:Int32 CardID:String CarNo:String ParkMode:String InTime:DateTime PayTime:DateTime Money:Decimal Remark:String")
        End Sub
    End Class

    Public Class FinalData_ByDayDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_ByDay", "PayDay:String RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_ByDay_ByModeDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_ByDay_ByMode", "PayDay:String ParkMode:String RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_ByModeDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_ByMode", "ParkMode:String RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_ByMonthDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_ByMonth", "PayMonth:String RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_InTime_CsDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_InTime_Cs", "InHour:Int32 RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_PayTime_CsDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_PayTime_Cs", "PayHour:Int32 RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalData_UseTime_CsDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalData_UseTime_Cs", "UseHours:Int32 RecordCount:Int32 TotalMoney:Decimal")
        End Sub
    End Class

    Public Class FinalDataScDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("FinalDataSc", "ParkMode:String RecordCount:Int32 TotalMoney:Decimal MinMoney:Decimal MaxMoney:Decimal TotalMinutes:Int32")
        End Sub
    End Class

    Public Class InsertCoinLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("InsertCoinLog", "LogSN:Int32 LogTime:DateTime InMode:String UserID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class InsertCoinLog3DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("InsertCoinLog3", "LogSN:Int32 LogTime:DateTime InMode:String UserID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class InsertCoinLog31DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("InsertCoinLog31", "LogSN:Int32 LogTime:DateTime InMode:String UserID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class Invoice_ByMonthDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("Invoice_ByMonth", "InvoiceMonth:String RecordCount:Int32 TotalMoney:Decimal FirstNo:String LastNo:String")
        End Sub
    End Class

    Public Class InvoiceDataDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("InvoiceData", "LogSN:Int32 InvoiceNo:String InvoiceTime:DateTime BuyerID:String CarNo:String Money:Decimal")
        End Sub
    End Class

    Public Class InvoiceData1DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("InvoiceData1", "LogSN:Int32 InvoiceNo:String InvoiceTime:DateTime BuyerID:String CarNo:String Money:Decimal")
        End Sub
    End Class

    Public Class MemberLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("MemberLog", "LogSN:Int32 MemberID:String MemberName:String CarNo:String ParkMode:String InTime:DateTime OutTime:DateTime")
        End Sub
    End Class

    Public Class MemberLogScDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("MemberLogSc", "MemberID:String MemberName:String RecordCount:Int32")
        End Sub
    End Class

    Public Class PaperMoneyLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("PaperMoneyLog", "LogSN:Int32 LogTime:DateTime CodeID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class PaperMoneyLog3DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("PaperMoneyLog3", "LogSN:Int32 LogTime:DateTime CodeID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class Plate_In_LogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("Plate_In_Log", "LogSN:Int32 LogTime:DateTime CarNo:String ETagID:String")
        End Sub
    End Class

    Public Class RemoteLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("RemoteLog", "LogSN:Int32 LogTime:DateTime UserID:String MachineNo:String Operation:String")
        End Sub
    End Class

    Public Class SpecialDayDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("SpecialDay", "")
        End Sub
    End Class

    Public Class SupplyCoinLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("SupplyCoinLog", "LogSN:Int32 LogTime:DateTime SupplyMode:String UserID:String MachineNo:String Money:Decimal")
        End Sub
    End Class

    Public Class SurplusDataDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("SurplusData", "LogSN:Int32 LogTime:DateTime TotalSpace:Int32 UsedSpace:Int32 SurplusSpace:Int32")
        End Sub
    End Class

    Public Class TokenMoneyLogDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("TokenMoneyLog", "LogSN:Int32 LogTime:DateTime CodeID:String CardID:String Money:Decimal")
        End Sub
    End Class

    Public Class UnLegalDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("UnLegal", "LogSN:Int32 LogTime:DateTime UserID:String CarNo:String MachineNo:String Reason:String")
        End Sub
    End Class

    Public Class UserDataDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("UserData", "LogSN:Int32 UserID:String UserName:String CarNo:String UserMode:String StartDate:DateTime EndDate:DateTime PhotoPath:String")
        End Sub
    End Class

    Public Class UserInfoDataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("UserInfo", "")
        End Sub
    End Class

    Public Class UserInfo1DataTable
        Inherits TypedTable
        Public Sub New()
            MyBase.New("UserInfo1", "LogSN:Int32 MemberID:String MemberName:String CarNo:String Tel:String ParkMode:String StartDate:DateTime EndDate:DateTime")
        End Sub
    End Class
End Class
