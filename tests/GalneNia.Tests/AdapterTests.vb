Imports GalneNia.DataSet1TableAdapters
Imports Xunit

''' <summary>The two given table adapters against the SQL Server stand-in, as the program's connection string reaches it.</summary>
<Collection("program")>
Public Class AdapterTests

    <Fact>
    Public Sub CarSpaceAdapterInsertsUpdatesAndDeletes()
        Dim adapter As New CarSpaceTableAdapter()
        Assert.Equal(1, adapter.Insert(500, 1, 2, 3, 4, 5, 6, 7, 8))
        ' The first nine arguments set the row, with the second now 10, and the last nine repeat
        ' the inserted values.
        Assert.Equal(1, adapter.Update(500, 10, 2, 3, 4, 5, 6, 7, 8, 500, 1, 2, 3, 4, 5, 6, 7, 8))
        ' Deleting with the values from before the update matches no row, as NormalUse is now 10,
        ' so 0 rows go and the row is still found below.
        Assert.Equal(0, adapter.Delete(500, 1, 2, 3, 4, 5, 6, 7, 8))
        Dim row = adapter.GetData().Rows.Cast(Of DataRow)().Single(Function(r) CInt(r("TotalSpace")) = 500)
        Assert.Equal(10, CInt(row("NormalUse")))
        Assert.Equal(1, adapter.Delete(500, 10, 2, 3, 4, 5, 6, 7, 8))
        ' Empty after deleting only this row also requires the seed to hold no other CarSpace row.
        Assert.Empty(adapter.GetData().Rows)
    End Sub

    <Fact>
    Public Sub CashBoxLogAdapterInsertsUpdatesAndDeletes()
        Dim adapter As New CashBoxLogTableAdapter()
        Dim time = #2/1/2026 09:30:00#
        Assert.Equal(1, adapter.Insert(time, "T-1", 12.5D, "Chen", False))
        ' A range from time to time picks out the inserted row, and Single requires it to be the
        ' only row at that instant.
        Dim row = adapter.GetData(time, time).Rows.Cast(Of DataRow)().Single()
        ' LogSN is not given to Insert, so it is read back here and passed as the key to Update
        ' and both Deletes.
        Dim serial = CDec(row("LogSN"))
        Assert.Equal(12.5D, CDec(row("Money")))
        Assert.Equal(1, adapter.Update(time, "T-1", 20D, "Chen", True, serial, time, "T-1", 12.5D, "Chen", False, serial))
        Assert.Equal(0, adapter.Delete(serial, time, "T-1", 12.5D, "Chen", False))
        Assert.Equal(1, adapter.Delete(serial, time, "T-1", 20D, "Chen", True))
        Assert.Empty(adapter.GetData(time, time).Rows)
    End Sub

    <Theory>
    <InlineData(GetType(CachedCrystalReport_CostLog), GetType(CrystalReport_CostLog))>
    <InlineData(GetType(CachedCrystalReport_DisCountLog), GetType(CrystalReport_DisCountLog))>
    <InlineData(GetType(CachedCrystalReport_DisCountLog_Net), GetType(CrystalReport_DisCountLog_Net))>
    <InlineData(GetType(CachedCrystalReport_EInvoiceByMonth), GetType(CrystalReport_EInvoiceByMonth))>
    <InlineData(GetType(CachedCrystalReport_EInvoiceInfo), GetType(CrystalReport_EInvoiceInfo))>
    <InlineData(GetType(CachedCrystalReport_EInvoiceLog), GetType(CrystalReport_EInvoiceLog))>
    <InlineData(GetType(CachedCrystalReport_EInvoice_ByDay_ByMoney), GetType(CrystalReport_EInvoice_ByDay_ByMoney))>
    <InlineData(GetType(CachedCrystalReport_EInvoice_ErrLog), GetType(CrystalReport_EInvoice_ErrLog))>
    Public Sub CachedReportCreatesANewReportOfItsType(cached As Type, report As Type)
        ' Each cached class is created with no arguments and must hand out a new report of its
        ' paired type on every CreateReport call.
        Dim source = CType(Activator.CreateInstance(cached), CrystalDecisions.ReportSource.ICachedReport)
        Dim first = source.CreateReport()
        Assert.IsType(report, first)
        Assert.NotSame(first, source.CreateReport())
    End Sub

End Class
