' Runs as a one-shot report exporter. On load it reads an IP override from another executable's
' config file, copies the command-line arguments into the shared CommandLine array, sets the
' shared report globals and arms Timer1. The timer's first tick calls OnLineReceivedReMote, which
' picks a report from the second argument, fills the shared header-text and filter arrays and the
' report kind, and passes a file name to UpdateCPLogAll. That method shows frmCPLogAll, takes the
' report document from its viewer, exports it into the Report folder in the format given by the
' third argument, and then ends the process. Because of that ending, each run exports at most one
' report.
Imports System.Configuration
Public Class Form1

    ''' <summary>
    ''' Each of the three Try blocks fails on its own, so a config error does not stop the arguments
    ''' from being copied, and an argument error does not stop the timer from being armed.
    ''' gReportMode is set here, before Timer1 is enabled, because UpdateCPLogAll reads it when the
    ''' tick fires. If the third block throws before Timer1 is enabled, no report is ever started.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Settings come from the config file of ZenveNo.exe in this program's folder, not
            ' from this helper's own config.
            Dim oExeConfig As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(Application.StartupPath & "\ZenveNo.exe")
            ' A missing "SpecialIP" key makes the indexer return Nothing, so .Value throws and the
            ' empty catch leaves gSpecialIP as it was.
            gSpecialIP = oExeConfig.AppSettings.Settings("SpecialIP").Value.ToString

        Catch ex As Exception

        End Try

        Try
            ' Environment.GetCommandLineArgs puts the program path at index 0, so the first real
            ' argument lands in CommandLine(1). This is why the report code starts reading at
            ' index 1.
            Dim Commands() As String = Environment.GetCommandLineArgs()

            Dim i As Integer
            If Commands.Length > 0 Then
                For i = 0 To Commands.Length - 1
                    ' Only indices 0 to 12 are copied, which is at most thirteen entries. With
                    ' fifteen entries in Commands, entries 13 and 14 are dropped. The highest
                    ' index any report case reads is 11.
                    If i > 12 Then
                        Exit For
                    Else
                        CommandLine(i) = Commands(i)
                    End If

                Next
            End If
        Catch ex As Exception
        End Try

        Try
            gLanguageMode = "CHT"
            ' When gSpecialIP is empty, the address comes from JLGetIP instead. In Visual Basic a
            ' Nothing string also compares equal to "", so an unread setting takes the same path.
            If gSpecialIP <> "" Then
                gLocalIP = gSpecialIP
            Else
                gLocalIP = JLGetIP()
            End If

            gParkName = "測試專用"

            ' The third argument chooses the export format. UpdateCPLogAll recognises only pdf,
            ' xls, doc, rtf, rpt, html and xml; any other value, including an empty one, exports
            ' nothing.
            gReportMode = CommandLine(3)

            ' Starting the work from the timer instead of from Load lets Load return and the form
            ' finish loading before the report form is shown.
            Timer1.Enabled = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resolves the machine's own name through DNS and returns the first address in the list as
    ''' text. Because the result is assigned in Finally, every failure returns "" instead of raising
    ''' an exception. That includes a resolution error and an empty address list that makes index 0
    ''' throw. The order of the list is whatever DNS returns, so on a machine with several adapters
    ''' this code does not choose which address comes first.
    ''' </summary>
    Public Function JLGetIP() As String
        ''HostName()取主機名  
        ''以下語句可取得本地電腦的所有內網和外網IP  
        Dim JLHostEntry As System.Net.IPHostEntry
        Dim JLIPArry() As System.Net.IPAddress
        Dim s As String = ""

        Try
            JLHostEntry = System.Net.Dns.GetHostByName(System.Environment.MachineName)
            JLIPArry = JLHostEntry.AddressList
            s = JLIPArry(0).ToString    '取第一個IP  
        Catch ex As Exception
        Finally
            JLGetIP = s
        End Try

    End Function

    ''' <summary>
    ''' Writes arguments 1 to 3 and gReportMode directly to set up a pdf IDPaper export, then runs
    ''' the same dispatch the timer uses. gReportMode has to be set here because Load copied
    ''' argument 3 into it earlier. Since UpdateCPLogAll ends the process, running this also closes
    ''' the program.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        CommandLine(1) = "測試專用"

        CommandLine(2) = "IDPaper"
        gReportMode = "pdf"
        CommandLine(3) = gReportMode

        OnLineReceivedReMote()

    End Sub

    ''' <summary>
    ''' 遠端列印信息處理
    ''' </summary>
    Private Sub OnLineReceivedReMote()
        Try

            ' Argument layout: CommandLine(1) is the title prefix, (2) is the report key matched
            ' here, (3) is the export format read in Load, and (4) onward are the report's
            ' filters. Each case fills gLogAllText for the header lines and gLogAllParam for the
            ' filters, and sets gReportKind, before calling UpdateCPLogAll. A key with no case
            ' exports nothing. An exception inside a case is swallowed before UpdateCPLogAll is
            ' reached, so no file is written.
            Select Case CommandLine(2)

                Case "EI_Discount_Single"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-電子發票折抵明細報表 (多店合併累積)"

                        ' In a .NET custom format, "/" is replaced by the current culture's date
                        ' separator. The text therefore contains slashes only when that separator
                        ' is "/". The filter and the header always receive the same text.
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(2) = If(CommandLine(6), "")

                        gReportKind = ValuesFieldLogType.EI_Discount_Single
                        UpdateCPLogAll("EI_Discount_Single")
                    Catch ex As Exception
                    End Try

                ' Takes the same inputs as EI_Discount_Single, except that argument 6 is not read.
                ' Only the title, the report kind and the export file name differ.
                Case "EI_Discount_Mutile"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-電子發票折抵明細報表 (多店分離累積)"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(2) = ""
                        gReportKind = ValuesFieldLogType.EI_Discount_Muitle
                        UpdateCPLogAll("EI_Discount_Mutile")
                    Catch ex As Exception
                    End Try

                Case "EI_Discount_Mutile_All"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-電子發票折抵統計報表 (多店分離累積)"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(2) = ""

                        gReportKind = ValuesFieldLogType.EI_Discount_Muitle_All
                        UpdateCPLogAll("EI_Discount_Mutile_All")
                    Catch ex As Exception
                    End Try




                ' The file written is named IDInfo, not after the key. Remote_UserData below sets
                ' the same report kind and filter but writes UserData, so the two keys produce the
                ' same kind of report under different names. "%" is the only filter, and no
                ' argument after 3 is read.
                Case "IDPaper"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢停車場內使用者報表"

                        gLogAllParam(0) = "%"
                        gReportKind = ValuesFieldLogType.IDInfo
                        UpdateCPLogAll("IDInfo")

                    Catch ex As Exception
                    End Try

                ' Remote_UnLegalData further down sets the same title, filters and report kind.
                ' Only the export file name differs: UnLegalData_Detail here, UnLegal there.
                Case "UnLegalData_Detail_Paper"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢非法帳號記錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.UnLegalData_Detal
                        UpdateCPLogAll("UnLegalData_Detail")

                    Catch ex As Exception

                    End Try

                Case "FinalData_Detail_Paper"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢停車紀錄明細日報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "停車模式：" & CommandLine(6)

                        gLogAllParam(3) = Val(CommandLine(7))
                        gLogAllText(3) = "繳費金額大於：" & CommandLine(7)

                        ' Flag 8 takes precedence over flag 9: when both are "1", the first branch
                        ' wins and slot 5 gets "%". Only the exact string "1" counts as set. Any
                        ' other value, such as "true", falls through to the next test.
                        If CommandLine(8) = "1" Then
                            gLogAllParam(4) = "忽略"
                            gLogAllParam(5) = "%"
                        ElseIf CommandLine(9) = "1" Then
                            gLogAllParam(4) = "忽略"
                            gLogAllParam(5) = "遞補資料"
                        Else
                            gLogAllParam(4) = "遞補資料"
                            gLogAllParam(5) = "%"

                        End If
                        Try
                            If CommandLine(10) = "OK" Then

                                gLogAllParam(6) = "0"
                                gLogAllParam(7) = "999999999"

                            ElseIf CommandLine(10) <> "0" Then
                                gLogAllParam(0) = "2019/01/01" '不管期間放大，以免後面資料顯示不到
                                gLogAllParam(1) = "2050/12/31"

                                gLogAllParam(6) = CommandLine(10) '起始序號
                                gLogAllParam(7) = CommandLine(11) '結束序號
                                gLogAllText(1) = "序號區間：" & gLogAllParam(6) & " ~ " & gLogAllParam(7)

                            Else
                                gLogAllParam(6) = "0"
                                gLogAllParam(7) = "999999999"
                            End If

                        Catch ex As Exception

                        End Try

                        gReportKind = ValuesFieldLogType.FinalData_Detail
                        UpdateCPLogAll("FinalData_Detail")


                    Catch ex As Exception
                    End Try

                ' Passes only the date range. Unlike the detail report above, it sets no mode,
                ' amount or serial filters.
                Case "FinalData_ParkLogStatistics"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢停車紀錄綜合統計報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gReportKind = ValuesFieldLogType.FinalData_ParkLogStatistics
                        UpdateCPLogAll("FinalData_ParkLogStatistics")

                    Catch ex As Exception
                    End Try

                ' Argument 7 goes into slot 3 as text here, whereas the detail report above
                ' converts its slot-3 value with Val.
                Case "MemberLog_Paper"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢會員停車紀錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "停車模式：" & CommandLine(6)

                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(3) = "會員代碼：" & CommandLine(7)
                        gReportKind = ValuesFieldLogType.MemberLog
                        UpdateCPLogAll("MemberLog")


                    Catch ex As Exception
                    End Try


                Case "Remote_UnLegalData"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢非法帳號記錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.UnLegalData_Detal
                        UpdateCPLogAll("UnLegal")

                    Catch ex As Exception

                    End Try
                Case "Remote_UserData"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢停車場內使用者報表"

                        gLogAllParam(0) = "%"
                        gReportKind = ValuesFieldLogType.IDInfo

                        UpdateCPLogAll("UserData")

                    Catch ex As Exception
                    End Try
                ' Writes to the same UserData file name as Remote_UserData above, so for a given
                ' format both keys target the same path. Only the title and the report kind
                ' distinguish the photo variant.
                Case "Remote_UserData_Photo"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢停車場內使用者報表(照片模式)"

                        gLogAllParam(0) = "%"
                        gReportKind = ValuesFieldLogType.UserData_PhotoMode

                        UpdateCPLogAll("UserData")

                    Catch ex As Exception
                    End Try

                ' Passes only the date range. Unlike MemberLog_Paper, it reads no member code.
                Case "MemberLogSc_Paper"
                    Try

                        gLogAllText(0) = CommandLine(1) & "-查詢會員停車次數報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")


                        gReportKind = ValuesFieldLogType.MemberLogSc
                        UpdateCPLogAll("MemberLogSc")

                    Catch ex As Exception
                    End Try

                ' Has no date range; "%" is the only filter, as in the user-data cases.
                Case "Remote_MemberData"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢會員資料報表"


                        gLogAllParam(0) = "%"

                        gReportKind = ValuesFieldLogType.MemberData

                        UpdateCPLogAll("MemberData")

                    Catch ex As Exception
                    End Try

                Case "FinalCheck_Detail"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢關帳紀錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "關帳模式：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.FinalCheck_Detail
                        UpdateCPLogAll("FinalCheck_Detail")


                    Catch ex As Exception
                    End Try
                ' This case and the three after it differ only in title, report kind and file
                ' name. Each reads just the date range from arguments 4 and 5.
                Case "ReMote_FinalDate_ByDay"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢每日交易總金額報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.FinalDate_ByDay
                        UpdateCPLogAll("FinalDate_ByDay")


                    Catch ex As Exception
                    End Try

                Case "ReMote_FinalDate_ByDay_ByMode"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢每日各模式交易總金額報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.FinalDate_ByDayMode
                        UpdateCPLogAll("FinalDate_ByDay_ByMode")

                    Catch ex As Exception
                    End Try
                Case "ReMote_FinalDate_ByMode_Total"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢各模式累積交易總金額報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.FinalDate_ByModeTotal
                        UpdateCPLogAll("FinalDate_ByMode_Total")

                    Catch ex As Exception
                    End Try
                Case "ReMote_FinalDate_ByMonth"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢每月交易總金額報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.FinalDate_ByMonth
                        UpdateCPLogAll("FinalDate_ByMonth")


                    Catch ex As Exception
                    End Try
                ' This case and the exit-time case below take the same inputs: a date range plus a
                ' mode in argument 6. They differ only in title, kind and file name.
                Case "ReMote_FinalData_LogIn_Sc"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢進場時間統計分析報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "停車模式：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.FinalData_LogInSc
                        UpdateCPLogAll("FinalData_LogIn_Sc")

                    Catch ex As Exception
                    End Try

                Case "ReMote_FinalData_LogOut_Sc"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢離場時間統計分析報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "停車模式：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.FinalData_LogOutSc
                        UpdateCPLogAll("FinalData_LogOut_Sc")


                    Catch ex As Exception
                    End Try

                ' Arguments 4 and 5 carry a date and a time joined by "_", because a command-line
                ' argument cannot hold an unquoted space. Replacing the underscore with a space
                ' lets CDate read both parts, and the filter values keep hours, minutes and
                ' seconds. Arguments 6 to 8 fill slots 2 to 4 as raw text: two amount bounds and a
                ' mode.
                Case "ReMote_FinalData_UseTime_Cs"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢使用時間統計分析報表"


                        gLogAllParam(0) = CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllParam(1) = CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllText(1) = "日期區間：" & gLogAllParam(0) & " ~ " & gLogAllParam(1)
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllParam(4) = CommandLine(8)
                        gLogAllText(2) = "金額大於：" & CommandLine(6)
                        gLogAllText(3) = "金額小於：" & CommandLine(7)
                        gLogAllText(4) = "停車模式：" & CommandLine(8)


                        gReportKind = ValuesFieldLogType.FinalData_UseTime
                        UpdateCPLogAll("FinalData_UseTime_Cs")
                    Catch ex As Exception
                        ' Unlike every other case, a failure here shows the exception message in a
                        ' modal box. The box holds the program until it is dismissed, and the
                        ' export is still skipped.
                        MsgBox("hahaha" & ex.Message)

                    End Try


                ' The coin-return pair (this case and ReMote_CoinLog2) and the coin-insert pair
                ' below take identical arguments. The dates come from 4 and 5, then arguments 6
                ' and 7 go as raw text into slots 2 and 3. Within each pair, only the title, the
                ' report kind and the file name differ.
                Case "ReMote_CoinLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢退幣紀錄明細報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "退幣人員：" & CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(3) = "退幣代碼：" & CommandLine(7)


                        gReportKind = ValuesFieldLogType.CoinLog
                        UpdateCPLogAll("CoinLog")

                    Catch ex As Exception

                    End Try
                Case "ReMote_CoinLog2"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢會員退幣紀錄明細報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "退幣人員：" & CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(3) = "退幣代碼：" & CommandLine(7)


                        gReportKind = ValuesFieldLogType.CoinLog2
                        UpdateCPLogAll("CoinLog2")

                    Catch ex As Exception

                    End Try
                Case "ReMote_InsertCoinLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢進幣紀錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "進幣模式：" & CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(3) = "進幣使用者代碼：" & CommandLine(7)


                        gReportKind = ValuesFieldLogType.InsertCoinLog
                        UpdateCPLogAll("InsertCoinLog")


                    Catch ex As Exception

                    End Try
                Case "ReMote_InsertCoinLog2"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢會員進幣紀錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "進幣模式：" & CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(3) = "進幣使用者代碼：" & CommandLine(7)


                        gReportKind = ValuesFieldLogType.InsertCoinLog2
                        UpdateCPLogAll("InsertCoinLog2")
                    Catch ex As Exception

                    End Try
                Case "ReMote_SupplyMoneyLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢補幣紀錄明細報表"

                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(2) = "進幣模式：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.SupplyMoneyLog
                        UpdateCPLogAll("SupplyMoneyLog")

                    Catch ex As Exception

                    End Try
                ' Arguments 4 and 5 here are invoice serials, not dates. They pass through without
                ' parsing, so an empty or malformed value does not throw.
                Case "ReMote_Invoice"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢發票紀錄明細報表"

                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)
                        gLogAllText(1) = "發票序號：" & CommandLine(4) & " ~ " & CommandLine(5)

                        gReportKind = ValuesFieldLogType.ReMote_Invoice
                        UpdateCPLogAll("ReMote_Invoice")

                    Catch ex As Exception

                    End Try

                ' This case and the monthly invoice case below take the same date range and differ
                ' only in title, kind and file name.
                Case "ReMote_InvoiceDay"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢發票日結記錄報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")

                        gReportKind = ValuesFieldLogType.ReMote_InvoiceDay
                        UpdateCPLogAll("ReMote_InvoiceDay")

                    Catch ex As Exception

                    End Try
                Case "ReMote_InvoiceMonth"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢發票月結記錄報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")


                        gReportKind = ValuesFieldLogType.ReMote_InvoiceMonth
                        UpdateCPLogAll("ReMote_InvoiceMonth")

                    Catch ex As Exception

                    End Try

                Case "ReMote_PaperMoneyLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢紙鈔交易報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)
                        gLogAllText(2) = "查詢代碼：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.ReMote_PaperMoneyLog
                        UpdateCPLogAll("ReMote_PaperMoneyLog")

                    Catch ex As Exception

                    End Try

                Case "ReMote_PaperMoneyLog2"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢會員紙鈔交易報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)
                        gLogAllText(2) = "查詢代碼：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.ReMote_PaperMoneyLog2
                        UpdateCPLogAll("ReMote_PaperMoneyLog2")

                    Catch ex As Exception

                    End Try

                ' Arguments 4 and 5 are copied without CDate, so no format check happens. They
                ' reach both the filters and the header exactly as given. ReMote_DisCountLog,
                ' ReMote_TokenMoneyLog, ReMote_CostLog, ReMote_SurplusData and
                ' ReMote_DisCountLog_Net below do the same.
                Case "ReMote_RemoteLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢遠端操作紀錄報表"
                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)
                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)

                        gReportKind = ValuesFieldLogType.ReMote_RemoteLog
                        UpdateCPLogAll("ReMote_RemoteLog")


                    Catch ex As Exception

                    End Try

                ' Has the same shape as ReMote_TokenMoneyLog and the network variant further down:
                ' raw range values plus a query code in argument 6.
                Case "ReMote_DisCountLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢折扣時數交易報表"
                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)
                        gLogAllParam(2) = CommandLine(6)

                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)
                        gLogAllText(2) = "查詢代碼：" & CommandLine(6)


                        gReportKind = ValuesFieldLogType.ReMote_DisCountLog
                        UpdateCPLogAll("ReMote_DisCountLog")


                    Catch ex As Exception

                    End Try


                Case "ReMote_TokenMoneyLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢折扣金額交易報表"


                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)
                        gLogAllParam(2) = CommandLine(6)

                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)
                        gLogAllText(2) = "查詢代碼：" & CommandLine(6)


                        gReportKind = ValuesFieldLogType.ReMote_TokenMoneyLog
                        UpdateCPLogAll("ReMote_TokenMoneyLog")

                    Catch ex As Exception

                    End Try

                ' Uses the underscore date-time form described at ReMote_FinalData_UseTime_Cs.
                ' Each argument is parsed twice, once for the filter and once for the header, so
                ' both get the same text.
                Case "ReMote_EInvoiceDay"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢電子發票日結記錄報表"
                        gLogAllParam(0) = CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllParam(1) = CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss") & " ~ " & CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gReportKind = ValuesFieldLogType.EInvoiceDay
                        UpdateCPLogAll("ReMote_EInvoiceDay")


                    Catch ex As Exception

                    End Try

                Case "ReMote_EInvoiceMonth"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢電子發票月結記錄報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")


                        gReportKind = ValuesFieldLogType.EInvoiceMonth
                        UpdateCPLogAll("ReMote_EInvoiceMonth")

                    Catch ex As Exception

                    End Try

                Case "ReMote_EInvoice_ErrLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢錯誤電子發票記錄報表"
                        gLogAllParam(0) = CDate(CommandLine(4)).ToString("yyyy/MM/dd")
                        gLogAllParam(1) = CDate(CommandLine(5)).ToString("yyyy/MM/dd")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4)).ToString("yyyy/MM/dd") & " ~ " & CDate(CommandLine(5)).ToString("yyyy/MM/dd")


                        gReportKind = ValuesFieldLogType.EInvoice_ErrLog
                        UpdateCPLogAll("ReMote_EInvoice_ErrLog")


                    Catch ex As Exception

                    End Try

                ' Passes a single value, argument 4, which is the invoice period, copied without
                ' parsing.
                Case "ReMote_EInvoice_SN_State"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢現階段字軌狀態報表"
                        gLogAllParam(0) = CommandLine(4)

                        gLogAllText(1) = "發票期別：" & CommandLine(4)

                        gReportKind = ValuesFieldLogType.EInvoice_SN_State
                        UpdateCPLogAll("ReMote_EInvoice_SN_State")

                    Catch ex As Exception

                    End Try

                Case "ReMote_CostLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢費用制報表"
                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)

                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)

                        gReportKind = ValuesFieldLogType.CostLog
                        UpdateCPLogAll("ReMote_CostLog")


                    Catch ex As Exception

                    End Try
                Case "ReMote_SurplusData"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢剩餘車位報表"
                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)

                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)

                        gReportKind = ValuesFieldLogType.SurplusData
                        UpdateCPLogAll("ReMote_SurplusData")


                    Catch ex As Exception

                    End Try
                Case "ReMote_DisCountLog_Net"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢折扣時數交易報表(網路型)"
                        gLogAllParam(0) = CommandLine(4)
                        gLogAllParam(1) = CommandLine(5)
                        gLogAllParam(2) = CommandLine(6)

                        gLogAllText(1) = "日期區間：" & CommandLine(4) & " ~ " & CommandLine(5)
                        gLogAllText(2) = "第二條件：" & CommandLine(6)

                        gReportKind = ValuesFieldLogType.ReMote_DisCountLog_Net
                        UpdateCPLogAll("ReMote_DisCountLog_Net")


                    Catch ex As Exception

                    End Try
                ' Sets only the title; this case writes no filter slots.
                Case "ReMote_Plate_In_Log"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢車牌對應ETag內碼歷史紀錄"

                        gReportKind = ValuesFieldLogType.ReMote_Plate_In_Log
                        UpdateCPLogAll("ReMote_Plate_In_Log")
                    Catch ex As Exception

                    End Try

                ' Takes the underscore date-time range plus an amount range in arguments 6 and 7,
                ' which are passed as raw text.
                Case "ReMote_EInvoiceDay_ByDay"

                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢電子發票日結統計報表"
                        gLogAllParam(0) = CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllParam(1) = CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss") & " ~ " & CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllParam(2) = CommandLine(6)
                        gLogAllParam(3) = CommandLine(7)
                        gLogAllText(2) = "金額區間：" & CommandLine(6) & " ~ " & CommandLine(7)

                        gReportKind = ValuesFieldLogType.EInvoiceDay_ByDay
                        UpdateCPLogAll("ReMote_EInvoiceDay_ByDay")
                    Catch ex As Exception

                    End Try

                ' Takes only a date-time range, in the same underscore form.
                Case "ReMote_CashBoxLog"
                    Try
                        gLogAllText(0) = CommandLine(1) & "-查詢現金投入信箱統計報表"

                        gLogAllParam(0) = CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllParam(1) = CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")
                        gLogAllText(1) = "日期區間：" & CDate(CommandLine(4).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss") & " ~ " & CDate(CommandLine(5).Replace("_", " ")).ToString("yyyy/MM/dd HH:mm:ss")

                        gReportKind = ValuesFieldLogType.ReMote_CashBoxLog
                        UpdateCPLogAll("ReMote_CashBoxLog")

                    Catch ex As Exception

                    End Try

            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows the report form, takes the ReportDocument from its viewer and writes it to
    ''' Report\&lt;FilePathName&gt;.&lt;ext&gt; under the program folder; the extension follows
    ''' gReportMode. The End statements terminate the process whether the export succeeds, throws or
    ''' matches no format. Once this method is called, the caller never gets control back.
    ''' </summary>
    Private Sub UpdateCPLogAll(ByVal FilePathName As String)
        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Try
            ' The document is read from the viewer only after the form is shown and wait(1000)
            ' returns. If ReportSource is Nothing or not a ReportDocument at that point, the
            ' conversion or the export call throws, and the Finally ends the process with no file
            ' written.
            frmCPLogAll.Show()
            wait(1000)
            rptDoc = frmCPLogAll.CrystalReportViewer1.ReportSource()

            ' Each format maps to one ExportFormatType and a matching extension. For example,
            ' "xls" writes FilePathName.xls with the Excel type, and "html" writes
            ' FilePathName.html with HTML40. The path is built by concatenation, so FilePathName
            ' is used as given.
            Select Case gReportMode
                Case "pdf"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, Application.StartupPath & "\Report\" & FilePathName & ".pdf")

                Case "xls"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.Excel, Application.StartupPath & "\Report\" & FilePathName & ".xls")

                Case "doc"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.WordForWindows, Application.StartupPath & "\Report\" & FilePathName & ".doc")

                Case "rtf"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.RichText, Application.StartupPath & "\Report\" & FilePathName & ".rtf")

                Case "rpt"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.CrystalReport, Application.StartupPath & "\Report\" & FilePathName & ".rpt")

                Case "html"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.HTML40, Application.StartupPath & "\Report\" & FilePathName & ".html")

                Case "xml"
                    rptDoc.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.Xml, Application.StartupPath & "\Report\" & FilePathName & ".xml")

            End Select

            End
        Catch ex As Exception
        Finally
            End
        End Try

    End Sub

    ''' <summary>
    ''' The timer is disabled before the dispatch so the report runs once per start. When the
    ''' dispatch matches no key, or a case throws, control returns here without ending the process.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Timer1.Enabled = False
            OnLineReceivedReMote()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any tick of Timer2 ends the process at once, which limits how long the program stays open
    ''' while that timer is enabled.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try

            End
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens the same external config file as Load and shows its "ReaderIP1" setting in a message
    ''' box. Nothing here catches exceptions, so a missing key throws to the caller.
    ''' </summary>
    Private Sub CheckConfig()

        ' Get the application configuration file.
        Dim oExeConfig As System.Configuration.Configuration = ConfigurationManager.OpenExeConfiguration(Application.StartupPath & "\ZenveNo.exe")
        MsgBox(oExeConfig.AppSettings.Settings("ReaderIP1").Value.ToString)


    End Sub

End Class
