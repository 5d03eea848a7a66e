-- Seed rows on both sides of each report's filters; the filters in the tests select 2026/01/10 - 2026/01/20.
INSERT INTO FinalData (CardID, CarNo, ParkMode, InTime, PayTime, Money, Remark) VALUES
 ('C1', 'FD-A', 'TEMP', '2026-01-10 07:00:00', '2026-01-10 08:00:00', 100, NULL),
 ('C2', 'FD-B', 'TEMP', '2026-01-20 20:00:00', '2026-01-20 23:00:00', 50, '遞補資料'),
 ('C3', 'FD-C', 'MONTH', '2026-01-15 09:00:00', '2026-01-15 12:30:00', 200, NULL),
 ('C4', 'FD-D', 'TEMP', '2026-01-09 20:00:00', '2026-01-09 23:00:00', 100, NULL),
 ('C5', 'FD-E', 'TEMP', '2026-01-21 00:30:00', '2026-01-21 01:00:00', 100, NULL),
 ('C6', 'FD-F', 'TEMP', '2026-01-12 10:00:00', '2026-01-12 10:30:00', 10, NULL),
 ('C7', 'FD-G', 'TEMP', '2026-01-09 22:00:00', '2026-01-10 01:00:00', 30, NULL),
 ('C8', 'FD-H', 'TEMP', '2026-01-14 08:00:00', '2026-01-14 13:00:00', 300, NULL),
 ('C9', 'FD-I', 'TEMP', '2026-01-16 10:00:00', '2026-01-16 13:30:00', 80, NULL);
INSERT INTO FinalCheck (CheckTime, CheckMode, UserID, UserName, CarCount, Money) VALUES
 ('2026-01-10 08:00:00', 'DAY', 'FC-A', 'A', 1, 1), ('2026-01-20 23:00:00', 'DAY', 'FC-B', 'B', 1, 1),
 ('2026-01-15 08:00:00', 'SHIFT', 'FC-C', 'C', 1, 1), ('2026-01-09 23:00:00', 'DAY', 'FC-D', 'D', 1, 1),
 ('2026-01-21 01:00:00', 'DAY', 'FC-E', 'E', 1, 1);
INSERT INTO MemberLog (MemberID, MemberName, CarNo, ParkMode, InTime, OutTime) VALUES
 ('M01', 'Wang', 'ML-A', 'MONTH', '2026-01-10 08:00:00', NULL), ('M01', 'Wang', 'ML-B', 'MONTH', '2026-01-20 23:00:00', NULL),
 ('M02', 'Lee', 'ML-C', 'MONTH', '2026-01-15 08:00:00', NULL), ('M01', 'Wang', 'ML-D', 'TEMP', '2026-01-12 08:00:00', NULL),
 ('M01', 'Wang', 'ML-E', 'MONTH', '2026-01-09 23:00:00', NULL), ('M01', 'Wang', 'ML-F', 'MONTH', '2026-01-21 01:00:00', NULL);
INSERT INTO UserData (UserID, UserName, CarNo) VALUES ('U01', 'A', 'UD-A'), ('U02', 'B', 'UD-B'), (NULL, 'C', 'UD-C');
INSERT INTO UserInfo (MemberID, MemberName, CarNo) VALUES ('M01', 'A', 'UI-A'), ('M02', 'B', 'UI-B');
INSERT INTO UnLegal (LogTime, UserID, CarNo) VALUES
 ('2026-01-10 08:00:00', 'U', 'UL-A'), ('2026-01-20 23:00:00', 'U', 'UL-B'), ('2026-01-09 23:00:00', 'U', 'UL-C'), ('2026-01-21 01:00:00', 'U', 'UL-D');
