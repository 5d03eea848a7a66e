Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the SQL Server stand-in on a new database holding Seed.sql, once for all tests, and
''' runs GalneNia.exe from its output folder as the car park's main program does.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Public Shared ReadOnly TestFolder As String = AppDomain.CurrentDomain.BaseDirectory
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(TestFolder, "..", "..", "..", "..", ".."))
    ''' <summary>src/bin/&lt;configuration&gt;/net48, the configuration being the tests' own.</summary>
    Public Shared ReadOnly ProgramFolder As String = Path.Combine(Root, "src", "bin", New DirectoryInfo(TestFolder).Parent.Name, "net48")
    Public Const ConnectionString As String = "Data Source=localhost;Initial Catalog=CD;User ID=test;Password=test"

    Private ReadOnly _server As Process
    Private ReadOnly _database As String = Path.Combine(Path.GetTempPath(), "GalneNia-" & Guid.NewGuid().ToString("N") & ".db")

    Public Sub New()
        Dim stub = Directory.GetFiles(Path.Combine(Root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories).First()
        Dim info As New ProcessStartInfo("dotnet", """" & stub & """ """ & _database & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        _server = Process.Start(info)
        Do
            Dim line = _server.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("the SQL Server stand-in did not start")
            If line.Contains("listening") Then Exit Do
        Loop
        Using connection As New SqlConnection(ConnectionString), command As New SqlCommand(File.ReadAllText(Path.Combine(TestFolder, "Seed.sql")), connection)
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Runs the program with these arguments and asserts that it ends by itself.</summary>
    Public Shared Sub RunProgram(ByVal ParamArray args() As String)
        Dim info As New ProcessStartInfo("mono", "GalneNia.exe " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .WorkingDirectory = ProgramFolder}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using program = Process.Start(info)
            If Not program.WaitForExit(60000) Then
                program.Kill()
                Assert.True(False, "GalneNia.exe did not end by itself: " & String.Join(" ", args))
            End If
        End Using
    End Sub

    ''' <summary>Deletes Report/&lt;file&gt; beside the program, runs it, and gives the file's text, or Nothing.</summary>
    Public Shared Function Export(ByVal file As String, ByVal ParamArray args() As String) As String
        Dim report = Path.Combine(ProgramFolder, "Report", file)
        IO.File.Delete(report)
        RunProgram(args)
        Return If(IO.File.Exists(report), IO.File.ReadAllText(report, Encoding.UTF8), Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _server.HasExited Then _server.Kill()
        _server.WaitForExit()
        File.Delete(_database)
    End Sub
End Class

<CollectionDefinition("program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
