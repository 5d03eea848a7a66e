Imports System.IO
Imports Xunit

''' <summary>The rules the report keys rest on: arguments, formats, the report's address and the program's ends.</summary>
<Collection("program")>
Public Class RuleTests

    ''' <summary>Argument 8, then 9, pick the remark filters; argument 10 "OK" or "0" is no serial filter, else 10 to 11 is.</summary>
    <Theory>
    <InlineData("0 1 OK", "FD-B")>
    <InlineData("0 0 OK", "FD-A|FD-G|FD-H|FD-I")>
    <InlineData("1 0 0", "FD-A|FD-B|FD-G|FD-H|FD-I")>
    <InlineData("1 0 4 5", "FD-D|FD-E")>
    Public Sub FinalDataDetailFollowsItsFlagsAndSerialRange(flags As String, rows As String)
        Dim args = {ReportKeyTests.Prefix, "FinalData_Detail_Paper", "pdf", "2026/01/10", "2026/01/20", "TEMP", "20"}.Concat(flags.Split(" "c)).ToArray()
        ReportKeyTests.AssertRows(ProgramFixture.Export("FinalData_Detail.pdf", args), "FinalData", rows)
    End Sub

    ''' <summary>A date that doesn't parse, an unknown key, an unknown format or a fill that fails (an empty amount) write nothing, and the program still ends.</summary>
    <Theory>
    <InlineData("ReMote_CoinLog", "pdf", "2026/13/45", "OP1,C1")>
    <InlineData("NoSuchReport", "pdf", "2026/01/10", "OP1,C1")>
    <InlineData("ReMote_CoinLog", "txt", "2026/01/10", "OP1,C1")>
    <InlineData("ReMote_EInvoiceDay_ByDay", "pdf", "2026/01/10", "50,")>
    Public Sub WritesNoFileForABadRequest(key As String, format As String, fromDate As String, filters As String)
        Dim folder = Path.Combine(ProgramFixture.ProgramFolder, "Report")
        For Each file In Directory.GetFiles(folder)
            IO.File.Delete(file)
        Next
        ProgramFixture.RunProgram({ReportKeyTests.Prefix, key, format, fromDate, "2026/01/20"}.Concat(filters.Split(","c)).ToArray())
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Theory>
    <InlineData("xls")>
    <InlineData("doc")>
    <InlineData("rtf")>
    <InlineData("rpt")>
    <InlineData("html")>
    <InlineData("xml")>
    Public Sub ExportsEachFormatUnderItsExtension(format As String)
        Dim report = ProgramFixture.Export("CoinLog." & format, ReportKeyTests.Prefix, "ReMote_CoinLog", format, "2026/01/10", "2026/01/20", "OP1", "C1")
        ReportKeyTests.AssertRows(report, "CoinLog", "CL-A|CL-B")
    End Sub

    ''' <summary>SpecialIP in ZenveNo.exe.config beside the program is the report's HIP; without it, this host's address is.</summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub PrintsTheSpecialIPOrThisHostsAddress(withSpecialIP As Boolean)
        Dim exe = Path.Combine(ProgramFixture.ProgramFolder, "ZenveNo.exe")
        Dim expected = "203.0.113.7"
        Try
            If withSpecialIP Then
                File.WriteAllText(exe, "")
                File.WriteAllText(exe & ".config", "<configuration><appSettings><add key=""SpecialIP"" value=""" & expected & """/></appSettings></configuration>")
            Else
                expected = Net.Dns.GetHostByName(Environment.MachineName).AddressList(0).ToString()
            End If
            Dim report = ProgramFixture.Export("IDInfo.pdf", ReportKeyTests.Prefix, "IDPaper", "pdf")
            Assert.Contains("Parameter HIP: " & expected & vbLf, report)
        Finally
            File.Delete(exe)
            File.Delete(exe & ".config")
        End Try
    End Sub

End Class
