''' <summary>
''' Help tip 7 as a user reaches it, over HTTP against the site that ./start.sh serves at SITE_URL.
''' </summary>
Public Class Tip7Tests

    ''' <summary>
    ''' Shared by every test and helper; each call blocks on .Result instead of awaiting.
    ''' </summary>
    Private Shared ReadOnly Client As New HttpClient()
    Private Shared ReadOnly PageUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080") & "/help/tips/tip7.aspx"

    ''' <summary>
    ''' The style block that ReturnCSSStyling builds from the values in src/web.config.
    ''' </summary>
    Private Shared Function ExpectedStyling() As String
        ' Climbs four directories from the test build output folder to reach src/web.config, so it
        ' depends on how deep that output folder sits.
        Dim config As XDocument = XDocument.Load(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "src", "web.config"))
        ' Returns the value attribute of the first add element whose key matches; First throws
        ' when the key is absent, so a missing setting fails the test.
        Dim setting = Function(key As String) config...<add>.First(Function(a) a.@key = key).@value
        ' Mirrors only the body rule line that ReturnCSSStyling builds, so a change to that format
        ' must be copied here.
        Return "body { font-family: " & setting("FontFamily") & "; font-size: " & setting("FontSize") & "; }"
    End Function

    Private Shared Sub AssertStylingInHead(ByVal html As String)
        ' IndexOf gives -1 when the styling is absent, and -1 never lies after the title, so the
        ' check fails. For example, title ending at 100, styling at 250 and head closing at 400
        ' passes.
        Dim styling As Integer = html.IndexOf(ExpectedStyling())
        Assert.True(styling > html.IndexOf("</title>") AndAlso styling < html.IndexOf("</head>"), "styling not in the head after the title")
    End Sub

    Private Shared Function PostBack(ByVal fields As Dictionary(Of String, String), Optional ByVal async As Boolean = False) As HttpResponseMessage
        ' Each postback first fetches the page fresh, because the server checks the posted view
        ' state and event validation against what it issued.
        Dim html As String = Client.GetStringAsync(PageUrl).Result
        For Each hidden As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' Overwrites any entry with the same key that the caller supplied, after reversing the
            ' HTML entity encoding of the attribute.
            fields(hidden) = WebUtility.HtmlDecode(Regex.Match(html, "id=""" & hidden & """ value=""([^""]*)""").Groups(1).Value)
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, PageUrl) With {.Content = New FormUrlEncodedContent(fields)}
        ' Marks a partial-page request, so the server answers in the pipe-delimited delta format
        ' rather than a full page.
        If async Then request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return Client.SendAsync(request).Result
    End Function

    <Fact>
    Public Sub ShowsTip7WithStylingLinksAndStylesheet()
        Dim response As HttpResponseMessage = Client.GetAsync(PageUrl).Result
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        AssertStylingInHead(html)
        Assert.Contains("Hints & Tips 7 of 14", html)
        Assert.Contains("id=""MainPanel""", html)
        ' The [^>]* part keeps the match inside the button's own tag.
        Assert.Matches("id=""PreviousButton""[^>]*onclick=""NavPreviousTip\(\);""", html)
        Assert.Matches("id=""NextButton""[^>]*onclick=""NavNextTip\(\);""", html)
        Assert.Matches("id=""CloseButton""[^>]*onclick=""Close_Window\(\);""", html)
        ' Resolves the first link href against the page address, so a relative stylesheet path
        ' also works.
        Dim stylesheet As New Uri(New Uri(PageUrl), Regex.Match(html, "<link href=""([^""]*)""").Groups(1).Value)
        Assert.Equal(HttpStatusCode.OK, Client.GetAsync(stylesheet).Result.StatusCode)
    End Sub

    <Fact>
    Public Sub PostBackKeepsStylingFromViewState()
        Dim response As HttpResponseMessage = PostBack(New Dictionary(Of String, String) From {{"__EVENTTARGET", "NextButton"}, {"__EVENTARGUMENT", ""}})
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        AssertStylingInHead(response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub LinkPostBackIsAsynchronousAndUpdatesMainPanel()
        ' The script manager field names the panel and the control that triggered it, separated by
        ' a pipe.
        Dim response As HttpResponseMessage = PostBack(New Dictionary(Of String, String) From {
            {"RadScriptManager1", "MainPanel|NextButton"}, {"__ASYNCPOST", "true"}, {"__EVENTTARGET", "NextButton"}, {"__EVENTARGUMENT", ""}}, True)
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("|updatePanel|MainPanel|", response.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub PostBackWithMarkupIsRefused()
        ' Request validation rejects form values that look like markup, so the page never renders.
        Dim response As HttpResponseMessage = PostBack(New Dictionary(Of String, String) From {{"__EVENTTARGET", "NextButton"}, {"__EVENTARGUMENT", "<b>x</b>"}})
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("potentially dangerous Request.Form value", html)
        Assert.DoesNotContain("Hints & Tips 7 of 14", html)
    End Sub

End Class
