Partial Class frmCPLogAll
    Inherits System.Windows.Forms.Form

    '注意: 以下為 Windows Form 設計工具所需的程序。
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CrystalReport_EInvoiceInfo1 = New GalneNia.CrystalReport_EInvoiceInfo()
        Me.CrystalReport_EInvoice_ErrLog1 = New GalneNia.CrystalReport_EInvoice_ErrLog()
        Me.CrystalReport_EInvoiceByMonth1 = New GalneNia.CrystalReport_EInvoiceByMonth()
        Me.CrystalReport_UserInfo1 = New GalneNia.CrystalReport_UserInfo()
        Me.CrystalReport_CoinLog1 = New GalneNia.CrystalReport_CoinLog()
        Me.CrystalReport_DisCountLog1 = New GalneNia.CrystalReport_DisCountLog()
        Me.CrystalReport_FinalCheck1 = New GalneNia.CrystalReport_FinalCheck()
        Me.CrystalReport_FinalData_LogIn_Sc1 = New GalneNia.CrystalReport_FinalData_LogIn_Sc()
        Me.CrystalReport_FinalData_UseTime_Cs1 = New GalneNia.CrystalReport_FinalData_UseTime_Cs()
        Me.CrystalReport_FinalDate_ByDay1 = New GalneNia.CrystalReport_FinalDate_ByDay()
        Me.CrystalReport_FinalDate_ByDay_ByMode1 = New GalneNia.CrystalReport_FinalDate_ByDay_ByMode()
        Me.CrystalReport_FinalDate_ByMode_Total1 = New GalneNia.CrystalReport_FinalDate_ByMode_Total()
        Me.CrystalReport_FinalDate_ByMonth1 = New GalneNia.CrystalReport_FinalDate_ByMonth()
        Me.CrystalReport_InsertCoinLog1 = New GalneNia.CrystalReport_InsertCoinLog()
        Me.CrystalReport_Invoice1 = New GalneNia.CrystalReport_Invoice()
        Me.CrystalReport_InvoiceByDate1 = New GalneNia.CrystalReport_InvoiceByDate()
        Me.CrystalReport_InvoiceByMonth1 = New GalneNia.CrystalReport_InvoiceByMonth()
        Me.CrystalReport_MemberLog1 = New GalneNia.CrystalReport_MemberLog()
        Me.CrystalReport_MemberLogSc1 = New GalneNia.CrystalReport_MemberLogSc()
        Me.CrystalReport_PaperMoneyLog1 = New GalneNia.CrystalReport_PaperMoneyLog()
        Me.CrystalReport_ParkLogAll1 = New GalneNia.CrystalReport_ParkLogAll()
        Me.CrystalReport_ParkLogStatistics1 = New GalneNia.CrystalReport_ParkLogStatistics()
        Me.CrystalReport_RemoteLog1 = New GalneNia.CrystalReport_RemoteLog()
        Me.CrystalReport_SupplyCoinLog1 = New GalneNia.CrystalReport_SupplyCoinLog()
        Me.CrystalReport_TokenMoneyLog1 = New GalneNia.CrystalReport_TokenMoneyLog()
        Me.CrystalReport_UnLegal1 = New GalneNia.CrystalReport_UnLegal()
        Me.CrystalReport_UserData1 = New GalneNia.CrystalReport_UserData()
        Me.CrystalReport_UserData_Photo1 = New GalneNia.CrystalReport_UserData_Photo()
        Me.CrystalReport_UserDetail1 = New GalneNia.CrystalReport_UserDetail()
        Me.CrystalReport_EInvoiceLog1 = New GalneNia.CrystalReport_EInvoiceLog()
        Me.CrystalReport_FinalData_LogOut_Sc1 = New GalneNia.CrystalReport_FinalData_LogOut_Sc()
        Me.CrystalReport_EInvoice_ByDay_ByMoney1 = New GalneNia.CrystalReport_EInvoice_ByDay_ByMoney()
        Me.CrystalReport_EI_Discount_Mutile_All1 = New GalneNia.CrystalReport_EI_Discount_Mutile_All()
        Me.CrystalReport_EI_Discount_Mutile1 = New GalneNia.CrystalReport_EI_Discount_Mutile()
        Me.CrystalReport_EI_Discount_Single1 = New GalneNia.CrystalReport_EI_Discount_Single()
        Me.CrystalReport_Plate_In_Log1 = New GalneNia.CrystalReport_Plate_In_Log()
        Me.CrystalReport_DisCountLog_Net1 = New GalneNia.CrystalReport_DisCountLog_Net()
        Me.CrystalReport_SurplusData1 = New GalneNia.CrystalReport_SurplusData()
        Me.CrystalReport_CostLog1 = New GalneNia.CrystalReport_CostLog()
        Me.DataSet1 = New GalneNia.DataSet1()
        Me.CarSpaceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CarSpaceTableAdapter = New GalneNia.DataSet1TableAdapters.CarSpaceTableAdapter()
        Me.TableAdapterManager = New GalneNia.DataSet1TableAdapters.TableAdapterManager()
        Me.ClientDataTableAdapter = New GalneNia.DataSet1TableAdapters.ClientDataTableAdapter()
        Me.CoinLogTableAdapter = New GalneNia.DataSet1TableAdapters.CoinLogTableAdapter()
        Me.DayMoneyTableAdapter = New GalneNia.DataSet1TableAdapters.DayMoneyTableAdapter()
        Me.DisCountLogTableAdapter = New GalneNia.DataSet1TableAdapters.DisCountLogTableAdapter()
        Me.FinalCheckTableAdapter = New GalneNia.DataSet1TableAdapters.FinalCheckTableAdapter()
        Me.InsertCoinLogTableAdapter = New GalneNia.DataSet1TableAdapters.InsertCoinLogTableAdapter()
        Me.InvoiceDataTableAdapter = New GalneNia.DataSet1TableAdapters.InvoiceDataTableAdapter()
        Me.RemoteLogTableAdapter = New GalneNia.DataSet1TableAdapters.RemoteLogTableAdapter()
        Me.SpecialDayTableAdapter = New GalneNia.DataSet1TableAdapters.SpecialDayTableAdapter()
        Me.SupplyCoinLogTableAdapter = New GalneNia.DataSet1TableAdapters.SupplyCoinLogTableAdapter()
        Me.TokenMoneyLogTableAdapter = New GalneNia.DataSet1TableAdapters.TokenMoneyLogTableAdapter()
        Me.UnLegalTableAdapter = New GalneNia.DataSet1TableAdapters.UnLegalTableAdapter()
        Me.UserDataTableAdapter = New GalneNia.DataSet1TableAdapters.UserDataTableAdapter()
        Me.UserInfo1TableAdapter = New GalneNia.DataSet1TableAdapters.UserInfo1TableAdapter()
        Me.UserInfoTableAdapter = New GalneNia.DataSet1TableAdapters.UserInfoTableAdapter()
        Me.ClientDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoinLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DayMoneyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DisCountLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalCheckBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalDataTableAdapter = New GalneNia.DataSet1TableAdapters.FinalDataTableAdapter()
        Me.FinalData_ByDayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_ByDayTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_ByDayTableAdapter()
        Me.FinalData_ByDay_ByModeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_ByDay_ByModeTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_ByDay_ByModeTableAdapter()
        Me.FinalData_ByModeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_ByModeTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_ByModeTableAdapter()
        Me.FinalData_ByMonthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_ByMonthTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_ByMonthTableAdapter()
        Me.FinalData_InTime_CsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_InTime_CsTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_InTime_CsTableAdapter()
        Me.FinalData_UseTime_CsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_UseTime_CsTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_UseTime_CsTableAdapter()
        Me.FinalDataScBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalDataScTableAdapter = New GalneNia.DataSet1TableAdapters.FinalDataScTableAdapter()
        Me.InsertCoinLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Invoice_ByMonthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Invoice_ByMonthTableAdapter = New GalneNia.DataSet1TableAdapters.Invoice_ByMonthTableAdapter()
        Me.InvoiceDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InvoiceData1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InvoiceData1TableAdapter = New GalneNia.DataSet1TableAdapters.InvoiceData1TableAdapter()
        Me.MemberLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MemberLogTableAdapter = New GalneNia.DataSet1TableAdapters.MemberLogTableAdapter()
        Me.MemberLogScBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MemberLogScTableAdapter = New GalneNia.DataSet1TableAdapters.MemberLogScTableAdapter()
        Me.PaperMoneyLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaperMoneyLogTableAdapter = New GalneNia.DataSet1TableAdapters.PaperMoneyLogTableAdapter()
        Me.RemoteLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SpecialDayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SupplyCoinLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TokenMoneyLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UnLegalBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UserDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UserInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.UserInfo1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoiceLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoiceLogTableAdapter = New GalneNia.DataSet1TableAdapters.EInvoiceLogTableAdapter()
        Me.EInvoiceLog_ByMonthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoiceLog_ByMonthTableAdapter = New GalneNia.DataSet1TableAdapters.EInvoiceLog_ByMonthTableAdapter()
        Me.EInvoice_ErrLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoice_ErrLogTableAdapter = New GalneNia.DataSet1TableAdapters.EInvoice_ErrLogTableAdapter()
        Me.EInvoiceInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoiceInfoTableAdapter = New GalneNia.DataSet1TableAdapters.EInvoiceInfoTableAdapter()
        Me.CostLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CostLogTableAdapter = New GalneNia.DataSet1TableAdapters.CostLogTableAdapter()
        Me.SurplusDataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SurplusDataTableAdapter = New GalneNia.DataSet1TableAdapters.SurplusDataTableAdapter()
        Me.DisCountLog_NetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DisCountLog_NetTableAdapter = New GalneNia.DataSet1TableAdapters.DisCountLog_NetTableAdapter()
        Me.Plate_In_LogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Plate_In_LogTableAdapter = New GalneNia.DataSet1TableAdapters.Plate_In_LogTableAdapter()
        Me.EI_Discount_SingleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EI_Discount_SingleTableAdapter = New GalneNia.DataSet1TableAdapters.EI_Discount_SingleTableAdapter()
        Me.EI_Discount_MutileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EI_Discount_MutileTableAdapter = New GalneNia.DataSet1TableAdapters.EI_Discount_MutileTableAdapter()
        Me.EI_Discount_Mutile_AllBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EI_Discount_Mutile_AllTableAdapter = New GalneNia.DataSet1TableAdapters.EI_Discount_Mutile_AllTableAdapter()
        Me.EInvoice_ByDay_ByMoneyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EInvoice_ByDay_ByMoneyTableAdapter = New GalneNia.DataSet1TableAdapters.EInvoice_ByDay_ByMoneyTableAdapter()
        Me.FinalData_PayTime_CsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FinalData_PayTime_CsTableAdapter = New GalneNia.DataSet1TableAdapters.FinalData_PayTime_CsTableAdapter()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer()
        Me.CrystalReport_PaperMoneyLog31 = New GalneNia.CrystalReport_PaperMoneyLog31()
        Me.CrystalReport_CashToBox1 = New GalneNia.CrystalReport_CashToBox()
        Me.CashBoxLogBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CashBoxLogTableAdapter = New GalneNia.DataSet1TableAdapters.CashBoxLogTableAdapter()
        Me.CoinLog31BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CoinLog31TableAdapter = New GalneNia.DataSet1TableAdapters.CoinLog31TableAdapter()
        Me.InsertCoinLog3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InsertCoinLog3TableAdapter = New GalneNia.DataSet1TableAdapters.InsertCoinLog3TableAdapter()
        Me.PaperMoneyLog3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PaperMoneyLog3TableAdapter = New GalneNia.DataSet1TableAdapters.PaperMoneyLog3TableAdapter()
        Me.CrystalReport_CoinLog31 = New GalneNia.CrystalReport_CoinLog31()
        Me.CrystalReport_InsertCoinLog3 = New GalneNia.CrystalReport_InsertCoinLog3()
        Me.InsertCoinLog31BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.InsertCoinLog31TableAdapter = New GalneNia.DataSet1TableAdapters.InsertCoinLog31TableAdapter()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CarSpaceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoinLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DayMoneyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisCountLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalCheckBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_ByDayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_ByDay_ByModeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_ByModeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_InTime_CsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_UseTime_CsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalDataScBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertCoinLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Invoice_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InvoiceData1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemberLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemberLogScBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaperMoneyLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemoteLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpecialDayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplyCoinLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TokenMoneyLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnLegalBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserInfo1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EInvoiceLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EInvoiceLog_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EInvoice_ErrLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EInvoiceInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CostLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SurplusDataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisCountLog_NetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Plate_In_LogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EI_Discount_SingleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EI_Discount_MutileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EI_Discount_Mutile_AllBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EInvoice_ByDay_ByMoneyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalData_PayTime_CsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashBoxLogBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoinLog31BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertCoinLog3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaperMoneyLog3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InsertCoinLog31BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "DataSet1"
        Me.DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CarSpaceBindingSource
        '
        Me.CarSpaceBindingSource.DataMember = "CarSpace"
        Me.CarSpaceBindingSource.DataSource = Me.DataSet1
        '
        'CarSpaceTableAdapter
        '
        Me.CarSpaceTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.CarSpaceTableAdapter = Me.CarSpaceTableAdapter
        Me.TableAdapterManager.CashBoxLogTableAdapter = Nothing
        Me.TableAdapterManager.ClientDataTableAdapter = Me.ClientDataTableAdapter
        Me.TableAdapterManager.CoinLog31TableAdapter = Nothing
        Me.TableAdapterManager.CoinLog3TableAdapter = Nothing
        Me.TableAdapterManager.CoinLogTableAdapter = Me.CoinLogTableAdapter
        Me.TableAdapterManager.CostLogTableAdapter = Nothing
        Me.TableAdapterManager.DayMoneyTableAdapter = Me.DayMoneyTableAdapter
        Me.TableAdapterManager.DisCountLogTableAdapter = Me.DisCountLogTableAdapter
        Me.TableAdapterManager.EInvoice_ErrLogTableAdapter = Nothing
        Me.TableAdapterManager.EInvoiceInfoTableAdapter = Nothing
        Me.TableAdapterManager.EInvoiceLogTableAdapter = Nothing
        Me.TableAdapterManager.FinalCheckTableAdapter = Me.FinalCheckTableAdapter
        Me.TableAdapterManager.InsertCoinLog3TableAdapter = Nothing
        Me.TableAdapterManager.InsertCoinLogTableAdapter = Me.InsertCoinLogTableAdapter
        Me.TableAdapterManager.InvoiceDataTableAdapter = Me.InvoiceDataTableAdapter
        Me.TableAdapterManager.PaperMoneyLog3TableAdapter = Nothing
        Me.TableAdapterManager.Plate_In_LogTableAdapter = Nothing
        Me.TableAdapterManager.RemoteLogTableAdapter = Me.RemoteLogTableAdapter
        Me.TableAdapterManager.SpecialDayTableAdapter = Me.SpecialDayTableAdapter
        Me.TableAdapterManager.SupplyCoinLogTableAdapter = Me.SupplyCoinLogTableAdapter
        Me.TableAdapterManager.SurplusDataTableAdapter = Nothing
        Me.TableAdapterManager.TokenMoneyLogTableAdapter = Me.TokenMoneyLogTableAdapter
        Me.TableAdapterManager.UnLegalTableAdapter = Me.UnLegalTableAdapter
        Me.TableAdapterManager.UpdateOrder = GalneNia.DataSet1TableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.UserDataTableAdapter = Me.UserDataTableAdapter
        Me.TableAdapterManager.UserInfo1TableAdapter = Me.UserInfo1TableAdapter
        Me.TableAdapterManager.UserInfoTableAdapter = Me.UserInfoTableAdapter
        '
        'ClientDataTableAdapter
        '
        Me.ClientDataTableAdapter.ClearBeforeFill = True
        '
        'CoinLogTableAdapter
        '
        Me.CoinLogTableAdapter.ClearBeforeFill = True
        '
        'DayMoneyTableAdapter
        '
        Me.DayMoneyTableAdapter.ClearBeforeFill = True
        '
        'DisCountLogTableAdapter
        '
        Me.DisCountLogTableAdapter.ClearBeforeFill = True
        '
        'FinalCheckTableAdapter
        '
        Me.FinalCheckTableAdapter.ClearBeforeFill = True
        '
        'InsertCoinLogTableAdapter
        '
        Me.InsertCoinLogTableAdapter.ClearBeforeFill = True
        '
        'InvoiceDataTableAdapter
        '
        Me.InvoiceDataTableAdapter.ClearBeforeFill = True
        '
        'RemoteLogTableAdapter
        '
        Me.RemoteLogTableAdapter.ClearBeforeFill = True
        '
        'SpecialDayTableAdapter
        '
        Me.SpecialDayTableAdapter.ClearBeforeFill = True
        '
        'SupplyCoinLogTableAdapter
        '
        Me.SupplyCoinLogTableAdapter.ClearBeforeFill = True
        '
        'TokenMoneyLogTableAdapter
        '
        Me.TokenMoneyLogTableAdapter.ClearBeforeFill = True
        '
        'UnLegalTableAdapter
        '
        Me.UnLegalTableAdapter.ClearBeforeFill = True
        '
        'UserDataTableAdapter
        '
        Me.UserDataTableAdapter.ClearBeforeFill = True
        '
        'UserInfo1TableAdapter
        '
        Me.UserInfo1TableAdapter.ClearBeforeFill = True
        '
        'UserInfoTableAdapter
        '
        Me.UserInfoTableAdapter.ClearBeforeFill = True
        '
        'ClientDataBindingSource
        '
        Me.ClientDataBindingSource.DataMember = "ClientData"
        Me.ClientDataBindingSource.DataSource = Me.DataSet1
        '
        'CoinLogBindingSource
        '
        Me.CoinLogBindingSource.DataMember = "CoinLog"
        Me.CoinLogBindingSource.DataSource = Me.DataSet1
        '
        'DayMoneyBindingSource
        '
        Me.DayMoneyBindingSource.DataMember = "DayMoney"
        Me.DayMoneyBindingSource.DataSource = Me.DataSet1
        '
        'DisCountLogBindingSource
        '
        Me.DisCountLogBindingSource.DataMember = "DisCountLog"
        Me.DisCountLogBindingSource.DataSource = Me.DataSet1
        '
        'FinalCheckBindingSource
        '
        Me.FinalCheckBindingSource.DataMember = "FinalCheck"
        Me.FinalCheckBindingSource.DataSource = Me.DataSet1
        '
        'FinalDataBindingSource
        '
        Me.FinalDataBindingSource.DataMember = "FinalData"
        Me.FinalDataBindingSource.DataSource = Me.DataSet1
        '
        'FinalDataTableAdapter
        '
        Me.FinalDataTableAdapter.ClearBeforeFill = True
        '
        'FinalData_ByDayBindingSource
        '
        Me.FinalData_ByDayBindingSource.DataMember = "FinalData_ByDay"
        Me.FinalData_ByDayBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_ByDayTableAdapter
        '
        Me.FinalData_ByDayTableAdapter.ClearBeforeFill = True
        '
        'FinalData_ByDay_ByModeBindingSource
        '
        Me.FinalData_ByDay_ByModeBindingSource.DataMember = "FinalData_ByDay_ByMode"
        Me.FinalData_ByDay_ByModeBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_ByDay_ByModeTableAdapter
        '
        Me.FinalData_ByDay_ByModeTableAdapter.ClearBeforeFill = True
        '
        'FinalData_ByModeBindingSource
        '
        Me.FinalData_ByModeBindingSource.DataMember = "FinalData_ByMode"
        Me.FinalData_ByModeBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_ByModeTableAdapter
        '
        Me.FinalData_ByModeTableAdapter.ClearBeforeFill = True
        '
        'FinalData_ByMonthBindingSource
        '
        Me.FinalData_ByMonthBindingSource.DataMember = "FinalData_ByMonth"
        Me.FinalData_ByMonthBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_ByMonthTableAdapter
        '
        Me.FinalData_ByMonthTableAdapter.ClearBeforeFill = True
        '
        'FinalData_InTime_CsBindingSource
        '
        Me.FinalData_InTime_CsBindingSource.DataMember = "FinalData_InTime_Cs"
        Me.FinalData_InTime_CsBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_InTime_CsTableAdapter
        '
        Me.FinalData_InTime_CsTableAdapter.ClearBeforeFill = True
        '
        'FinalData_UseTime_CsBindingSource
        '
        Me.FinalData_UseTime_CsBindingSource.DataMember = "FinalData_UseTime_Cs"
        Me.FinalData_UseTime_CsBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_UseTime_CsTableAdapter
        '
        Me.FinalData_UseTime_CsTableAdapter.ClearBeforeFill = True
        '
        'FinalDataScBindingSource
        '
        Me.FinalDataScBindingSource.DataMember = "FinalDataSc"
        Me.FinalDataScBindingSource.DataSource = Me.DataSet1
        '
        'FinalDataScTableAdapter
        '
        Me.FinalDataScTableAdapter.ClearBeforeFill = True
        '
        'InsertCoinLogBindingSource
        '
        Me.InsertCoinLogBindingSource.DataMember = "InsertCoinLog"
        Me.InsertCoinLogBindingSource.DataSource = Me.DataSet1
        '
        'Invoice_ByMonthBindingSource
        '
        Me.Invoice_ByMonthBindingSource.DataMember = "Invoice_ByMonth"
        Me.Invoice_ByMonthBindingSource.DataSource = Me.DataSet1
        '
        'Invoice_ByMonthTableAdapter
        '
        Me.Invoice_ByMonthTableAdapter.ClearBeforeFill = True
        '
        'InvoiceDataBindingSource
        '
        Me.InvoiceDataBindingSource.DataMember = "InvoiceData"
        Me.InvoiceDataBindingSource.DataSource = Me.DataSet1
        '
        'InvoiceData1BindingSource
        '
        Me.InvoiceData1BindingSource.DataMember = "InvoiceData1"
        Me.InvoiceData1BindingSource.DataSource = Me.DataSet1
        '
        'InvoiceData1TableAdapter
        '
        Me.InvoiceData1TableAdapter.ClearBeforeFill = True
        '
        'MemberLogBindingSource
        '
        Me.MemberLogBindingSource.DataMember = "MemberLog"
        Me.MemberLogBindingSource.DataSource = Me.DataSet1
        '
        'MemberLogTableAdapter
        '
        Me.MemberLogTableAdapter.ClearBeforeFill = True
        '
        'MemberLogScBindingSource
        '
        Me.MemberLogScBindingSource.DataMember = "MemberLogSc"
        Me.MemberLogScBindingSource.DataSource = Me.DataSet1
        '
        'MemberLogScTableAdapter
        '
        Me.MemberLogScTableAdapter.ClearBeforeFill = True
        '
        'PaperMoneyLogBindingSource
        '
        Me.PaperMoneyLogBindingSource.DataMember = "PaperMoneyLog"
        Me.PaperMoneyLogBindingSource.DataSource = Me.DataSet1
        '
        'PaperMoneyLogTableAdapter
        '
        Me.PaperMoneyLogTableAdapter.ClearBeforeFill = True
        '
        'RemoteLogBindingSource
        '
        Me.RemoteLogBindingSource.DataMember = "RemoteLog"
        Me.RemoteLogBindingSource.DataSource = Me.DataSet1
        '
        'SpecialDayBindingSource
        '
        Me.SpecialDayBindingSource.DataMember = "SpecialDay"
        Me.SpecialDayBindingSource.DataSource = Me.DataSet1
        '
        'SupplyCoinLogBindingSource
        '
        Me.SupplyCoinLogBindingSource.DataMember = "SupplyCoinLog"
        Me.SupplyCoinLogBindingSource.DataSource = Me.DataSet1
        '
        'TokenMoneyLogBindingSource
        '
        Me.TokenMoneyLogBindingSource.DataMember = "TokenMoneyLog"
        Me.TokenMoneyLogBindingSource.DataSource = Me.DataSet1
        '
        'UnLegalBindingSource
        '
        Me.UnLegalBindingSource.DataMember = "UnLegal"
        Me.UnLegalBindingSource.DataSource = Me.DataSet1
        '
        'UserDataBindingSource
        '
        Me.UserDataBindingSource.DataMember = "UserData"
        Me.UserDataBindingSource.DataSource = Me.DataSet1
        '
        'UserInfoBindingSource
        '
        Me.UserInfoBindingSource.DataMember = "UserInfo"
        Me.UserInfoBindingSource.DataSource = Me.DataSet1
        '
        'UserInfo1BindingSource
        '
        Me.UserInfo1BindingSource.DataMember = "UserInfo1"
        Me.UserInfo1BindingSource.DataSource = Me.DataSet1
        '
        'EInvoiceLogBindingSource
        '
        Me.EInvoiceLogBindingSource.DataMember = "EInvoiceLog"
        Me.EInvoiceLogBindingSource.DataSource = Me.DataSet1
        '
        'EInvoiceLogTableAdapter
        '
        Me.EInvoiceLogTableAdapter.ClearBeforeFill = True
        '
        'EInvoiceLog_ByMonthBindingSource
        '
        Me.EInvoiceLog_ByMonthBindingSource.DataMember = "EInvoiceLog_ByMonth"
        Me.EInvoiceLog_ByMonthBindingSource.DataSource = Me.DataSet1
        '
        'EInvoiceLog_ByMonthTableAdapter
        '
        Me.EInvoiceLog_ByMonthTableAdapter.ClearBeforeFill = True
        '
        'EInvoice_ErrLogBindingSource
        '
        Me.EInvoice_ErrLogBindingSource.DataMember = "EInvoice_ErrLog"
        Me.EInvoice_ErrLogBindingSource.DataSource = Me.DataSet1
        '
        'EInvoice_ErrLogTableAdapter
        '
        Me.EInvoice_ErrLogTableAdapter.ClearBeforeFill = True
        '
        'EInvoiceInfoBindingSource
        '
        Me.EInvoiceInfoBindingSource.DataMember = "EInvoiceInfo"
        Me.EInvoiceInfoBindingSource.DataSource = Me.DataSet1
        '
        'EInvoiceInfoTableAdapter
        '
        Me.EInvoiceInfoTableAdapter.ClearBeforeFill = True
        '
        'CostLogBindingSource
        '
        Me.CostLogBindingSource.DataMember = "CostLog"
        Me.CostLogBindingSource.DataSource = Me.DataSet1
        '
        'CostLogTableAdapter
        '
        Me.CostLogTableAdapter.ClearBeforeFill = True
        '
        'SurplusDataBindingSource
        '
        Me.SurplusDataBindingSource.DataMember = "SurplusData"
        Me.SurplusDataBindingSource.DataSource = Me.DataSet1
        '
        'SurplusDataTableAdapter
        '
        Me.SurplusDataTableAdapter.ClearBeforeFill = True
        '
        'DisCountLog_NetBindingSource
        '
        Me.DisCountLog_NetBindingSource.DataMember = "DisCountLog_Net"
        Me.DisCountLog_NetBindingSource.DataSource = Me.DataSet1
        '
        'DisCountLog_NetTableAdapter
        '
        Me.DisCountLog_NetTableAdapter.ClearBeforeFill = True
        '
        'Plate_In_LogBindingSource
        '
        Me.Plate_In_LogBindingSource.DataMember = "Plate_In_Log"
        Me.Plate_In_LogBindingSource.DataSource = Me.DataSet1
        '
        'Plate_In_LogTableAdapter
        '
        Me.Plate_In_LogTableAdapter.ClearBeforeFill = True
        '
        'EI_Discount_SingleBindingSource
        '
        Me.EI_Discount_SingleBindingSource.DataMember = "EI_Discount_Single"
        Me.EI_Discount_SingleBindingSource.DataSource = Me.DataSet1
        '
        'EI_Discount_SingleTableAdapter
        '
        Me.EI_Discount_SingleTableAdapter.ClearBeforeFill = True
        '
        'EI_Discount_MutileBindingSource
        '
        Me.EI_Discount_MutileBindingSource.DataMember = "EI_Discount_Mutile"
        Me.EI_Discount_MutileBindingSource.DataSource = Me.DataSet1
        '
        'EI_Discount_MutileTableAdapter
        '
        Me.EI_Discount_MutileTableAdapter.ClearBeforeFill = True
        '
        'EI_Discount_Mutile_AllBindingSource
        '
        Me.EI_Discount_Mutile_AllBindingSource.DataMember = "EI_Discount_Mutile_All"
        Me.EI_Discount_Mutile_AllBindingSource.DataSource = Me.DataSet1
        '
        'EI_Discount_Mutile_AllTableAdapter
        '
        Me.EI_Discount_Mutile_AllTableAdapter.ClearBeforeFill = True
        '
        'EInvoice_ByDay_ByMoneyBindingSource
        '
        Me.EInvoice_ByDay_ByMoneyBindingSource.DataMember = "EInvoice_ByDay_ByMoney"
        Me.EInvoice_ByDay_ByMoneyBindingSource.DataSource = Me.DataSet1
        '
        'EInvoice_ByDay_ByMoneyTableAdapter
        '
        Me.EInvoice_ByDay_ByMoneyTableAdapter.ClearBeforeFill = True
        '
        'FinalData_PayTime_CsBindingSource
        '
        Me.FinalData_PayTime_CsBindingSource.DataMember = "FinalData_PayTime_Cs"
        Me.FinalData_PayTime_CsBindingSource.DataSource = Me.DataSet1
        '
        'FinalData_PayTime_CsTableAdapter
        '
        Me.FinalData_PayTime_CsTableAdapter.ClearBeforeFill = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = 0
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ReportSource = Me.CrystalReport_PaperMoneyLog31
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(742, 785)
        Me.CrystalReportViewer1.TabIndex = 0
        '
        'CashBoxLogBindingSource
        '
        Me.CashBoxLogBindingSource.DataMember = "CashBoxLog"
        Me.CashBoxLogBindingSource.DataSource = Me.DataSet1
        '
        'CashBoxLogTableAdapter
        '
        Me.CashBoxLogTableAdapter.ClearBeforeFill = True
        '
        'CoinLog31BindingSource
        '
        Me.CoinLog31BindingSource.DataSource = Me.DataSet1
        Me.CoinLog31BindingSource.Position = 0
        '
        'CoinLog31TableAdapter
        '
        Me.CoinLog31TableAdapter.ClearBeforeFill = True
        '
        'InsertCoinLog3BindingSource
        '
        Me.InsertCoinLog3BindingSource.DataSource = Me.DataSet1
        Me.InsertCoinLog3BindingSource.Position = 0
        '
        'InsertCoinLog3TableAdapter
        '
        Me.InsertCoinLog3TableAdapter.ClearBeforeFill = True
        '
        'PaperMoneyLog3BindingSource
        '
        Me.PaperMoneyLog3BindingSource.DataSource = Me.DataSet1
        Me.PaperMoneyLog3BindingSource.Position = 0
        '
        'PaperMoneyLog3TableAdapter
        '
        Me.PaperMoneyLog3TableAdapter.ClearBeforeFill = True
        '
        'InsertCoinLog31BindingSource
        '
        Me.InsertCoinLog31BindingSource.DataSource = Me.DataSet1
        Me.InsertCoinLog31BindingSource.Position = 0
        '
        'InsertCoinLog31TableAdapter
        '
        Me.InsertCoinLog31TableAdapter.ClearBeforeFill = True
        '
        'frmCPLogAll
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(742, 785)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "frmCPLogAll"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "報表查詢結果"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CarSpaceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoinLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DayMoneyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisCountLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalCheckBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_ByDayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_ByDay_ByModeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_ByModeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_InTime_CsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_UseTime_CsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalDataScBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsertCoinLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Invoice_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InvoiceData1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemberLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemberLogScBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaperMoneyLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemoteLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpecialDayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplyCoinLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TokenMoneyLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnLegalBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserInfo1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EInvoiceLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EInvoiceLog_ByMonthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EInvoice_ErrLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EInvoiceInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CostLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SurplusDataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisCountLog_NetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Plate_In_LogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EI_Discount_SingleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EI_Discount_MutileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EI_Discount_Mutile_AllBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EInvoice_ByDay_ByMoneyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalData_PayTime_CsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashBoxLogBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoinLog31BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsertCoinLog3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaperMoneyLog3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InsertCoinLog31BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
