''' <summary>
''' Holds module-wide shared values (string arrays, mode and address strings, a report kind,
''' command-line slots) and a wait helper. The helper loops on a Stopwatch until the given
''' milliseconds pass, calling Application.DoEvents so the UI keeps processing messages, and
''' swallows any exception.
''' </summary>
Module Module1
    Public gLogAllParam(7) As String
    Public gLanguageMode As String
    Public gLogAllText(4) As String
    Public gReportKind As Integer
    Public gLocalIP As String
    Public gParkName As String
    Public gReportMode As String
    Public gSpecialIP As String
    Public CommandLine(12) As String
    Public Sub wait(ByVal interval As Integer)
        Try
            Dim sw As New Stopwatch
            sw.Start()
            Do While sw.ElapsedMilliseconds < interval
                Application.DoEvents()
            Loop
            sw.Stop()
        Catch ex As Exception

        End Try
    End Sub
End Module
