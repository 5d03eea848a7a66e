' Stand-in for SQL Server (test use only): serves an SQLite database file over TDS on 127.0.0.1.
' Usage: SqlServer <database file> [port]   (port 1433 when omitted)
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: SqlServer <database file> [port]")
            Return 2
        End If
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Engine.DbPath = IO.Path.GetFullPath(args(0))
        Try
            Using db = Engine.Open()
                Engine.EnsureSchema(db)
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("cannot prepare the database: " & ex.Message)
            Return 1
        End Try
        ' Unlike SQL Server, which can accept remote clients, this stub listens on the loopback
        ' address only.
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 1, Integer.Parse(args(1)), 1433))
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
        Console.Out.Flush()
        Do
            Dim c = listener.AcceptTcpClient()
            c.NoDelay = True
            Dim th As New Thread(AddressOf New Session(c).Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function
End Module