INSERT INTO CoinLog (LogTime, UserID, CodeID, MachineNo, Money, IsMember) VALUES
 ('2026-01-10 08:00:00', 'OP1', 'C1', 'CL-A', 10, 0), ('2026-01-20 23:00:00', 'OP1', 'C1', 'CL-B', 10, NULL),
 ('2026-01-15 08:00:00', 'OP2', 'C1', 'CL-C', 10, 0), ('2026-01-09 23:00:00', 'OP1', 'C1', 'CL-D', 10, 0),
 ('2026-01-21 01:00:00', 'OP1', 'C1', 'CL-E', 10, 0), ('2026-01-15 08:00:00', 'OP1', 'C1', 'CL-F', 10, 1),
 ('2026-01-15 08:00:00', 'OP1', 'C2', 'CL-G', 10, 0), ('2026-01-09 23:00:00', 'OP1', 'C1', 'CL-H', 10, 1);
INSERT INTO InsertCoinLog (LogTime, InMode, UserID, MachineNo, Money, IsMember) VALUES
 ('2026-01-10 08:00:00', 'COIN', 'U1', 'IC-A', 10, 0), ('2026-01-20 23:00:00', 'COIN', 'U1', 'IC-B', 10, NULL),
 ('2026-01-15 08:00:00', 'NOTE', 'U1', 'IC-C', 10, 0), ('2026-01-15 08:00:00', 'COIN', 'U2', 'IC-D', 10, 0),
 ('2026-01-09 23:00:00', 'COIN', 'U1', 'IC-E', 10, 0), ('2026-01-21 01:00:00', 'COIN', 'U1', 'IC-F', 10, 0),
 ('2026-01-15 08:00:00', 'COIN', 'U1', 'IC-G', 10, 1), ('2026-01-09 23:00:00', 'COIN', 'U1', 'IC-H', 10, 1);
INSERT INTO SupplyCoinLog (LogTime, SupplyMode, UserID, MachineNo, Money) VALUES
 ('2026-01-10 08:00:00', 'S1', 'U', 'SC-A', 1), ('2026-01-20 23:00:00', 'S1', 'U', 'SC-B', 1), ('2026-01-15 08:00:00', 'S2', 'U', 'SC-C', 1),
 ('2026-01-09 23:00:00', 'S1', 'U', 'SC-D', 1), ('2026-01-21 01:00:00', 'S1', 'U', 'SC-E', 1);
INSERT INTO InvoiceData (InvoiceNo, InvoiceTime, CarNo, Money) VALUES
 ('AB00000001', '2026-01-09 23:00:00', 'IV-1', 1), ('AB00000002', '2026-01-10 08:00:00', 'IV-2', 1),
 ('AB00000003', '2026-01-20 23:00:00', 'IV-3', 1), ('AB00000004', '2026-01-21 01:00:00', 'IV-4', 1);
INSERT INTO PaperMoneyLog (LogTime, CodeID, MachineNo, Money, IsMember) VALUES
 ('2026-01-10 08:00:00', 'P1', 'PM-A', 1, 0), ('2026-01-20 23:00:00', 'P1', 'PM-B', 1, NULL), ('2026-01-15 08:00:00', 'P2', 'PM-C', 1, 0),
 ('2026-01-09 23:00:00', 'P1', 'PM-D', 1, 0), ('2026-01-21 01:00:00', 'P1', 'PM-E', 1, 0), ('2026-01-15 08:00:00', 'P1', 'PM-F', 1, 1),
 ('2026-01-15 08:00:00', 'P2', 'PM-G', 1, 1);
INSERT INTO RemoteLog (LogTime, UserID, MachineNo) VALUES
 ('2026-01-10 08:00:00', 'U', 'RL-A'), ('2026-01-20 23:00:00', 'U', 'RL-B'), ('2026-01-09 23:00:00', 'U', 'RL-C'), ('2026-01-21 01:00:00', 'U', 'RL-D');
INSERT INTO DisCountLog (LogTime, CodeID, CardID, CarNo, DisHours, IsNet) VALUES
 ('2026-01-10 08:00:00', 'D1', 'K', 'DC-A', 1, 0), ('2026-01-20 23:00:00', 'D1', 'K', 'DC-B', 1, NULL),
 ('2026-01-15 08:00:00', 'D2', 'K', 'DC-C', 1, 0), ('2026-01-09 23:00:00', 'D1', 'K', 'DC-D', 1, 0),
 ('2026-01-21 01:00:00', 'D1', 'K', 'DC-E', 1, 0), ('2026-01-15 08:00:00', 'D1', 'K', 'DC-F', 1, 1),
 ('2026-01-15 08:00:00', 'D2', 'K', 'DC-G', 1, 1);
