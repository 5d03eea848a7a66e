Imports System.IO
Imports Xunit

''' <summary>
''' Each report key run as the car park's main program runs it, against the seed rows of Seed.sql.
''' </summary>
<Collection("program")>
Public Class ReportKeyTests

    ''' <summary>
    ''' The first argument of every run; the title check expects the title line to carry it, then a
    ''' hyphen, then the report's title.
    ''' </summary>
    Public Const Prefix As String = "測試停車場"

    ''' <summary>The data lines of one table of an export: those after its "Table:" and column lines.</summary>
    Public Shared Function TableRows(ByVal text As String, ByVal table As String) As List(Of String)
        ' Lines are split on line feeds with empty entries dropped, so blank lines never count as
        ' rows of a table.
        Dim lines = text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
        ' IndexOf needs a whole line equal to the heading, and takes the first table of that name.
        Dim start = lines.IndexOf("Table: " & table)
        ' A missing table gives no rows, which AssertRows then rejects, since even an empty
        ' expectation splits into one token.
        If start < 0 Then Return New List(Of String)
        ' Skip(start + 2) passes the heading and the column line after it; rows run to the next
        ' heading or, for the last table, to the end of the text.
        Return lines.Skip(start + 2).TakeWhile(Function(l) Not l.StartsWith("Table: ")).ToList()
    End Function

    ''' <summary>Asserts that the table holds exactly one row per "|"-separated token ("," stands for a tab).</summary>
    Public Shared Sub AssertRows(ByVal text As String, ByVal table As String, ByVal rows As String)
        Dim found = TableRows(text, table)
        ' For example MONTH,1,200|TEMP,6,570 becomes two tokens: MONTH, 1 and 200 joined by tabs,
        ' and TEMP, 6 and 570 joined the same way.
        Dim expected = rows.Replace(",", vbTab).Split("|"c)
        ' The count check comes first, and its message lists the rows found, joined by slashes.
        Assert.True(expected.Length = found.Count, table & ": " & String.Join(" / ", found))
        For Each token In expected
            ' A token need only appear inside some line; it is the count check above that holds
            ' the table to as many lines as tokens.
            Assert.Contains(found, Function(l) l.Contains(token))
        Next
    End Sub

    ''' <summary>
    ''' Each case gives the report key, its filters as one space-separated string, the stem of the
    ''' file written under Report, the title that follows the prefix, the table to check and the
    ''' rows expected in it; ReMote_FinalDate_ByMonth, for instance, expects a single line holding
    ''' 2026/01, 7 and 770.
    ''' </summary>
    <Theory>
    <InlineData("FinalData_Detail_Paper", "2026/01/10 2026/01/20 TEMP 20 1 0 OK", "FinalData_Detail", "查詢停車紀錄明細日報表", "FinalData", "FD-A|FD-B|FD-G|FD-H|FD-I")>
    <InlineData("FinalData_ParkLogStatistics", "2026/01/10 2026/01/20", "FinalData_ParkLogStatistics", "查詢停車紀錄綜合統計報表", "FinalDataSc", "MONTH,1,200|TEMP,6,570")>
    <InlineData("FinalCheck_Detail", "2026/01/10 2026/01/20 DAY", "FinalCheck_Detail", "查詢關帳紀錄明細報表", "FinalCheck", "FC-A|FC-B")>
    <InlineData("MemberLog_Paper", "2026/01/10 2026/01/20 MONTH M01", "MemberLog", "查詢會員停車紀錄明細報表", "MemberLog", "ML-A|ML-B")>
    <InlineData("MemberLogSc_Paper", "2026/01/10 2026/01/20", "MemberLogSc", "查詢會員停車次數報表", "MemberLogSc", "M01,Wang,3|M02,Lee,1")>
    <InlineData("IDPaper", "", "IDInfo", "查詢停車場內使用者報表", "UserData", "UD-A|UD-B")>
    <InlineData("Remote_UserData", "", "UserData", "查詢停車場內使用者報表", "UserData", "UD-A|UD-B")>
    <InlineData("Remote_MemberData", "", "MemberData", "查詢會員資料報表", "UserInfo1", "UI-A|UI-B")>
    <InlineData("ReMote_FinalDate_ByDay", "2026/01/10 2026/01/20", "FinalDate_ByDay", "查詢每日交易總金額報表", "FinalData_ByDay", "2026/01/10,2,130|2026/01/12,1|2026/01/14,1|2026/01/15,1|2026/01/16,1|2026/01/20,1")>
    <InlineData("ReMote_FinalDate_ByDay_ByMode", "2026/01/10 2026/01/20", "FinalDate_ByDay_ByMode", "查詢每日各模式交易總金額報表", "FinalData_ByDay_ByMode", "2026/01/10,TEMP,2|2026/01/12,TEMP,1|2026/01/14,TEMP,1|2026/01/15,MONTH,1|2026/01/16,TEMP,1|2026/01/20,TEMP,1")>
    <InlineData("ReMote_FinalDate_ByMode_Total", "2026/01/10 2026/01/20", "FinalDate_ByMode_Total", "查詢各模式累積交易總金額報表", "FinalData_ByMode", "MONTH,1,200|TEMP,6,570")>
    <InlineData("ReMote_FinalDate_ByMonth", "2026/01/10 2026/01/20", "FinalDate_ByMonth", "查詢每月交易總金額報表", "FinalData_ByMonth", "2026/01,7,770")>
    <InlineData("ReMote_FinalData_LogIn_Sc", "2026/01/10 2026/01/20 TEMP", "FinalData_LogIn_Sc", "查詢進場時間統計分析報表", "FinalData_InTime_Cs", "7,1|8,1|10,2|20,1")>
    <InlineData("ReMote_FinalData_LogOut_Sc", "2026/01/10 2026/01/20 TEMP", "FinalData_LogOut_Sc", "查詢離場時間統計分析報表", "FinalData_PayTime_Cs", "1,1|8,1|10,1|13,2|23,1")>
    <InlineData("ReMote_FinalData_UseTime_Cs", "2026/01/10_08:00:00 2026/01/20_22:59:59 20 150 TEMP", "FinalData_UseTime_Cs", "查詢使用時間統計分析報表", "FinalData_UseTime_Cs", "1,1,100|3,1,80")>
    <InlineData("ReMote_CoinLog", "2026/01/10 2026/01/20 OP1 C1", "CoinLog", "查詢退幣紀錄明細報表", "CoinLog", "CL-A|CL-B")>
    <InlineData("UnLegalData_Detail_Paper", "2026/01/10 2026/01/20", "UnLegalData_Detail", "查詢非法帳號記錄明細報表", "UnLegal", "UL-A|UL-B")>
    <InlineData("Remote_UnLegalData", "2026/01/10 2026/01/20", "UnLegal", "查詢非法帳號記錄明細報表", "UnLegal", "UL-A|UL-B")>
    <InlineData("ReMote_InsertCoinLog", "2026/01/10 2026/01/20 COIN U1", "InsertCoinLog", "查詢進幣紀錄明細報表", "InsertCoinLog", "IC-A|IC-B")>
    <InlineData("ReMote_SupplyMoneyLog", "2026/01/10 2026/01/20 S1", "SupplyMoneyLog", "查詢補幣紀錄明細報表", "SupplyCoinLog", "SC-A|SC-B")>
    <InlineData("ReMote_Invoice", "AB00000002 AB00000003", "ReMote_Invoice", "查詢發票紀錄明細報表", "InvoiceData", "IV-2|IV-3")>
    <InlineData("ReMote_InvoiceDay", "2026/01/10 2026/01/20", "ReMote_InvoiceDay", "查詢發票日結記錄報表", "InvoiceData1", "IV-2|IV-3")>
    <InlineData("ReMote_PaperMoneyLog", "2026/01/10 2026/01/20 P1", "ReMote_PaperMoneyLog", "查詢紙鈔交易報表", "PaperMoneyLog", "PM-A|PM-B")>
    <InlineData("ReMote_RemoteLog", "2026/01/10 2026/01/20", "ReMote_RemoteLog", "查詢遠端操作紀錄報表", "RemoteLog", "RL-A|RL-B")>
    <InlineData("ReMote_DisCountLog", "2026/01/10 2026/01/20 D1", "ReMote_DisCountLog", "查詢折扣時數交易報表", "DisCountLog", "DC-A|DC-B")>
    <InlineData("ReMote_InvoiceMonth", "2026/01/10 2026/01/20", "ReMote_InvoiceMonth", "查詢發票月結記錄報表", "Invoice_ByMonth", "2026/01,2")>
    <InlineData("ReMote_TokenMoneyLog", "2026/01/10 2026/01/20 T1", "ReMote_TokenMoneyLog", "查詢折扣金額交易報表", "TokenMoneyLog", "TM-A|TM-B")>
    <InlineData("Remote_UserData_Photo", "", "UserData", "查詢停車場內使用者報表(照片模式)", "UserData", "UD-A|UD-B")>
    <InlineData("ReMote_EInvoiceDay", "2026/01/10_08:00:00 2026/01/20_22:59:59", "ReMote_EInvoiceDay", "查詢電子發票日結記錄報表", "EInvoiceLog", "EI-A|EI-B|EI-G|EI-H")>
    <InlineData("ReMote_EInvoiceMonth", "2026/01/10 2026/01/20", "ReMote_EInvoiceMonth", "查詢電子發票月結記錄報表", "EInvoiceLog_ByMonth", "2026/01,6")>
    <InlineData("ReMote_EInvoice_ErrLog", "2026/01/10 2026/01/20", "ReMote_EInvoice_ErrLog", "查詢錯誤電子發票記錄報表", "EInvoice_ErrLog", "ER-A|ER-B")>
    <InlineData("ReMote_EInvoice_SN_State", "11501", "ReMote_EInvoice_SN_State", "查詢現階段字軌狀態報表", "EInvoiceInfo", "AA|AB")>
    <InlineData("ReMote_CostLog", "2026/01/10 2026/01/20", "ReMote_CostLog", "查詢費用制報表", "CostLog", "CO-A|CO-B")>
    <InlineData("ReMote_SurplusData", "2026/01/10 2026/01/20", "ReMote_SurplusData", "查詢剩餘車位報表", "SurplusData", "901|902")>
    <InlineData("ReMote_DisCountLog_Net", "2026/01/10 2026/01/20 D1", "ReMote_DisCountLog_Net", "查詢折扣時數交易報表(網路型)", "DisCountLog_Net", "DC-F")>
    <InlineData("ReMote_Plate_In_Log", "", "ReMote_Plate_In_Log", "查詢車牌對應ETag內碼歷史紀錄", "Plate_In_Log", "PL-A|PL-B")>
    <InlineData("ReMote_CashBoxLog", "2026/01/10_08:00:00 2026/01/20_22:59:59", "ReMote_CashBoxLog", "查詢現金投入信箱統計報表", "CashBoxLog", "CB-A|CB-B")>
    <InlineData("ReMote_EInvoiceDay_ByDay", "2026/01/10_08:00:00 2026/01/20_22:59:59 50 100", "ReMote_EInvoiceDay_ByDay", "查詢電子發票日結統計報表", "EInvoice_ByDay_ByMoney", "2026/01/10,100.00,1|2026/01/20,50.00,1")>
    <InlineData("ReMote_PaperMoneyLog2", "2026/01/10 2026/01/20 P1", "ReMote_PaperMoneyLog2", "查詢會員紙鈔交易報表", "PaperMoneyLog3", "PM-F")>
    <InlineData("ReMote_CoinLog2", "2026/01/10 2026/01/20 OP1 C1", "CoinLog2", "查詢會員退幣紀錄明細報表", "CoinLog31", "CL-F")>
    <InlineData("ReMote_InsertCoinLog2", "2026/01/10 2026/01/20 COIN U1", "InsertCoinLog2", "查詢會員進幣紀錄明細報表", "InsertCoinLog31", "IC-G")>
    <InlineData("EI_Discount_Single", "2026/01/10 2026/01/20", "EI_Discount_Single", "電子發票折抵明細報表 (多店合併累積)", "EI_Discount_Single", "ED-A|ED-B|ED-C")>
    <InlineData("EI_Discount_Mutile", "2026/01/10 2026/01/20", "EI_Discount_Mutile", "電子發票折抵明細報表 (多店分離累積)", "EI_Discount_Mutile", "ED-A|ED-B|ED-C")>
    <InlineData("EI_Discount_Mutile_All", "2026/01/10 2026/01/20", "EI_Discount_Mutile_All", "電子發票折抵統計報表 (多店分離累積)", "EI_Discount_Mutile_All", "S1,Store1,2|S2,Store2,1")>
    Public Sub ExportsExactlyTheRowsItsFiltersSelect(key As String, filters As String, export As String, title As String, table As String, rows As String)
        ' The program gets the prefix, the key and pdf, then each filter word; a date joined to a
        ' time by an underscore, as in 2026/01/10_08:00:00, stays one argument, and an empty
        ' filter string adds none.
        Dim args = {Prefix, key, "pdf"}.Concat(filters.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)).ToArray()
        ' Export deletes the file before the run, so a file left by an earlier test cannot pass;
        ' Nothing means this run wrote none.
        Dim report = ProgramFixture.Export(export & ".pdf", args)
        Assert.NotNull(report)
        ' (?m) lets ^ and $ match a single line of the export, Text21 or Text30 followed by the
        ' prefix, a hyphen and the title; Escape keeps the parentheses in the titles that have
        ' them literal.
        Assert.Matches("(?m)^Text(21|30): " & Prefix & "-" & Text.RegularExpressions.Regex.Escape(title) & "$", report)
        AssertRows(report, table, rows)
        ' Every load also fills the member coin-in records, whatever the report.
        AssertRows(report, "InsertCoinLog3", "IC-G|IC-H")
    End Sub

End Class
