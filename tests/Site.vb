Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports System.Threading
Imports Xunit

'The built site (src/) served on loopback ports of the tests' own, with a database of their own made from db/schema.sql.
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' The site serves on port 18080, and start.sh is also given 19000.
    ''' </summary>
    Public Const Url As String = "http://127.0.0.1:18080"
    Public Shared ReadOnly Root As String = FindRoot()
    Private ReadOnly server As Process

    Public Sub New()
        ' WITH (FORCE) drops the database even while connections are open, so each run starts from
        ' schema.sql alone.
        Psql("postgres", "DROP DATABASE IF EXISTS oldregistration_test WITH (FORCE)")
        Psql("postgres", "CREATE DATABASE oldregistration_test")
        Psql("oldregistration_test", File.ReadAllText(Path.Combine(Root, "db", "schema.sql")))
        Dim folder As String = Directory.CreateTempSubdirectory("oldregistration").FullName
        For Each name As String In {"bin", "Img"}
            ' The links let the temporary site use the built bin and Img folders while having a
            ' web.config of its own.
            Directory.CreateSymbolicLink(Path.Combine(folder, name), Path.Combine(Root, "src", name))
        Next
        File.WriteAllText(Path.Combine(folder, "web.config"),
                          File.ReadAllText(Path.Combine(Root, "src", "web.config")).Replace("Database=oldregistration;", "Database=oldregistration_test;"))
        server = Process.Start("bash", {Path.Combine(Root, "deploy", "start.sh"), folder, "18080", "19000"})
        Using http As New HttpClient()
            ' Up to 120 tries 500 ms apart, about a minute, before the constructor gives up with a
            ' TimeoutException.
            For attempt As Integer = 1 To 120
                Try
                    ' A refused connection surfaces through .Result as AggregateException, which
                    ' is ignored so the next try can run.
                    If http.GetAsync(Url & "/Login.aspx").Result.IsSuccessStatusCode Then Return
                Catch ex As AggregateException
                End Try
                Thread.Sleep(500)
            Next
        End Using
        Throw New TimeoutException("the site did not start")
    End Sub

    'Runs SQL through psql and answers its unaligned rows, fields split by |.
    Public Shared Function Psql(ByVal database As String, ByVal sql As String) As String
        ' -At prints rows unaligned with no headers, -q drops notices, and ON_ERROR_STOP=1 makes a
        ' failed statement end psql with a nonzero exit, which the Assert then reports.
        Dim start As New ProcessStartInfo("psql", {"-h", "127.0.0.1", "-U", "postgres", "-d", database, "-At", "-q", "-v", "ON_ERROR_STOP=1"}) With {
            .RedirectStandardInput = True, .RedirectStandardOutput = True}
        start.Environment("PGPASSWORD") = "postgres"
        Using psqlProcess As Process = Process.Start(start)
            psqlProcess.StandardInput.Write(sql)
            ' Closing standard input ends the script, so psql exits once it has run.
            psqlProcess.StandardInput.Close()
            ' Output is read before WaitForExit so a full pipe cannot hold psql up.
            Dim output As String = psqlProcess.StandardOutput.ReadToEnd()
            psqlProcess.WaitForExit()
            Assert.Equal(0, psqlProcess.ExitCode)
            ' Rows are split by newlines, e.g. two visits come back as two lines joined by vbLf.
            Return output.Trim()
        End Using
    End Function

    Public Shared Function Query(ByVal sql As String) As String
        Return Psql("oldregistration_test", sql)
    End Function

    Private Shared Function FindRoot() As String
        Dim folder As String = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "db", "schema.sql"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Return folder
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) ends the whole process tree, bash and everything start.sh started.
        server.Kill(True)
    End Sub
End Class

''' <summary>
''' Every class marked Collection("Site") shares one Site instance, and their tests do not run in
''' parallel.
''' </summary>
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of Site)
End Class
