Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports NUnit.Framework

' A copy of the web site, served by start.sh on a loopback port of its own, with a fresh database.
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' Two folders above the test binaries, used as the root holding src, tests and start.sh.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", ".."))

    Public ReadOnly Port As Integer
    ''' <summary>
    ''' A random name under the temp folder, fixed when the instance is built; cp creates it.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly _server As Process

    Public Sub New(Optional formsBasedAuthentication As Boolean = False)
        Run("cp", Nothing, "-r", Root & "/src", Folder)
        Dim config As String = Path.Combine(Folder, "web.config")
        ' Every value="False" in web.config becomes the flag as text, True or False, so the
        ' default leaves the file unchanged.
        File.WriteAllText(config, File.ReadAllText(config).Replace("value=""False""", "value=""" & formsBasedAuthentication & """"))
        CreateDatabase(Path.Combine(Folder, "App_Data"))

        ' Binding port 0 lets the system choose a free loopback port; the listener is stopped so
        ' start.sh can bind it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()

        Dim start As New ProcessStartInfo("bash", Root & "/start.sh") With {.UseShellExecute = False}
        start.EnvironmentVariables("PORT") = Port
        start.EnvironmentVariables("SITE") = Folder
        start.EnvironmentVariables("NO_BUILD") = "1"
        _server = Process.Start(start)
        ' Polls up to 600 times at 100 ms, about a minute, and returns as soon as a connection is
        ' accepted.
        For attempt As Integer = 1 To 600
            Try
                Using client As New TcpClient("127.0.0.1", Port)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException("start.sh did not serve port " & Port)
    End Sub

    Public Shared Sub CreateDatabase(dataFolder As String)
        Dim database As String = Path.Combine(dataFolder, "users.db")
        ' Deleting first makes sqlite3 build the schema and test data in a new file; File.Delete
        ' does nothing if the file is absent.
        File.Delete(database)
        Run("sqlite3", File.ReadAllText(Root & "/src/App_Data/schema.sql") & File.ReadAllText(Root & "/tests/test-data.sql"), database)
    End Sub

    ' Runs SQL on a database and gives back what sqlite3 prints, one row a line, columns split by |.
    Public Shared Function Query(dataFolder As String, sql As String) As String
        ' Trim drops the final newline, so a single value compares equal to a plain string such as
        ' 0.
        Return Run("sqlite3", sql, Path.Combine(dataFolder, "users.db")).Trim()
    End Function

    Public Function Sql(text As String) As String
        Return Query(Path.Combine(Folder, "App_Data"), text)
    End Function

    Private Shared Function Run(program As String, input As String, ParamArray args() As String) As String
        Dim start As New ProcessStartInfo(program, String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using process As Process = Process.Start(start)
            process.StandardInput.Write(input)
            ' Closing stdin tells the program its input has ended; a Nothing input writes nothing.
            process.StandardInput.Close()
            ' Output is read to the end before waiting, so a full pipe cannot stall the exit.
            Dim output As String = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            If process.ExitCode <> 0 Then Throw New InvalidOperationException(program & " failed: " & input)
            Return output
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the bash process started for start.sh, waits for it, then deletes the copied
        ' folder with its database.
        Run("kill", Nothing, _server.Id.ToString())
        _server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
