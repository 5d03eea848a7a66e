' Makes a printer the Windows default by name through WMI: it queries every Win32_Printer
' instance, compares each "name" value to the argument, and invokes SetDefaultPrinter on the first
' match only. Returns True once a match is found and invoked; returns False when nothing matches
' or any exception is thrown.
Partial Public Class frmCPLogAll
    Inherits Form

    Public Shared Function SetDefaultPrinter(ByVal PrinterName As String) As Boolean
        Try
            Dim objSearcher As Management.ManagementObjectSearcher
            Dim noArgs As Object()
            Dim objPrinter As Management.ManagementObject
            Dim objPrinters As Management.ManagementObjectCollection
            Dim result As Boolean = False
            objSearcher = New Management.ManagementObjectSearcher("Select * from Win32_Printer")
            objPrinters = objSearcher.Get
            For Each objPrinter In objPrinters
                If objPrinter.Item("name").ToString = PrinterName Then
                    objPrinter.InvokeMethod("SetDefaultPrinter", noArgs)
                    result = True
                    Exit For
                End If
            Next
            Return result
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
