''' <summary>
''' The example started as the README's start command starts it, with the stand-in reading a
''' policy file that the tests write before each page request.
''' </summary>
Public Class ExampleSite
    Implements IDisposable

    ''' <summary>
    ''' The service started by the script reads this temporary file anew on each call, so
    ''' overwriting it through WritePolicy changes what the very next page request shows.
    ''' </summary>
    Private ReadOnly _policyFile As String = Path.GetTempFileName()
    Private ReadOnly _start As Process

    Public Sub New()
        ' The file gets a full row before the script starts, so the first requests already find a
        ' policy; values follow the column order in WritePolicy: four flags, then four lengths.
        WritePolicy(New Object() {True, True, True, True, 8, 20, 4, 16})
        Dim root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        ' The script receives the policy file path as its argument.
        _start = Process.Start("bash", $"""{root}/example/start.sh"" ""{_policyFile}""")
        Dim deadline = Date.Now.AddMinutes(3)
        Try
            ' Polls once a second; a WebException is swallowed only before the three-minute
            ' deadline, after which it escapes, and an exited script fails the assertion at once.
            Do
                Threading.Thread.Sleep(1000)
                Assert.False(_start.HasExited, "the start script ended")
                Try
                    Fetch()
                    Exit Do
                Catch ex As Net.WebException When Date.Now < deadline
                End Try
            Loop
        Catch
            ' The constructor never returns here, so the process and temporary file are cleaned up
            ' before rethrowing.
            Dispose()
            Throw
        End Try
    End Sub

    ''' <summary>Writes the policy table (no row when row is Nothing) and returns the page's HTML.</summary>
    Public Function Page(row As Object()) As String
        WritePolicy(row)
        Return Fetch()
    End Function

    Private Sub WritePolicy(row As Object())
        Dim table As New DataTable("LoginPolicy")
        For Each name In {"IsPasswordSmallChar", "IsPasswordCapitalChar", "IsPasswordNumericChar", "IsPasswordSpecialChar"}
            table.Columns.Add(name, GetType(Boolean))
        Next
        For Each name In {"PassMinLength", "PassMaxLength", "UserNameMinLength", "UserNameMaxLength"}
            table.Columns.Add(name, GetType(Integer))
        Next
        ' With Nothing the table has columns but no row, which the page reports as not configured.
        If row IsNot Nothing Then table.Rows.Add(row)
        Dim policy As New DataSet
        policy.Tables.Add(table)
        ' The schema is written so that a reader using ReadSchema gets back Boolean and Integer
        ' columns, not strings.
        policy.WriteXml(_policyFile, XmlWriteMode.WriteSchema)
    End Sub

    Private Function Fetch() As String
        Using client As New Net.WebClient
            Return client.DownloadString("http://localhost:8080/Default.aspx")
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' TERM is sent only while the script runs; waiting afterwards ensures it has ended before
        ' the file is deleted.
        If Not _start.HasExited Then Process.Start("kill", "-TERM " & _start.Id).WaitForExit()
        _start.WaitForExit()
        File.Delete(_policyFile)
    End Sub
End Class
