Imports System.Globalization
Imports System.Net
Imports System.Net.Http
Imports OpenQA.Selenium
Imports Xunit

''' <summary>
''' All instances share one Site fixture; xUnit builds a new instance for each test, so every test
''' gets fresh codes and its own request, bed and menu rows.
''' </summary>
<Collection("Site")>
Public Class PageTests

    Private ReadOnly site As Site
    ''' <summary>
    ''' Twelve hex characters of a new GUID keep this test's rows apart from those of other tests;
    ''' the same value also serves as the bed's BD_CODE.
    ''' </summary>
    Private ReadOnly ipNo As String = "IP" & Guid.NewGuid().ToString("N").Substring(0, 12)
    Private ReadOnly userCode As String = "U" & Guid.NewGuid().ToString("N").Substring(0, 12)
    Private ReadOnly browser As New Browser

    Public Sub New(site As Site)
        Me.site = site
        ' The tests read IRC_CLOSED as 'N' and BS_STATUS as 'O' on these rows without setting
        ' them, so they rely on the column defaults.
        site.Execute("INSERT INTO IP_RELIEVE_REQUEST (IP_NO, IPC_SLNO) VALUES (@p0, 1)", ipNo)
        ' @p0 is used twice so both BD_CODE and IP_NO equal ipNo, matching the BD_CODE and Ip_no
        ' that PageUrl passes.
        site.Execute("INSERT INTO BED_STATUS (BD_CODE, RT_CODE, IP_NO, PT_NO) VALUES (@p0, 'R1', @p0, 'P7')", ipNo)
    End Sub

    Private Function PageUrl(Optional ipcSlno As String = "1") As String
        ' The apostrophe in Pt_Name (%27) and the request time 01/01/2020 18:30:00 let tests check
        ' escaping in the page script and the lower bound on the release date.
        Return "/NS/RelieveRequestClose.aspx?Pt_no=P7&Pt_Name=Ann%20O%27Neil&Pt_Age=40/F&Pt_Bed=B12&Req_Date=01/01/2020%2018:30:00" &
               "&Ip_no=" & ipNo & "&Ipc_Slno=" & ipcSlno & "&BD_CODE=" & ipNo & "&RT_CODE=R1"
    End Function

    Private Sub GrantRelDateEdit(user As String, moduleCode As String)
        ' Inserts by column order a USER_MENU row for hospital H1 with menu type 'S' and menu id
        ' 'RELDATEEDIT'; user and module vary so a test can grant the right in the wrong place.
        site.Execute("INSERT INTO USER_MENU VALUES ('H1', @p0, @p1, 'S', 'RELDATEEDIT')", user, moduleCode)
    End Sub

    Private Function Request(column As String) As Object
        ' Returns the named column of the first matching row, DBNull.Value when it is null and
        ' Nothing when no row matches.
        Return site.Execute("SELECT " & column & " FROM IP_RELIEVE_REQUEST WHERE IP_NO = @p0", ipNo)
    End Function

    Private Function Bed(column As String) As Object
        Return site.Execute("SELECT " & column & " FROM BED_STATUS WHERE BD_CODE = @p0", ipNo)
    End Function

    <Fact>
    Public Sub OpenShowsDetailsAndTheReleaseDateRight()
        GrantRelDateEdit(userCode, "NS")
        browser.Open(PageUrl(), userCode)
        Assert.Contains("$('#txtPt_Name').text('Ann O\u0027Neil');", browser.Html)
        Assert.Contains("$('#txtPt_Reqdate').text('01/01/2020 18:30:00');", browser.Html)
        ' The release date box is rendered disabled even for a holder of the right, while
        ' hdnRelDateEdit reports 'Y'; the date shown must be within the last two minutes.
        Assert.Matches("id=""txtRelDate""[^>]* disabled=""disabled""", browser.Html)
        Dim shown As DateTime = DateTime.ParseExact(browser.Field("txtRelDate"), "dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture)
        Assert.InRange(shown, DateTime.Now.AddMinutes(-2), DateTime.Now)
        Assert.Equal("Y", browser.Field("hdnRelDateEdit"))
    End Sub

    <Fact>
    Public Sub MenusOfAnotherUserOrModuleGiveNoRight()
        ' One grant goes to another user in module NS and one to this user in module OT; neither
        ' may count for this user on this page.
        GrantRelDateEdit(userCode & "X", "NS")
        GrantRelDateEdit(userCode, "OT")
        browser.Open(PageUrl(), userCode)
        Assert.Equal("N", browser.Field("hdnRelDateEdit"))
    End Sub

    <Fact>
    Public Sub FailedMenuLookupIsLoggedAndGivesNoRight()
        ' Signing in without HoCode leaves the hospital code out of Session; the test expects the
        ' menu lookup to fail, the failure to be logged with the page path, and the right to fall
        ' back to 'N'.
        browser.Open("/Login.aspx?UserCode=" & userCode & "&ReturnUrl=" & WebUtility.UrlEncode(PageUrl()))
        Assert.Equal("N", browser.Field("hdnRelDateEdit"))
        Assert.Contains("Exception Path : " & PageUrl(), IO.File.ReadAllText(IO.Path.Combine(site.Root, "src", "App_Data", "Log", "ErrorLog.txt")))
    End Sub

    <Fact>
    Public Sub NotSignedInGoesToSignIn()
        Using client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
            ' With redirects not followed, the first response is the 302 that CheckSession sends.
            Dim response As HttpResponseMessage = client.GetAsync(Site.Address & PageUrl()).Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            ' HttpUtility.UrlEncode writes lowercase hex, hence %2f in the expected Location.
            Assert.StartsWith("/Login.aspx?ReturnUrl=%2fNS%2fRelieveRequestClose.aspx", response.Headers.Location.OriginalString)
        End Using
    End Sub

    <Fact>
    Public Sub SaveClosesTheRequestAndRelievesTheBed()
        browser.Open(PageUrl(), userCode)
        ' No right is granted here, so the posted 02/01/2020 date is not saved; the stored date is
        ' near the current time and equal on request and bed.
        Assert.Contains("ShowSuccess();", browser.Save("chkReq_Close", "on", "txtRemarks", "Relieved", "txtRelDate", "02/01/2020 09:00:00 AM"))
        Assert.Equal("Y", Request("IRC_CLOSED"))
        Assert.Equal("Relieved", Request("IRC_ISSUE_REMARKS"))
        Assert.InRange(CDate(Request("IRC_REL_DATE")), DateTime.Now.AddMinutes(-2), DateTime.Now)
        Assert.Equal("R", Bed("BS_STATUS"))
        Assert.Equal(Request("IRC_REL_DATE"), Bed("BS_REL_DATE"))
    End Sub

    <Fact>
    Public Sub HolderOfRelDateEditSavesThePostedReleaseDate()
        GrantRelDateEdit(userCode, "NS")
        browser.Open(PageUrl(), userCode)
        Assert.Contains("ShowSuccess();", browser.Save("chkReq_Close", "on", "txtRelDate", "02/01/2020 09:15:00 AM"))
        ' With the right, the posted date is stored exactly, on both the request and the bed.
        Assert.Equal(New DateTime(2020, 1, 2, 9, 15, 0), Request("IRC_REL_DATE"))
        Assert.Equal(New DateTime(2020, 1, 2, 9, 15, 0), Bed("BS_REL_DATE"))
    End Sub

    <Fact>
    Public Sub UntickedBoxWarnsAndSavesNothing()
        browser.Open(PageUrl(), userCode)
        Assert.Contains("ShowError('Warning','Mark issue relieve request');", browser.Save("txtRemarks", "Relieved"))
        Assert.Equal("N", Request("IRC_CLOSED"))
    End Sub

    <Fact>
    Public Sub ReleaseBeforeRequestWarnsAndSavesNothing()
        GrantRelDateEdit(userCode, "NS")
        browser.Open(PageUrl(), userCode)
        ' 06:29 PM is one minute before the request's 18:30, so the page must refuse and leave
        ' both rows unchanged.
        Assert.Contains("ShowError('Warning','Release date must be greater than release request date');", browser.Save("chkReq_Close", "on", "txtRelDate", "01/01/2020 06:29:00 PM"))
        Assert.Equal("N", Request("IRC_CLOSED"))
        Assert.Equal("O", Bed("BS_STATUS"))
    End Sub

    <Fact>
    Public Sub AlreadyClosedRequestLeavesTheBed()
        ' With the request already closed, RelieveRequestClose matches no row; the test expects no
        ' success message, no remarks and a bed still at 'O'.
        site.Execute("UPDATE IP_RELIEVE_REQUEST SET IRC_CLOSED = 'Y' WHERE IP_NO = @p0", ipNo)
        browser.Open(PageUrl(), userCode)
        Dim delta As String = browser.Save("chkReq_Close", "on", "txtRemarks", "Again")
        Assert.DoesNotContain("ShowSuccess();", delta)
        Assert.Equal(DBNull.Value, Request("IRC_ISSUE_REMARKS"))
        Assert.Equal("O", Bed("BS_STATUS"))
    End Sub

    <Fact>
    Public Sub FailureSaysTheRequestIsNotClosed()
        ' "none" as Ipc_Slno makes CInt in RelieveRequestClose throw; the page is expected to
        ' report that the request is not closed and leave the bed alone.
        browser.Open(PageUrl("none"), userCode)
        Assert.Contains("ShowError('Error','Request is not Closed');", browser.Save("chkReq_Close", "on"))
        Assert.Equal("O", Bed("BS_STATUS"))
    End Sub

    ' In headless Chromium, signed in through the stand-in.
    Private Function OpenInChromium(Optional holdsRelDateEdit As Boolean = False) As IWebDriver
        If holdsRelDateEdit Then GrantRelDateEdit(userCode, "NS")
        ' Every Chromium test uses the fixture's single driver, so cookies and windows carry over
        ' between tests; each visit to the sign-in URL sets the session's user again.
        Dim chromium As IWebDriver = site.Chromium
        chromium.Navigate().GoToUrl(Site.Address & "/Login.aspx?HoCode=H1&UserName=Nurse&UserCode=" & userCode & "&ReturnUrl=" & WebUtility.UrlEncode(PageUrl()))
        Return chromium
    End Function

    <Fact>
    Public Sub UntickedSaveShowsTheWarningAndKeepsTheDetails()
        Dim chromium As IWebDriver = OpenInChromium()
        chromium.FindElement(By.Id("btnSettingSave")).Click()
        ' The message shows in a jQuery UI dialog: its content holds the text and its title holds
        ' the level.
        Assert.Equal("Mark issue relieve request", chromium.FindElement(By.CssSelector(".ui-dialog-content")).Text)
        Assert.Equal("Warning", chromium.FindElement(By.CssSelector(".ui-dialog-title")).Text)
        Assert.Equal("Ann O'Neil", chromium.FindElement(By.Id("txtPt_Name")).Text)
    End Sub

    <Fact>
    Public Sub TickedSaveSavesTheTypedRemarks()
        Dim chromium As IWebDriver = OpenInChromium()
        ' Remarks start disabled and can be typed only after the box is ticked.
        Assert.False(chromium.FindElement(By.Id("txtRemarks")).Enabled)
        chromium.FindElement(By.Id("chkReq_Close")).Click()
        chromium.FindElement(By.Id("txtRemarks")).SendKeys("Relieved by ward")
        chromium.FindElement(By.Id("btnSettingSave")).Click()
        Assert.Equal("Relieve request is closed", chromium.FindElement(By.CssSelector(".ui-dialog-content")).Text)
        Assert.Equal("Relieved by ward", Request("IRC_ISSUE_REMARKS"))
    End Sub

    <Fact>
    Public Sub HolderOfRelDateEditPicksAnEarlierReleaseDate()
        Dim chromium As IWebDriver = OpenInChromium(holdsRelDateEdit:=True)
        chromium.FindElement(By.Id("txtRelDate")).Click()
        ' The previous-month arrow brings last month's grid into view before a day in it is
        ' clicked.
        chromium.FindElement(By.CssSelector(".xdsoft_prev")).Click()
        ' data-month counts from zero, so .NET month 1 (January) is matched as 0; day 15 of last
        ' month is always before today.
        chromium.FindElement(By.CssSelector("td[data-date='15'][data-month='" & (DateTime.Now.AddMonths(-1).Month - 1) & "']")).Click()
        Dim picked As DateTime = DateTime.ParseExact(chromium.FindElement(By.Id("txtRelDate")).GetAttribute("value"), "dd/MM/yyyy hh:mm:ss tt", CultureInfo.InvariantCulture)
        Assert.True(picked < DateTime.Today)
        chromium.FindElement(By.Id("chkReq_Close")).Click()
        chromium.FindElement(By.Id("btnSettingSave")).Click()
        Assert.Equal("Relieve request is closed", chromium.FindElement(By.CssSelector(".ui-dialog-content")).Text)
        ' The stored date must equal the picked value to the second.
        Assert.Equal(picked, Request("IRC_REL_DATE"))
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        Dim chromium As IWebDriver = OpenInChromium()
        Dim opener As String = chromium.CurrentWindowHandle
        ' Opens a second window named 'request' on the same page; clicking Close there must leave
        ' only the first window open.
        DirectCast(chromium, IJavaScriptExecutor).ExecuteScript("window.open(location.href, 'request')")
        chromium.SwitchTo().Window("request").FindElement(By.Id("btnSettingClose")).Click()
        Assert.Equal({opener}, chromium.WindowHandles)
        ' Switching back leaves the shared driver on a live window for the next test.
        chromium.SwitchTo().Window(opener)
    End Sub

End Class
