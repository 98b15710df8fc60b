Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports OpenQA.Selenium.Chrome

' The site as ./serve runs it, and a nurse's browser session against it.
<Xunit.CollectionDefinition("Site")>
Public Class SiteCollection
    Implements Xunit.ICollectionFixture(Of Site)
End Class

''' <summary>
''' One instance serves the whole Site collection: it finds the repository root, starts the server,
''' waits until it answers, and then hands out database access and a browser.
''' </summary>
Public Class Site
    Implements IDisposable

    Public Const Address As String = "http://127.0.0.1:8091"
    Public ReadOnly Root As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly ConnectionString As String
    Private ReadOnly server As Process
    Private headlessChromium As ChromeDriver

    Public Sub New()
        Do Until File.Exists(Path.Combine(Root, "serve"))
            ' Walks up one folder at a time from the test binaries until a folder holds the serve
            ' script.
            Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
        ' The connection string comes from the site's own Web.config, so the tests use the same
        ' database as the pages.
        ConnectionString = XDocument.Load(Path.Combine(Root, "src", "Web.config")).Descendants("add").First(Function(e) e.@name = "CAS").@connectionString
        server = Process.Start(New ProcessStartInfo("bash", "serve 8091") With {.WorkingDirectory = Root, .UseShellExecute = False})
        Using client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
            ' Polls once a second for up to 60 tries; the 302 sign-in redirect from the page means
            ' the site is up. Connection errors come out of .Result as AggregateException and are
            ' ignored, and after 60 tries the constructor returns anyway.
            For attempt As Integer = 1 To 60
                Try
                    If client.GetAsync(Address & "/NS/RelieveRequestClose.aspx").Result.StatusCode = HttpStatusCode.Found Then Exit For
                Catch ex As AggregateException
                End Try
                Threading.Thread.Sleep(1000)
            Next
        End Using
    End Sub

    Public Function Execute(sql As String, ParamArray values As Object()) As Object
        Using connection As New NpgsqlConnection(ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Public ReadOnly Property Chromium As ChromeDriver
        Get
            ' Created on first use and kept for the fixture's lifetime, so tests that never use
            ' Chromium do not start it.
            If headlessChromium Is Nothing Then
                Dim options As New ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
                options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run", "--disable-background-networking", "--disable-component-update", "--disable-sync")
                headlessChromium = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
                ' The implicit wait lets FindElement retry for up to 10 seconds, so the tests can
                ' find dialogs that appear only after the postback returns.
                headlessChromium.Manage().Timeouts().ImplicitWait = TimeSpan.FromSeconds(10)
            End If
            Return headlessChromium
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        headlessChromium?.Quit()
        ' kill sends SIGTERM to the bash process that runs serve, and WaitForExit then waits for
        ' it to end.
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit()
    End Sub

End Class

Public Class Browser

    ''' <summary>
    ''' The cookie container keeps the session cookie from sign-in, so later requests run as the
    ''' same user.
    ''' </summary>
    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer})
    Public Url As String
    Public Html As String

    ' Opens the page; with a user code, through the sign-in stand-in first.
    Public Sub Open(url As String, Optional userCode As String = Nothing)
        Me.Url = url
        ' Url keeps the page address for Save, while the GET goes through sign-in and follows its
        ' redirect back to the page.
        If userCode IsNot Nothing Then url = "/Login.aspx?HoCode=H1&UserName=Nurse&UserCode=" & userCode & "&ReturnUrl=" & WebUtility.UrlEncode(url)
        Html = Client.GetStringAsync(Site.Address & url).Result
    End Sub

    Public Function Field(id As String) As String
        ' Takes the value attribute of the first tag with that id, HTML-decoded; it needs id
        ' before value in the tag, and a missing field gives an empty string.
        Return WebUtility.HtmlDecode(Regex.Match(Html, "id=""" & id & """[^>]*? value=""([^""]*)""").Groups(1).Value)
    End Function

    ' Save, as ScriptManager posts it; returns the delta that the server sends.
    Public Function Save(ParamArray fields As String()) As String
        ' The form starts from the hidden state of the last page, including hdnRelDateEdit, so the
        ' server validates the post as coming from that page; the fields passed in then add to or
        ' override it.
        Dim form As New Dictionary(Of String, String) From {
            {"ScriptManager1", "UpdatePanel1|btnSettingSave"}, {"__EVENTTARGET", "btnSettingSave"}, {"__EVENTARGUMENT", ""},
            {"__VIEWSTATE", Field("__VIEWSTATE")}, {"__EVENTVALIDATION", Field("__EVENTVALIDATION")}, {"__ASYNCPOST", "true"},
            {"hdnRelDateEdit", Field("hdnRelDateEdit")}}
        ' fields holds name and value pairs, each name followed by its value; an odd count throws
        ' on the last name.
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, Site.Address & Url) With {.Content = New FormUrlEncodedContent(form)}
        ' This header makes ASP.NET answer with a partial-page delta, which the tests search for
        ' script calls such as ShowSuccess().
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return Client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

End Class
