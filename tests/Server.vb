' Starts the page as the README does, before any test: the database, Mono's FastCGI server on src/ and
' nginx in front of it; stops both after the last test.
Imports System.Xml.Linq
Imports Npgsql

<SetUpFixture>
Public Class Server
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
    Private Shared fastCgi As Process
    Private Shared ReadOnly ConnectionString As String = XDocument.Load(Path.Combine(Root, "src", "web.config")).Descendants("add").
        First(Function(add) add.Attribute("name")?.Value = "ConnectionString").Attribute("connectionString").Value

    <OneTimeSetUp>
    Public Sub Start()
        Run("su", "postgres -c ""psql -q -v ON_ERROR_STOP=1""", File.ReadAllText(Path.Combine(Root, "src", "App_Data", "schema.sql")))
        fastCgi = Process.Start(New ProcessStartInfo("fastcgi-mono-server4", "/applications=/:src /socket=tcp:127.0.0.1:9080") With {.WorkingDirectory = Root, .UseShellExecute = False})
        Process.Start(New ProcessStartInfo("nginx", $"-c ""{Root}/nginx.conf""") With {.UseShellExecute = False})
        For attempt As Integer = 1 To 120
            If New PageClient().Open() = HttpStatusCode.OK Then Return
            Threading.Thread.Sleep(500)
        Next
        Assert.Fail("The page did not answer with HTTP 200")
    End Sub

    <OneTimeTearDown>
    Public Sub [Stop]()
        Run("nginx", $"-c ""{Root}/nginx.conf"" -s stop", Nothing)
        fastCgi.Kill()
    End Sub

    Private Shared Sub Run(fileName As String, arguments As String, input As String)
        Using started As Process = Process.Start(New ProcessStartInfo(fileName, arguments) With {.UseShellExecute = False, .RedirectStandardInput = True})
            started.StandardInput.Write(input)
            started.StandardInput.Close()
            started.WaitForExit()
            Assert.That(started.ExitCode, [Is].EqualTo(0), $"{fileName} {arguments}")
        End Using
    End Sub

    ''' <summary>The first column of the first row that a query on the page's database returns.</summary>
    Public Shared Function Scalar(sql As String) As Object
        Using connection As New NpgsqlConnection(ConnectionString), command As New NpgsqlCommand(sql, connection)
            connection.Open()
            Return command.ExecuteScalar()
        End Using
    End Function
End Class