INSERT INTO TokenMoneyLog (LogTime, CodeID, CardID, Money) VALUES
 ('2026-01-10 08:00:00', 'T1', 'TM-A', 1), ('2026-01-20 23:00:00', 'T1', 'TM-B', 1), ('2026-01-15 08:00:00', 'T2', 'TM-C', 1),
 ('2026-01-09 23:00:00', 'T1', 'TM-D', 1), ('2026-01-21 01:00:00', 'T1', 'TM-E', 1);
INSERT INTO EInvoiceLog (LogTime, InvoiceNo, CarrierID, Money) VALUES
 ('2026-01-10 08:00:00', 'EA00000001', 'EI-A', 100), ('2026-01-20 22:59:59', 'EA00000002', 'EI-B', 50),
 ('2026-01-20 23:00:00', 'EA00000003', 'EI-C', 100), ('2026-01-10 07:59:59', 'EA00000004', 'EI-D', 100),
 ('2026-01-09 23:00:00', 'EA00000005', 'EI-E', 100), ('2026-01-21 01:00:00', 'EA00000006', 'EI-F', 100),
 ('2026-01-15 12:00:00', 'EA00000007', 'EI-G', 120), ('2026-01-15 13:00:00', 'EA00000008', 'EI-H', 40);
INSERT INTO EInvoice_ErrLog (LogTime, InvoiceNo, Money, ErrCode) VALUES
 ('2026-01-10 08:00:00', 'X', 1, 'ER-A'), ('2026-01-20 23:00:00', 'X', 1, 'ER-B'), ('2026-01-09 23:00:00', 'X', 1, 'ER-C'), ('2026-01-21 01:00:00', 'X', 1, 'ER-D');
INSERT INTO EInvoiceInfo (InvPeriod, TrackNo, StartNo) VALUES ('11501', 'AA', '0'), ('11501', 'AB', '0'), ('11503', 'AC', '0');
INSERT INTO CostLog (LogTime, UserID, CarNo, Money) VALUES
 ('2026-01-10 08:00:00', 'U', 'CO-A', 1), ('2026-01-20 23:00:00', 'U', 'CO-B', 1), ('2026-01-09 23:00:00', 'U', 'CO-C', 1), ('2026-01-21 01:00:00', 'U', 'CO-D', 1);
INSERT INTO SurplusData (LogTime, TotalSpace, UsedSpace, SurplusSpace) VALUES
 ('2026-01-10 08:00:00', 901, 0, 0), ('2026-01-20 23:00:00', 902, 0, 0), ('2026-01-09 23:00:00', 903, 0, 0), ('2026-01-21 01:00:00', 904, 0, 0);
INSERT INTO Plate_In_Log (LogTime, CarNo, ETagID) VALUES ('2026-01-10 08:00:00', 'PL-A', 'E1'), ('2026-03-01 08:00:00', 'PL-B', 'E2');
INSERT INTO CashBoxLog (LogTime, UserID, Money, CheckDone) VALUES
 ('2026-01-10 08:00:00', 'CB-A', 1, 0), ('2026-01-21 22:59:59', 'CB-B', 1, 0), ('2026-01-10 07:59:59', 'CB-C', 1, 0), ('2026-01-21 23:00:00', 'CB-D', 1, 0);
INSERT INTO EI_Discount (LogTime, StoreID, StoreName, InvoiceNo, InvoiceMoney, DisMoney) VALUES
 ('2026-01-10 08:00:00', 'S1', 'Store1', 'ED-A', 100, 10), ('2026-01-20 23:00:00', 'S2', 'Store2', 'ED-B', 100, 10),
 ('2026-01-15 08:00:00', 'S1', 'Store1', 'ED-C', 100, 10), ('2026-01-09 23:00:00', 'S1', 'Store1', 'ED-D', 100, 10),
 ('2026-01-21 01:00:00', 'S2', 'Store2', 'ED-E', 100, 10);
