Imports System.IO
Imports System.Threading
Imports pdfSplitMerge.LicenseDNAWebservice
Imports Xunit

''' <summary>Starts the licensing server's stand-in for the tests of a class, and stops it after.</summary>
Public Class LicenseServerFixture
    Implements IDisposable

    Private ReadOnly server As Process

    Public Sub New()
        Dim start As New ProcessStartInfo("mono", """" + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LicenseServer.exe") + """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        server = Process.Start(start)
        ' The first line the server prints comes after listener.Start, so reading it blocks until
        ' requests can be taken.
        server.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The server loops forever, so it has to be killed.
        server.Kill()
        server.Dispose()
    End Sub
End Class

''' <summary>The licensing client, made as the program makes it, against the stand-in.</summary>
Public Class Service1Tests
    Implements IClassFixture(Of LicenseServerFixture)

    ''' <summary>
    ''' The fixture is shared by the class, while each test gets a new client.
    ''' </summary>
    Private ReadOnly client As New Service1

    <Fact>
    Public Sub BlockingCallsReadEachKindOfAnswer()
        ' Each kind of answer is checked: a string naming the operation, an Integer of 0, an empty
        ' array, and a DataSet with no tables.
        Assert.Contains("ActivateProduct", client.ActivateProduct("Ann", "Lee", "ann@example.org", "MC-1", 7, "PC-1"))
        Assert.Equal(0, client.GetCompanyID("Acme"))
        Assert.Empty(client.GetAllProductsNames())
        Assert.Empty(client.GetCustomers(7).Tables)
    End Sub

    <Fact>
    Public Sub AsyncCallRaisesItsCompletedEvent()
        Dim completed As New ManualResetEventSlim
        Dim answer As ActivateProductCompletedEventArgs = Nothing
        AddHandler client.ActivateProductCompleted, Sub(sender, e)
                                                         answer = e
                                                         completed.Set()
                                                     End Sub

        ' The state object passed last must come back as UserState in the Completed event's
        ' arguments.
        client.ActivateProductAsync("Ann", "Lee", "ann@example.org", "MC-1", 7, "PC-1", "state")

        ' The wait is bounded, so a missing event fails the test after 30 seconds instead of
        ' hanging.
        Assert.True(completed.Wait(TimeSpan.FromSeconds(30)))
        Assert.Null(answer.Error)
        Assert.Equal("state", answer.UserState)
        Assert.Contains("ActivateProduct", answer.Result)
    End Sub

    <Fact>
    Public Sub DefaultCredentialsFollowTheRuleForLocalHosts()
        Assert.Equal("http://localhost:8094/Service1.asmx", client.Url)
        Assert.True(client.UseDefaultCredentials)
        ' Setting a non-local Url turns default credentials off when they were never set
        ' explicitly.
        client.Url = "http://licensing.example/Service1.asmx"
        Assert.False(client.UseDefaultCredentials)

        ' Set explicitly before the Url changes, UseDefaultCredentials keeps its value.
        Dim chosen As New Service1 With {.UseDefaultCredentials = True}
        chosen.Url = "http://licensing.example/Service1.asmx"
        Assert.True(chosen.UseDefaultCredentials)
    End Sub
End Class
