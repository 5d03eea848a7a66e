Partial Public Class frmCPLogAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load handler for the report window. gReportKind picks the report, gLogAllParam supplies the
    ''' query values and gLogAllText supplies the header texts. All three are read here, so they
    ''' must be set before the form loads.
    ''' </summary>
    Private Sub frmCPLogAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This fill runs for every report choice, before the selection and outside any Try. An
        ' exception here therefore leaves the Load handler instead of being caught below. The
        ' filled InsertCoinLog3 table is part of the DataSet1 that every case passes to its
        ' report.
        InsertCoinLog3TableAdapter.Fill(Me.DataSet1.InsertCoinLog3)

        ' Every exception raised below reaches the handler at the end of the method, which throws
        ' it on out of the Load handler, as the fill above does. This covers a Fill, a CDate or
        ' CInt conversion, SetDataSource and SetParameterValue, so a report whose data failed is
        ' not exported as if it had none.
        Try

            ' Only the listed codes load anything; any other value of gReportKind leaves the
            ' viewer with no ReportSource. The codes are not contiguous. Each Case matches one
            ' exact value, so their order in the list does not matter.
            Select Case gReportKind
                ' Most branches follow one pattern. Each sets the viewer's ReportSource and fills
                ' one DataSet1 table from gLogAllParam. It then copies header texts from
                ' gLogAllText into named text objects inside a Try that keeps header errors local.
                ' Finally it binds DataSet1 and, in some branches, sets HIP. A new report kind
                ' needs each of these steps to behave like its neighbours, and its header step
                ' needs its own Try so that a bad header cannot stop binding.
                Case ValuesFieldLogType.FinalData_Detail
                    ' The viewer gets the report before its data is filled and bound. A Fill that
                    ' throws leaves this report assigned without a data source.
                    CrystalReportViewer1.ReportSource = CrystalReport_ParkLogAll1

                    ' The eight values are passed by position and must follow the parameter order
                    ' of the adapter's query. gLogAllParam needs at least eight entries here; a
                    ' shorter array throws and ends the load through the outer handler.
                    Me.FinalDataTableAdapter.Fill(Me.DataSet1.FinalData, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3), gLogAllParam(4), gLogAllParam(5), gLogAllParam(6), gLogAllParam(7))

                    ' This inner Try starts after the Fill, so it guards only the header work: the
                    ' lookups by name, the conversions to TextObject and the writes to Text. A
                    ' Fill failure sits outside it and goes to the outer handler. A header failure
                    ' stops here and the branch carries on.
                    Try

                        ' Visual Basic array sizes are upper indexes, so Text_id(3) holds four
                        ' slots, 0 through 3, one per header looked up below.
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        ' The object found by name is assigned to a TextObject through an implicit
                        ' conversion. If the named object is of another kind, the conversion
                        ' throws and the remaining headers of this report are skipped. The names
                        ' must match the objects in the report design.
                        Text_id(0) = CrystalReport_ParkLogAll1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_ParkLogAll1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_ParkLogAll1.ReportDefinition.ReportObjects("Text24")
                        ' The names jump from Text21 to Text23. The slot index decides which
                        ' gLogAllText entry an object receives, not the number in its name, so
                        ' Text23 gets entry 1 and Text25 gets entry 3.
                        Text_id(3) = CrystalReport_ParkLogAll1.ReportDefinition.ReportObjects("Text25")
                        ' The loop bound, the size of Text_id and the number of lookups must
                        ' change together. gLogAllText needs at least four entries for every
                        ' header here to be set. With two entries, ids 0 and 1 are written, id 2
                        ' throws, and the inner Catch ends the loop, so Text24 and Text25 keep
                        ' their design text. If gLogAllText is Nothing, indexing it throws on the
                        ' first pass and no header is changed.
                        For id = 0 To 3
                            ' In Visual Basic a Nothing string compares equal to "". Both an empty
                            ' entry and an unset entry leave the design text of that object in
                            ' place. Entry n of gLogAllText always goes to slot n of Text_id, so
                            ' the order of the lookups above decides which header each entry
                            ' fills.
                            If gLogAllText(id) <> "" Then
                                ' The text is written on the same report object the viewer already
                                ' holds as ReportSource, so ReportSource does not need to be
                                ' assigned again after the headers change.
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next

                    Catch ex As Exception
                        ' A failure while setting headers only ends this inner block. Execution
                        ' goes on to SetDataSource, so the report still gets its data, with some
                        ' headers left at their design text. No message is shown in any of the
                        ' three modes.
                        Select Case gLanguageMode
                            ' All three language branches are empty, so the caught exception is
                            ' dropped whatever gLanguageMode holds, including a value outside the
                            ' three codes. ex is never read here.
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    ' The whole DataSet1 is handed over, including InsertCoinLog3 from the start
                    ' of the load, and the report reads the tables its design names. SetDataSource
                    ' comes after the Fill, so the bound table already holds the query result.
                    CrystalReport_ParkLogAll1.SetDataSource(DataSet1)
                    ' Cases 1, 4, 6, 7, 15 and 206 pass gLocalIP as "HIP", and the name must match
                    ' a parameter field in the report. It is set after SetDataSource. A failure in
                    ' this call is caught only by the outer handler.
                    CrystalReport_ParkLogAll1.SetParameterValue("HIP", gLocalIP)

                ' Only two entries of gLogAllParam and two of gLogAllText are read, and any extra
                ' entries are ignored. Unlike the detail branch, this report is bound without a
                ' HIP value.
                Case ValuesFieldLogType.FinalData_ParkLogStatistics
                    CrystalReportViewer1.ReportSource = CrystalReport_ParkLogStatistics1

                    ' The statistics query takes only the first two entries of gLogAllParam.
                    Me.FinalDataScTableAdapter.Fill(Me.DataSet1.FinalDataSc, gLogAllParam(0), gLogAllParam(1))
                    Try
                        ' Two slots, indexes 0 and 1, match the two names looked up and the loop
                        ' bound of 1.
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_ParkLogStatistics1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_ParkLogStatistics1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            ' If gLogAllText is Nothing or has fewer than two entries, this
                            ' indexing throws. The inner Catch drops the exception, the unset
                            ' headers keep their design text, and binding still runs.
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try


                    ' Binding follows the inner Try, so a header failure never blocks it. No
                    ' parameter value is set after it in this branch.
                    CrystalReport_ParkLogStatistics1.SetDataSource(DataSet1)
                ' Three query values and three headers are read here, so gLogAllParam and
                ' gLogAllText each need at least three entries.
                Case ValuesFieldLogType.FinalCheck_Detail
                    '階段票額統計表
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalCheck1

                    ' If this Fill throws, the viewer is left holding CrystalReport_FinalCheck1
                    ' unbound. The outer handler then throws the exception on before any header is
                    ' set.
                    Me.FinalCheckTableAdapter.Fill(Me.DataSet1.FinalCheck, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))
                    ' Adding a fourth name without widening Text_id to four slots would throw
                    ' IndexOutOfRangeException inside this Try. The empty Catch would drop it,
                    ' leaving the new header unset.
                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalCheck1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalCheck1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_FinalCheck1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try


                    CrystalReport_FinalCheck1.SetDataSource(DataSet1)
                ' The two date bounds are passed in the order given. No branch checks that
                ' gLogAllParam(0) is earlier than gLogAllParam(1), so reversed bounds reach the
                ' query as they are. The bound report also receives HIP after binding.
                Case ValuesFieldLogType.MemberLog
                    CrystalReportViewer1.ReportSource = CrystalReport_MemberLog1
                    ' Each bound is turned into text at whole-second precision and parsed back, so
                    ' fractions of a second are dropped before the query runs. For example,
                    ' 08:30:15.750 becomes 08:30:15. The "/" in the pattern is the current
                    ' culture's date separator, and CDate parses with that same culture.
                    ' Parameters 2 and 3 are passed unchanged.
                    Me.MemberLogTableAdapter.Fill(Me.DataSet1.MemberLog, CDate(CDate(gLogAllParam(0)).ToString("yyyy/MM/dd HH:mm:ss")), CDate(CDate(gLogAllParam(1)).ToString("yyyy/MM/dd HH:mm:ss")), gLogAllParam(2), gLogAllParam(3))
                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_MemberLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_MemberLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_MemberLog1.ReportDefinition.ReportObjects("Text24")
                        ' Here the fourth header goes to Text8, not to Text25 as in the detail and
                        ' coin reports, so gLogAllText(3) fills a differently named object in this
                        ' design.
                        Text_id(3) = CrystalReport_MemberLog1.ReportDefinition.ReportObjects("Text8")
                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    CrystalReport_MemberLog1.SetDataSource(DataSet1)
                    ' HIP is set after binding, as in case 1.
                    CrystalReport_MemberLog1.SetParameterValue("HIP", gLocalIP)

                ' Two date bounds and two headers are read, and no HIP value is set after binding.
                Case ValuesFieldLogType.MemberLogSc
                    '超級使用者

                    'MemberLogScTableAdapter
                    CrystalReportViewer1.ReportSource = CrystalReport_MemberLogSc1
                    ' CDate converts each bound, so a value that cannot be read as a date throws
                    ' here and binding is skipped through the outer handler. Unlike case 4, the
                    ' value is not cut to whole seconds before it is passed.
                    Me.MemberLogScTableAdapter.Fill(Me.DataSet1.MemberLogSc, CDate(gLogAllParam(0)), CDate(gLogAllParam(1)))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_MemberLogSc1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_MemberLogSc1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    CrystalReport_MemberLogSc1.SetDataSource(DataSet1)
                ' One query value and one header text are read, and HIP is set after binding. The
                ' photo-mode branch further down fills the same table with the same argument.
                Case ValuesFieldLogType.IDInfo
                    '使用者資料 詳細 
                    CrystalReportViewer1.ReportSource = CrystalReport_UserData1
                    ' Case 206 fills the same UserData table with the same argument and differs
                    ' only in the report it shows.
                    Me.UserDataTableAdapter.Fill(Me.DataSet1.UserData, gLogAllParam(0))

                    Try
                        Dim Text_id(0) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_UserData1.ReportDefinition.ReportObjects("Text21")

                        ' This loop makes a single pass and reads only gLogAllText(0), so a
                        ' one-entry array is enough for this report.
                        For id = 0 To 0
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    CrystalReport_UserData1.SetDataSource(DataSet1)
                    CrystalReport_UserData1.SetParameterValue("HIP", gLocalIP)
                ' Nothing is read from gLogAllParam and only gLogAllText(0) is used, yet HIP is
                ' still set after binding, as in the other user-data branches.
                Case ValuesFieldLogType.MemberData
                    '使用者資料 單純 

                    CrystalReportViewer1.ReportSource = CrystalReport_UserInfo1
                    ' No filter values are passed to this fill, so gLogAllParam is not read for
                    ' this report.
                    Me.UserInfo1TableAdapter.Fill(Me.DataSet1.UserInfo1)

                    Try
                        Dim Text_id(0) As CrystalDecisions.CrystalReports.Engine.TextObject

                        ' Here gLogAllText(0) goes to Text30 rather than Text21. A failure while
                        ' setting it is caught without the language check used in the other cases.
                        Text_id(0) = CrystalReport_UserInfo1.ReportDefinition.ReportObjects("Text30")

                        For id = 0 To 0
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                    End Try
                    ' SetDataSource and HIP run whether or not Text30 was set, because the empty
                    ' Catch above ends only the header step and not the branch.
                    CrystalReport_UserInfo1.SetDataSource(DataSet1)
                    CrystalReport_UserInfo1.SetParameterValue("HIP", gLocalIP)

                ' Two query values and two headers are read, and no HIP value is set.
                Case ValuesFieldLogType.FinalDate_ByDay
                    '入場次數統計表  舊得  暫時歸於統計
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalDate_ByDay1
                    ' gLogAllParam(0) and (1) are passed as they are. Any conversion the Fill
                    ' signature needs happens at the call, inside the outer Try, so a value that
                    ' cannot convert throws before the query and the branch skips binding.
                    Me.FinalData_ByDayTableAdapter.Fill(Me.DataSet1.FinalData_ByDay, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalDate_ByDay1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalDate_ByDay1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalDate_ByDay1.SetDataSource(DataSet1)
                ' This has the same shape as FinalDate_ByDay but fills FinalData_ByDay_ByMode. The
                ' two tables are separate, so each report reads only its own query result, even
                ' though both tables sit in the bound DataSet1.
                Case ValuesFieldLogType.FinalDate_ByDayMode
                    '每月每日現金不同現金客戶人數
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalDate_ByDay_ByMode1
                    Me.FinalData_ByDay_ByModeTableAdapter.Fill(Me.DataSet1.FinalData_ByDay_ByMode, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalDate_ByDay_ByMode1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalDate_ByDay_ByMode1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalDate_ByDay_ByMode1.SetDataSource(DataSet1)
                ' The table filled is FinalData_ByMode, while the report is the ByMode_Total one.
                ' Renaming either side needs the report's table name and this Fill to stay in
                ' step.
                Case ValuesFieldLogType.FinalDate_ByModeTotal
                    '每月現金人數總計
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalDate_ByMode_Total1
                    Me.FinalData_ByModeTableAdapter.Fill(Me.DataSet1.FinalData_ByMode, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalDate_ByMode_Total1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalDate_ByMode_Total1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalDate_ByMode_Total1.SetDataSource(DataSet1)
                ' Two values fill FinalData_ByMonth. The InvoiceMonth branch further down fills
                ' Invoice_ByMonth instead, so the two report kinds read different tables.
                Case ValuesFieldLogType.FinalDate_ByMonth
                    '每月收費現金人數統計 
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalDate_ByMonth1
                    Me.FinalData_ByMonthTableAdapter.Fill(Me.DataSet1.FinalData_ByMonth, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalDate_ByMonth1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalDate_ByMonth1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalDate_ByMonth1.SetDataSource(DataSet1)


                ' Three values go to FinalData_InTime_Cs and three headers are set, so both arrays
                ' need at least three entries. No HIP value is set.
                Case ValuesFieldLogType.FinalData_LogInSc
                    '入場統計表

                    CrystalReportViewer1.ReportSource = CrystalReport_FinalData_LogIn_Sc1
                    Me.FinalData_InTime_CsTableAdapter.Fill(Me.DataSet1.FinalData_InTime_Cs, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalData_LogIn_Sc1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalData_LogIn_Sc1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_FinalData_LogIn_Sc1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalData_LogIn_Sc1.SetDataSource(DataSet1)
                ' Code 912 is listed between 12 and 13, but it matches only the exact value 912.
                Case ValuesFieldLogType.FinalData_LogOutSc
                    '紀錄車流量和停車費用之比較統計表
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalData_LogOut_Sc1
                    ' The value count matches the LogIn branch, three, but a different adapter
                    ' fills FinalData_PayTime_Cs. The two reports share the header names Text21,
                    ' Text23 and Text24.
                    Me.FinalData_PayTime_CsTableAdapter.Fill(Me.DataSet1.FinalData_PayTime_Cs, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalData_LogOut_Sc1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalData_LogOut_Sc1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_FinalData_LogOut_Sc1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalData_LogOut_Sc1.SetDataSource(DataSet1)
                ' This branch reads five entries of gLogAllText, more than any other branch, and
                ' pairs them with Text21 and Text23 through Text26.
                Case ValuesFieldLogType.FinalData_UseTime
                    '使用時間來收費
                    CrystalReportViewer1.ReportSource = CrystalReport_FinalData_UseTime_Cs1
                    ' Five query values are passed, so gLogAllParam needs at least five entries
                    ' for this report.
                    Me.FinalData_UseTime_CsTableAdapter.Fill(Me.DataSet1.FinalData_UseTime_Cs, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3), gLogAllParam(4))

                    Try
                        ' With the per-header Try below, the outer Catch of this block only sees
                        ' failures from these five lookups. A lookup failure skips the whole loop,
                        ' and no header is changed.
                        Dim Text_id(4) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_FinalData_UseTime_Cs1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_FinalData_UseTime_Cs1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_FinalData_UseTime_Cs1.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_FinalData_UseTime_Cs1.ReportDefinition.ReportObjects("Text25")
                        Text_id(4) = CrystalReport_FinalData_UseTime_Cs1.ReportDefinition.ReportObjects("Text26")
                        For id = 0 To 4
                            ' Each header has its own Try. A failure for one header skips only
                            ' that header, and the loop moves on to the next.
                            Try
                                ' With three entries in gLogAllText, ids 0 to 2 are written, ids 3
                                ' and 4 each throw and are caught, and Text25 and Text26 keep
                                ' their design text. Binding then runs as usual.
                                If gLogAllText(id) <> "" Then
                                    Text_id(id).Text = gLogAllText(id)
                                End If
                            Catch ex As Exception

                            End Try
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_FinalData_UseTime_Cs1.SetDataSource(DataSet1)
                ' Four query values and four headers are read, so both arrays need at least four
                ' entries. No HIP value is set after binding.
                Case ValuesFieldLogType.CoinLog
                    '投幣日誌
                    CrystalReportViewer1.ReportSource = CrystalReport_CoinLog1
                    Me.CoinLogTableAdapter.Fill(Me.DataSet1.CoinLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3))

                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_CoinLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_CoinLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_CoinLog1.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_CoinLog1.ReportDefinition.ReportObjects("Text25")

                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_CoinLog1.SetDataSource(DataSet1)
                ' Two values and two headers are read, and, as in the detail branch, HIP is set
                ' after binding.
                Case ValuesFieldLogType.UnLegalData_Detal
                    '非法入侵記錄
                    CrystalReportViewer1.ReportSource = CrystalReport_UnLegal1
                    Me.UnLegalTableAdapter.Fill(Me.DataSet1.UnLegal, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_UnLegal1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_UnLegal1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_UnLegal1.SetDataSource(DataSet1)
                    CrystalReport_UnLegal1.SetParameterValue("HIP", gLocalIP)
                ' Four values fill InsertCoinLog. This table is different from the InsertCoinLog3
                ' table filled at the start of the load, though both are in the DataSet1 bound
                ' below.
                Case ValuesFieldLogType.InsertCoinLog
                    '投入鈔幣日誌 
                    CrystalReportViewer1.ReportSource = CrystalReport_InsertCoinLog1
                    Me.InsertCoinLogTableAdapter.Fill(Me.DataSet1.InsertCoinLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3))

                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_InsertCoinLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_InsertCoinLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_InsertCoinLog1.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_InsertCoinLog1.ReportDefinition.ReportObjects("Text25")
                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_InsertCoinLog1.SetDataSource(DataSet1)
                ' Three values and three headers are read, so gLogAllParam and gLogAllText each
                ' need at least three entries.
                Case ValuesFieldLogType.SupplyMoneyLog
                    '補幣機日誌 
                    CrystalReportViewer1.ReportSource = CrystalReport_SupplyCoinLog1
                    Me.SupplyCoinLogTableAdapter.Fill(Me.DataSet1.SupplyCoinLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_SupplyCoinLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_SupplyCoinLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_SupplyCoinLog1.ReportDefinition.ReportObjects("Text24")
                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_SupplyCoinLog1.SetDataSource(DataSet1)
                ' Only two query values are read, yet four headers are set, so gLogAllText needs
                ' four entries while gLogAllParam needs two. The two counts are independent in
                ' every branch.
                Case ValuesFieldLogType.ReMote_Invoice
                    '發票資料
                    CrystalReportViewer1.ReportSource = CrystalReport_Invoice1
                    Me.InvoiceDataTableAdapter.Fill(Me.DataSet1.InvoiceData, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_Invoice1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_Invoice1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_Invoice1.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_Invoice1.ReportDefinition.ReportObjects("Text25")

                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_Invoice1.SetDataSource(DataSet1)


                ' This fills InvoiceData1, not the InvoiceData table of the branch above. Both
                ' branches take the same two values and set Text21 and Text23.
                Case ValuesFieldLogType.ReMote_InvoiceDay
                    '發票資料複印
                    CrystalReportViewer1.ReportSource = CrystalReport_InvoiceByDate1
                    Me.InvoiceData1TableAdapter.Fill(Me.DataSet1.InvoiceData1, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_InvoiceByDate1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_InvoiceByDate1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_InvoiceByDate1.SetDataSource(DataSet1)

                ' Three values fill PaperMoneyLog and three headers are set. No HIP value follows
                ' the binding.
                Case ValuesFieldLogType.ReMote_PaperMoneyLog
                    '紙鈔日誌
                    CrystalReportViewer1.ReportSource = CrystalReport_PaperMoneyLog1
                    Me.PaperMoneyLogTableAdapter.Fill(Me.DataSet1.PaperMoneyLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_PaperMoneyLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_PaperMoneyLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_PaperMoneyLog1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_PaperMoneyLog1.SetDataSource(DataSet1)
                ' Two date bounds and two headers are read, and no HIP value is set.
                Case ValuesFieldLogType.ReMote_RemoteLog
                    '遠端開門日誌

                    CrystalReportViewer1.ReportSource = CrystalReport_RemoteLog1
                    ' CDate converts the bounds, so text that is not a date throws before the
                    ' query and is caught by the outer handler.
                    Me.RemoteLogTableAdapter.Fill(Me.DataSet1.RemoteLog, CDate(gLogAllParam(0)), CDate(gLogAllParam(1)))
                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_RemoteLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_RemoteLog1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    CrystalReport_RemoteLog1.SetDataSource(DataSet1)

                ' This branch has the same three-value, three-header shape as DisCountLog_Net
                ' further down, but each fills its own table through its own adapter.
                Case ValuesFieldLogType.ReMote_DisCountLog
                    '用印章不同停車優待
                    CrystalReportViewer1.ReportSource = CrystalReport_DisCountLog1
                    Me.DisCountLogTableAdapter.Fill(Me.DataSet1.DisCountLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_DisCountLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_DisCountLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_DisCountLog1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_DisCountLog1.SetDataSource(DataSet1)

                Case ValuesFieldLogType.ReMote_InvoiceMonth
                    '每月收費現金人數統計   Back --No Use Now  Please To Case 11 
                    CrystalReportViewer1.ReportSource = CrystalReport_InvoiceByMonth1
                    ' This case still runs whenever gReportKind is 116. It fills Invoice_ByMonth,
                    ' not the table used by case 11.
                    Me.Invoice_ByMonthTableAdapter.Fill(Me.DataSet1.Invoice_ByMonth, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_InvoiceByMonth1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_InvoiceByMonth1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_InvoiceByMonth1.SetDataSource(DataSet1)

                ' Three values fill TokenMoneyLog and three headers are set, so both arrays need
                ' at least three entries.
                Case ValuesFieldLogType.ReMote_TokenMoneyLog
                    '代幣硬幣日誌
                    CrystalReportViewer1.ReportSource = CrystalReport_TokenMoneyLog1
                    Me.TokenMoneyLogTableAdapter.Fill(Me.DataSet1.TokenMoneyLog, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_TokenMoneyLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_TokenMoneyLog1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_TokenMoneyLog1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_TokenMoneyLog1.SetDataSource(DataSet1)
                Case ValuesFieldLogType.UserData_PhotoMode
                    '使用者資料 詳細 + 顯示照片
                    CrystalReportViewer1.ReportSource = CrystalReport_UserData_Photo1

                    ' This is the same fill as case 6; only the report layout differs, so both
                    ' need the same gLogAllParam(0).
                    Me.UserDataTableAdapter.Fill(Me.DataSet1.UserData, gLogAllParam(0))

                    ' A single slot holds Text21, matching the plain user-data branch that reads
                    ' the same table.
                    Try
                        Dim Text_id(0) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_UserData_Photo1.ReportDefinition.ReportObjects("Text21")

                        For id = 0 To 0
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_UserData_Photo1.SetDataSource(DataSet1)
                    ' HIP is set here as in the plain user-data branch, so both layouts of the
                    ' same data receive the same value.
                    CrystalReport_UserData_Photo1.SetParameterValue("HIP", gLocalIP)


                ' Two values and two headers are read. This is one of the branches that tell the
                ' user about a header failure.
                Case ValuesFieldLogType.EInvoiceDay
                    '電子發票開立記錄表
                    CrystalReportViewer1.ReportSource = CrystalReport_EInvoiceLog1

                    Me.EInvoiceLogTableAdapter.Fill(Me.DataSet1.EInvoiceLog, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EInvoiceLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EInvoiceLog1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        ' MsgBox is modal, so the load waits on the message until it is closed.
                        ' The text comes straight from ex.Message and is the same in all three
                        ' modes.
                        Select Case gLanguageMode
                            Case "CHT"
                                ' Case 301 shows the exception text in all three language modes.
                                ' For any other value of gLanguageMode nothing is shown, and
                                ' SetDataSource still runs afterwards.
                                MsgBox(ex.Message)
                            Case "CHS"
                                MsgBox(ex.Message)
                            Case "EN"
                                MsgBox(ex.Message)

                        End Select
                    End Try
                    CrystalReport_EInvoiceLog1.SetDataSource(DataSet1)


                ' This branch takes the same two values as EInvoiceDay but fills
                ' EInvoiceLog_ByMonth. Unlike EInvoiceDay, it drops header failures without a
                ' message.
                Case ValuesFieldLogType.EInvoiceMonth
                    '電子發票開立記錄表
                    CrystalReportViewer1.ReportSource = CrystalReport_EInvoiceByMonth1
                    Me.EInvoiceLog_ByMonthTableAdapter.Fill(Me.DataSet1.EInvoiceLog_ByMonth, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EInvoiceByMonth1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EInvoiceByMonth1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EInvoiceByMonth1.SetDataSource(DataSet1)
                ' Two values fill EInvoice_ErrLog and two headers are set. No HIP value follows
                ' the binding.
                Case ValuesFieldLogType.EInvoice_ErrLog
                    '電子發票建立異常記錄
                    CrystalReportViewer1.ReportSource = CrystalReport_EInvoice_ErrLog1
                    Me.EInvoice_ErrLogTableAdapter.Fill(Me.DataSet1.EInvoice_ErrLog, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EInvoice_ErrLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EInvoice_ErrLog1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EInvoice_ErrLog1.SetDataSource(DataSet1)
                ' One query value is read but two headers are set, so gLogAllText needs two
                ' entries while gLogAllParam needs only one.
                Case ValuesFieldLogType.EInvoice_SN_State
                    '電子發票 Info 記錄
                    CrystalReportViewer1.ReportSource = CrystalReport_EInvoiceInfo1
                    Me.EInvoiceInfoTableAdapter.Fill(Me.DataSet1.EInvoiceInfo, gLogAllParam(0))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EInvoiceInfo1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EInvoiceInfo1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EInvoiceInfo1.SetDataSource(DataSet1)
                ' Two values fill CostLog and two headers are set, and header failures are dropped
                ' in every language mode.
                Case ValuesFieldLogType.CostLog
                    '固定費用Log 記錄
                    CrystalReportViewer1.ReportSource = CrystalReport_CostLog1
                    Me.CostLogTableAdapter.Fill(Me.DataSet1.CostLog, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_CostLog1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_CostLog1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_CostLog1.SetDataSource(DataSet1)

                ' Two values fill SurplusData and two headers are set. No HIP value follows the
                ' binding.
                Case ValuesFieldLogType.SurplusData
                    '停止計時器資料 
                    CrystalReportViewer1.ReportSource = CrystalReport_SurplusData1
                    Me.SurplusDataTableAdapter.Fill(Me.DataSet1.SurplusData, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(1) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_SurplusData1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_SurplusData1.ReportDefinition.ReportObjects("Text23")

                        For id = 0 To 1
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try
                    CrystalReport_SurplusData1.SetDataSource(DataSet1)

                ' Three values fill DisCountLog_Net, kept apart from the DisCountLog table of the
                ' earlier branch, with the same three header names.
                Case ValuesFieldLogType.ReMote_DisCountLog_Net
                    '用緊急停車不同停車優待 DisCountLog_Net
                    CrystalReportViewer1.ReportSource = CrystalReport_DisCountLog_Net1
                    Me.DisCountLog_NetTableAdapter.Fill(Me.DataSet1.DisCountLog_Net, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_DisCountLog_Net1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_DisCountLog_Net1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_DisCountLog_Net1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_DisCountLog_Net1.SetDataSource(DataSet1)

                Case ValuesFieldLogType.ReMote_Plate_In_Log
                    ' 車牌機 IN LOG 
                    CrystalReportViewer1.ReportSource = CrystalReport_Plate_In_Log1
                    ' No filter values are passed, although three header texts are still set from
                    ' gLogAllText.
                    Me.Plate_In_LogTableAdapter.Fill(Me.DataSet1.Plate_In_Log)

                    ' Headers still come from gLogAllText here, so it needs at least three entries
                    ' for all three to be set, even though the query reads nothing from
                    ' gLogAllParam.
                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_Plate_In_Log1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_Plate_In_Log1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_Plate_In_Log1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_Plate_In_Log1.SetDataSource(DataSet1)

                Case ValuesFieldLogType.ReMote_PaperMoneyLog2
                    '紙鈔日誌
                    CrystalReportViewer1.ReportSource = CrystalReport_PaperMoneyLog31
                    ' PaperMoneyLog3 is separate from the PaperMoneyLog table filled by case 113,
                    ' though both take three values from gLogAllParam.
                    Me.PaperMoneyLog3TableAdapter.Fill(Me.DataSet1.PaperMoneyLog3, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2))

                    ' The header names match those of the PaperMoneyLog branch. Only the report
                    ' object and the table differ.
                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_PaperMoneyLog31.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_PaperMoneyLog31.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_PaperMoneyLog31.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_PaperMoneyLog31.SetDataSource(DataSet1)

                Case ValuesFieldLogType.CoinLog2
                    '投幣日誌
                    CrystalReportViewer1.ReportSource = CrystalReport_CoinLog31
                    ' CoinLog31 is separate from the CoinLog table used by case 14. The two cases
                    ' fill different tables from the same four values.
                    Me.CoinLog31TableAdapter.Fill(Me.DataSet1.CoinLog31, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3))

                    ' Four slots take Text21 and Text23 to Text25, the same names as in the
                    ' CoinLog branch, so gLogAllText needs four entries.
                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_CoinLog31.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_CoinLog31.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_CoinLog31.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_CoinLog31.ReportDefinition.ReportObjects("Text25")

                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_CoinLog31.SetDataSource(DataSet1)

                Case ValuesFieldLogType.InsertCoinLog2
                    '投入鈔幣日誌 
                    CrystalReportViewer1.ReportSource = CrystalReport_InsertCoinLog3
                    ' This fills InsertCoinLog31, a different table from the InsertCoinLog3 filled
                    ' at the start of the load. Both are in DataSet1 when it is bound.
                    Me.InsertCoinLog31TableAdapter.Fill(Me.DataSet1.InsertCoinLog31, gLogAllParam(0), gLogAllParam(1), gLogAllParam(2), gLogAllParam(3))

                    ' The report object CrystalReport_InsertCoinLog3 receives these headers, while
                    ' its data comes from the InsertCoinLog31 table filled just above.
                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_InsertCoinLog3.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_InsertCoinLog3.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_InsertCoinLog3.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_InsertCoinLog3.ReportDefinition.ReportObjects("Text25")
                        For id = 0 To 3
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_InsertCoinLog3.SetDataSource(DataSet1)
                ' Two query values and three headers are read, so gLogAllText needs three entries
                ' and gLogAllParam needs two. No HIP value is set.
                Case ValuesFieldLogType.EI_Discount_Single
                    '電子發票優惠記錄(單張)
                    CrystalReportViewer1.ReportSource = CrystalReport_EI_Discount_Single1
                    Me.EI_Discount_SingleTableAdapter.Fill(Me.DataSet1.EI_Discount_Single, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EI_Discount_Single1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EI_Discount_Single1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_EI_Discount_Single1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EI_Discount_Single1.SetDataSource(DataSet1)
                ' This branch has the same two-value, three-header shape as the single-discount
                ' branch but fills its own EI_Discount_Mutile table.
                Case ValuesFieldLogType.EI_Discount_Muitle
                    '電子發票優惠記錄(繳費)
                    CrystalReportViewer1.ReportSource = CrystalReport_EI_Discount_Mutile1
                    Me.EI_Discount_MutileTableAdapter.Fill(Me.DataSet1.EI_Discount_Mutile, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EI_Discount_Mutile1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EI_Discount_Mutile1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_EI_Discount_Mutile1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EI_Discount_Mutile1.SetDataSource(DataSet1)
                ' This branch also has the two-value, three-header shape but fills
                ' EI_Discount_Mutile_All. All three discount branches drop header failures
                ' silently.
                Case ValuesFieldLogType.EI_Discount_Muitle_All
                    '電子發票優惠記錄(所有)
                    CrystalReportViewer1.ReportSource = CrystalReport_EI_Discount_Mutile_All1
                    Me.EI_Discount_Mutile_AllTableAdapter.Fill(Me.DataSet1.EI_Discount_Mutile_All, gLogAllParam(0), gLogAllParam(1))

                    Try
                        Dim Text_id(2) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EI_Discount_Mutile_All1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EI_Discount_Mutile_All1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_EI_Discount_Mutile_All1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            If gLogAllText(id) <> "" Then
                                Text_id(id).Text = gLogAllText(id)
                            End If
                        Next
                    Catch ex As Exception
                        Select Case gLanguageMode
                            Case "CHT"

                            Case "CHS"

                            Case "EN"

                        End Select
                    End Try

                    CrystalReport_EI_Discount_Mutile_All1.SetDataSource(DataSet1)
                Case ValuesFieldLogType.EInvoiceDay_ByDay
                    '電子發票統計
                    CrystalReportViewer1.ReportSource = CrystalReport_EInvoice_ByDay_ByMoney1
                    ' CDate and CInt convert the values before the call. A value that is not a
                    ' date or a number throws here, and the outer handler throws it on with no
                    ' data bound. CInt rounds halves to the nearest even number: "2.5" becomes 2
                    ' and "3.5" becomes 4.
                    Me.EInvoice_ByDay_ByMoneyTableAdapter.Fill(Me.DataSet1.EInvoice_ByDay_ByMoney, CDate(gLogAllParam(0)), CDate(gLogAllParam(1)), CInt(gLogAllParam(2)), CInt(gLogAllParam(3)))

                    ' Both levels of Catch here show a message. A missing name gives one box and
                    ' skips the loop. A short gLogAllText gives one box per missing index: with
                    ' two entries, ids 2 and 3 each show a box before binding runs.
                    Try
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_EInvoice_ByDay_ByMoney1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_EInvoice_ByDay_ByMoney1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_EInvoice_ByDay_ByMoney1.ReportDefinition.ReportObjects("Text24")
                        Text_id(3) = CrystalReport_EInvoice_ByDay_ByMoney1.ReportDefinition.ReportObjects("Text25")

                        For id = 0 To 3
                            ' This uses the same per-header Try as case 13, but each failure shows
                            ' its own message box. Up to four boxes can appear in a row.
                            Try
                                If gLogAllText(id) <> "" Then
                                    Text_id(id).Text = gLogAllText(id)
                                End If
                            Catch ex As Exception
                                ' vbExclamation adds the warning icon, and the third argument is
                                ' the box title. Both message boxes in this branch use the same
                                ' title.
                                MsgBox(ex.Message, vbExclamation, "訊息提示")
                            End Try
                        Next
                    Catch ex As Exception
                        ' A lookup that fails before the loop shows one message and skips the
                        ' header loop. SetDataSource below still runs.
                        MsgBox(ex.Message, vbExclamation, "訊息提示")
                    End Try

                    CrystalReport_EInvoice_ByDay_ByMoney1.SetDataSource(DataSet1)

                ' Two date bounds and three headers are read. Both header-level Catches are empty,
                ' so no message appears for any header failure, and no HIP value is set.
                Case ValuesFieldLogType.ReMote_CashBoxLog
                    CrystalReportViewer1.ReportSource = CrystalReport_CashToBox1

                    ' The two bounds go through CDate as in case 114, with no cut to whole
                    ' seconds.
                    Me.CashBoxLogTableAdapter.Fill(Me.DataSet1.CashBoxLog, CDate(gLogAllParam(0)), CDate(gLogAllParam(1)))

                    Try
                        ' Four slots are declared, but only three names are looked up and the loop
                        ' stops at index 2, so slot 3 is never read.
                        Dim Text_id(3) As CrystalDecisions.CrystalReports.Engine.TextObject

                        Text_id(0) = CrystalReport_CashToBox1.ReportDefinition.ReportObjects("Text21")
                        Text_id(1) = CrystalReport_CashToBox1.ReportDefinition.ReportObjects("Text23")
                        Text_id(2) = CrystalReport_CashToBox1.ReportDefinition.ReportObjects("Text24")

                        For id = 0 To 2
                            ' Header failures are caught one at a time and discarded without a
                            ' message.
                            Try
                                If gLogAllText(id) <> "" Then
                                    Text_id(id).Text = gLogAllText(id)
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception
                    End Try

                    ' SetDataSource runs even when every header failed, because both header blocks
                    ' above discard their exceptions.
                    CrystalReport_CashToBox1.SetDataSource(DataSet1)
            End Select
        Catch ex As Exception
            ' A bare Throw rethrows the caught exception with its original stack trace, so the
            ' caller sees the failing Fill, conversion or report call rather than this line. Any
            ' table already filled and the ReportSource already assigned stay as they were when
            ' the failure happened.
            Throw
        End Try
    End Sub

End Class
