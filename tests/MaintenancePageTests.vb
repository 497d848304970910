Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>Starts the site with ./start, as the README does, on a port of the tests' own.</summary>
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' Four directories up from the test binaries is the directory holding the start script and
    ''' src/App_Data, which every other path here is built from.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../.."))
    ''' <summary>
    ''' The port must agree with the PORT value handed to start below and with the message of the
    ''' port check.
    ''' </summary>
    Public Const Address As String = "http://127.0.0.1:8190"
    Public Const Page As String = Address & "/help/maintenancemode.aspx"
    ''' <summary>
    ''' Kept so that Dispose can stop the server once the fixture is done.
    ''' </summary>
    Private ReadOnly Server As Process

    Public Sub New()
        ' Another server left on the port would answer in this one's place.
        If Answers() Then Throw New InvalidOperationException("Port 8190 is taken")
        Dim start As New ProcessStartInfo(Path.Combine(Root, "start"))
        start.Environment("PORT") = "8190"
        Server = Process.Start(start)
        ' With 240 tries 500 ms apart, the site gets about two minutes to start answering before
        ' the constructor gives up.
        For attempt = 1 To 240
            If Answers() Then Return
            Threading.Thread.Sleep(500)
        Next
        Throw New TimeoutException("The site did not answer at " & Page)
    End Sub

    Private Shared Function Answers() As Boolean
        Using client As New HttpClient()
            Try
                ' A refused connection surfaces from Result as an AggregateException and counts as
                ' not answering, as does any non-success status.
                Return client.GetAsync(Page).Result.IsSuccessStatusCode
            Catch ex As AggregateException
                Return False
            End Try
        End Using
    End Function

    Public Shared Sub Sql(statements As String)
        ' All the statements go to sqlite3 as one argument, so a semicolon-separated batch runs in
        ' one call, and waiting for the exit makes the change visible to the next page request.
        Dim sqlite = Process.Start(New ProcessStartInfo("sqlite3", {Path.Combine(Root, "src/App_Data/site.db"), statements}))
        sqlite.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Killing the whole tree also stops any process that start launched beneath it.
        Server.Kill(True)
    End Sub

End Class

