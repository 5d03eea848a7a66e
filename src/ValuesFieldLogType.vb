''' <summary>
''' Report kinds that Form1 puts in gReportKind. Each value is the case code that
''' frmCPLogAll_Load selects on.
''' </summary>
Public Enum ValuesFieldLogType
    ''' <summary>
    ''' The codes are distinct but not contiguous: 1 to 17, then blocks such as 111 to 117, 301 to
    ''' 309 and 501 to 503, with 912 the highest. Casting an integer that is not listed to this enum
    ''' gives an unnamed value rather than an error.
    ''' </summary>
    FinalData_Detail = 1
    FinalData_ParkLogStatistics = 2
    FinalCheck_Detail = 3
    MemberLog = 4
    MemberLogSc = 5
    IDInfo = 6
    MemberData = 7
    FinalDate_ByDay = 8
    FinalDate_ByDayMode = 9
    FinalDate_ByModeTotal = 10
    FinalDate_ByMonth = 11
    FinalData_LogInSc = 12
    FinalData_UseTime = 13
    CoinLog = 14
    UnLegalData_Detal = 15
    InsertCoinLog = 16
    SupplyMoneyLog = 17
    ReMote_Invoice = 111
    ReMote_InvoiceDay = 112
    ReMote_PaperMoneyLog = 113
    ReMote_RemoteLog = 114
    ReMote_DisCountLog = 115
    ReMote_InvoiceMonth = 116
    ReMote_TokenMoneyLog = 117
    UserData_PhotoMode = 206
    EInvoiceDay = 301
    EInvoiceMonth = 302
    EInvoice_ErrLog = 303
    EInvoice_SN_State = 304
    CostLog = 305
    SurplusData = 306
    ReMote_DisCountLog_Net = 307
    ReMote_Plate_In_Log = 308
    ReMote_CashBoxLog = 309
    EInvoiceDay_ByDay = 401
    ReMote_PaperMoneyLog2 = 413
    CoinLog2 = 414
    InsertCoinLog2 = 416
    EI_Discount_Single = 501
    EI_Discount_Muitle = 502
    EI_Discount_Muitle_All = 503
    FinalData_LogOutSc = 912
End Enum
