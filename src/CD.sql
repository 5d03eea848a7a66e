-- Schema of the car-park database CD: the tables that the DataSet1 table adapters read.
-- One statement per table, plain SQL Server types. Columns that no query needs are left out.
-- Member records are flagged in their log tables (IsMember = 1), discount records given over the
-- network in DisCountLog (IsNet = 1). A NULL flag counts as 0.

-- Parking spaces (CarSpaceTableAdapter).
CREATE TABLE CarSpace (
    TotalSpace int NOT NULL PRIMARY KEY,
    NormalUse int NOT NULL,
    MemberUse int NOT NULL,
    HoldSpace int NOT NULL,
    Area1 int NOT NULL,
    Area2 int NOT NULL,
    Area3 int NOT NULL,
    Area4 int NOT NULL,
    Area5 int NOT NULL
);

-- Cash put into the cash box (CashBoxLogTableAdapter).
CREATE TABLE CashBoxLog (
    LogSN decimal(18,0) IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    UserID varchar(20) NOT NULL,
    Money decimal(10,2),
    UserName nchar(20),
    CheckDone bit NOT NULL
);

-- Parking records, one per paid stay: FinalData and all FinalData_* statistics.
CREATE TABLE FinalData (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    CardID varchar(20),
    CarNo nvarchar(20),
    ParkMode nvarchar(20),
    InTime datetime,
    PayTime datetime,
    Money decimal(10,2),
    Remark nvarchar(50)
);

-- Closing (shift end) records: FinalCheck.
CREATE TABLE FinalCheck (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    CheckTime datetime,
    CheckMode nvarchar(20),
    UserID varchar(20),
    UserName nvarchar(20),
    CarCount int,
    Money decimal(10,2)
);

-- Member parking records: MemberLog, MemberLogSc.
CREATE TABLE MemberLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    MemberID varchar(20),
    MemberName nvarchar(20),
    CarNo nvarchar(20),
    ParkMode nvarchar(20),
    InTime datetime,
    OutTime datetime
);

-- Card users of the car park: UserData.
CREATE TABLE UserData (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    UserID varchar(20),
    UserName nvarchar(20),
    CarNo nvarchar(20),
    UserMode nvarchar(20),
    StartDate datetime,
    EndDate datetime,
    PhotoPath nvarchar(200)
);

-- Members: UserInfo1.
CREATE TABLE UserInfo (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    MemberID varchar(20),
    MemberName nvarchar(20),
    CarNo nvarchar(20),
    Tel varchar(20),
    ParkMode nvarchar(20),
    StartDate datetime,
    EndDate datetime
);

-- Illegal card records: UnLegal.
CREATE TABLE UnLegal (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    UserID varchar(20),
    CarNo nvarchar(20),
    MachineNo varchar(10),
    Reason nvarchar(50)
);

-- Coin refunds: CoinLog (IsMember 0), CoinLog31 (IsMember 1).
CREATE TABLE CoinLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    UserID varchar(20),
    CodeID varchar(20),
    MachineNo varchar(10),
    Money decimal(10,2),
    IsMember bit
);

-- Coins and notes put in: InsertCoinLog (IsMember 0), InsertCoinLog31 and InsertCoinLog3 (IsMember 1).
CREATE TABLE InsertCoinLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    InMode nvarchar(20),
    UserID varchar(20),
    MachineNo varchar(10),
    Money decimal(10,2),
    IsMember bit
);

-- Coin supply (refill) records: SupplyCoinLog.
CREATE TABLE SupplyCoinLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    SupplyMode nvarchar(20),
    UserID varchar(20),
    MachineNo varchar(10),
    Money decimal(10,2)
);

-- Paper invoices: InvoiceData, InvoiceData1, Invoice_ByMonth.
CREATE TABLE InvoiceData (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    InvoiceNo varchar(10),
    InvoiceTime datetime,
    BuyerID varchar(10),
    CarNo nvarchar(20),
    Money decimal(10,2)
);

-- Bank-note transactions: PaperMoneyLog (IsMember 0), PaperMoneyLog3 (IsMember 1).
CREATE TABLE PaperMoneyLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    CodeID varchar(20),
    MachineNo varchar(10),
    Money decimal(10,2),
    IsMember bit
);

-- Remote operations: RemoteLog.
CREATE TABLE RemoteLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    UserID varchar(20),
    MachineNo varchar(10),
    Operation nvarchar(50)
);

-- Discount hours: DisCountLog (IsNet 0), DisCountLog_Net (IsNet 1).
CREATE TABLE DisCountLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    CodeID varchar(20),
    CardID varchar(20),
    CarNo nvarchar(20),
    DisHours decimal(6,2),
    IsNet bit
);

-- Discount amounts (tokens): TokenMoneyLog.
CREATE TABLE TokenMoneyLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    CodeID varchar(20),
    CardID varchar(20),
    Money decimal(10,2)
);

-- E-invoices issued: EInvoiceLog, EInvoiceLog_ByMonth, EInvoice_ByDay_ByMoney.
CREATE TABLE EInvoiceLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    InvoiceNo varchar(10),
    RandomNo varchar(4),
    BuyerID varchar(10),
    CarrierID varchar(64),
    Money decimal(10,2)
);

-- E-invoices that failed: EInvoice_ErrLog.
CREATE TABLE EInvoice_ErrLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    InvoiceNo varchar(10),
    Money decimal(10,2),
    ErrCode varchar(20),
    ErrMsg nvarchar(200)
);

-- E-invoice number tracks per invoice period: EInvoiceInfo.
CREATE TABLE EInvoiceInfo (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    InvPeriod varchar(10),
    TrackNo varchar(2),
    StartNo varchar(8),
    EndNo varchar(8),
    NextNo varchar(8),
    UpdateTime datetime
);

-- Fee records: CostLog.
CREATE TABLE CostLog (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    UserID varchar(20),
    CarNo nvarchar(20),
    CostItem nvarchar(50),
    Money decimal(10,2)
);

-- Free-space readings: SurplusData.
CREATE TABLE SurplusData (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    TotalSpace int,
    UsedSpace int,
    SurplusSpace int
);

-- Plate to e-tag history: Plate_In_Log.
CREATE TABLE Plate_In_Log (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    CarNo nvarchar(20),
    ETagID varchar(30)
);

-- E-invoice discounts given by stores: EI_Discount_Single, EI_Discount_Mutile, EI_Discount_Mutile_All.
CREATE TABLE EI_Discount (
    LogSN int IDENTITY(1,1) PRIMARY KEY,
    LogTime datetime,
    StoreID varchar(20),
    StoreName nvarchar(50),
    InvoiceNo varchar(10),
    InvoiceMoney decimal(10,2),
    DisMoney decimal(10,2)
);