''' <summary>
''' The class fixture starts one site for all of these tests, so they share its database and each
''' test first writes the rows it relies on.
''' </summary>
Public Class MaintenancePageTests
    Implements IClassFixture(Of Site)

    Private ReadOnly Client As New HttpClient()

    Private Function GetPage() As String
        Return Client.GetStringAsync(Site.Page).Result
    End Function

    <Fact>
    Public Sub ShowsTheMaintenanceModeAccountEncodedOnce()
        ' The raw ampersand of FirstName must appear as &amp; exactly once, and the stored
        ' 'O&amp;Brien<b>' must appear as O&amp;Brien&lt;b&gt;.
        Site.Sql("DELETE FROM UserAccounts; DELETE FROM SystemSettings; INSERT INTO UserAccounts VALUES (7, 'O&Brien', 'O&amp;Brien<b>'); INSERT INTO SystemSettings VALUES (7);")
        Dim html = GetPage()
        Assert.Contains("<span id=""UserID"">UserID: 7</span>", html)
        Assert.Contains("<span id=""FirstName"">FirstName: O&amp;Brien</span>", html)
        Assert.Contains("<span id=""Surname"">Surname: O&amp;Brien&lt;b&gt;</span>", html)
    End Sub

    <Fact>
    Public Sub ShowsUnknownWhenNoAccountMatches()
        ' The setting names account 8 while the only account is 7, so no row matches.
        Site.Sql("DELETE FROM UserAccounts; DELETE FROM SystemSettings; INSERT INTO UserAccounts VALUES (7, 'Ann', 'Lee'); INSERT INTO SystemSettings VALUES (8);")
        Dim html = GetPage()
        Assert.Contains("<span id=""UserID"">UserID: Unknown</span>", html)
        Assert.Contains("<span id=""FirstName"">FirstName: Unknown</span>", html)
        Assert.Contains("<span id=""Surname"">Surname: Unknown</span>", html)
    End Sub

    <Fact>
    Public Sub AFailingQueryStillRendersAndIsLogged()
        Dim log = Path.Combine(Site.Root, "src/App_Data/DebugInfo.log")
        ' Counting before and after, rather than expecting an empty log, allows for entries the
        ' log already holds from earlier runs.
        Dim errorsLogged = Function() If(File.Exists(log), Regex.Matches(File.ReadAllText(log), "\tGeneral Error\t").Count, 0)
        Dim before = errorsLogged()
        ' With the table gone the page's query fails; the labels then stay empty rather than
        ' showing Unknown, and one General Error entry is logged.
        Site.Sql("DROP TABLE SystemSettings;")
        Try
            Dim html = GetPage()
            Assert.Contains("<span id=""UserID"">UserID: </span>", html)
            Assert.Contains("<span id=""Surname"">Surname: </span>", html)
            Assert.Equal(before + 1, errorsLogged())
        Finally
            ' Restoring the schema in Finally gives later tests their tables back even when an
            ' assertion fails.
            Site.Sql(File.ReadAllText(Path.Combine(Site.Root, "src/App_Data/schema.sql")))
        End Try
    End Sub

    <Fact>
    Public Sub ShowsTheSignedInAccountThenEndsTheSession()
        ' A client of its own keeps this session's cookie apart from the shared Client.
        Using client As New HttpClient(New HttpClientHandler() With {.CookieContainer = New CookieContainer()})
            ' %26 arrives as an ampersand, so FirstName is Tom&Co and must render as Tom&amp;Co.
            client.GetAsync(Site.Address & "/signin.axd?UserID=3&FirstName=Tom%26Co&Surname=Smith").Result.EnsureSuccessStatusCode()
            Dim response = client.GetAsync(Site.Page).Result
            Dim html = response.Content.ReadAsStringAsync().Result
            Assert.Contains("<span id=""CurrentUserID"">UserID: 3</span>", html)
            Assert.Contains("<span id=""CurrentFirstName"">FirstName: Tom&amp;Co</span>", html)
            Assert.Contains("<span id=""CurrentSurname"">Surname: Smith</span>", html)
            ' An emptied ASP.NET_SessionId cookie shows that the page ended the session after
            ' showing it.
            Assert.Contains(response.Headers.GetValues("Set-Cookie"), Function(cookie) cookie.StartsWith("ASP.NET_SessionId=;"))

            ' The same cookie jar now brings back no signed-in values.
            html = client.GetStringAsync(Site.Page).Result
            Assert.Contains("<span id=""CurrentUserID"">UserID: </span>", html)
            Assert.Contains("<span id=""CurrentFirstName"">FirstName: </span>", html)
            Assert.Contains("<span id=""CurrentSurname"">Surname: </span>", html)
        End Using
    End Sub

    <Fact>
    Public Sub EverythingThePageLoadsAnswers()
        Dim html = GetPage()
        ' Group 1 captures each address from the href or src of link, script and img tags and from
        ' url('...') in styles, up to the next quote.
        Dim loads = Regex.Matches(html, "(?:<(?:link|script|img)\b[^>]*?\b(?:href|src)=""|url\(')([^""']+)")
        Assert.Contains(loads, Function(load) load.Value.Contains("WebResource.axd"))
        Assert.Contains(loads, Function(load) load.Value.Contains("ScriptResource.axd"))
        For Each load As Match In loads
            ' Attribute values carry &amp; for query-string ampersands, so they are decoded and
            ' then resolved against the page's address.
            Dim url As New Uri(New Uri(Site.Page), WebUtility.HtmlDecode(load.Groups(1).Value))
            Assert.True(Client.GetAsync(url).Result.StatusCode = HttpStatusCode.OK, url.ToString())
        Next
    End Sub

End Class
