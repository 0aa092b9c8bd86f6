' Runs against the site that ./start serves.
Public Class PageTests

    Private Const Url As String = "http://127.0.0.1:8080/DailyStatementdetailed.aspx"

    <Fact>
    Public Sub SearchPostsBackWithTheDatesKeptAndDateloadAgain()
        Using client As New HttpClient()
            ' The first GET supplies the __VIEWSTATE and __EVENTVALIDATION values that the
            ' postback below must send back.
            Dim page = client.GetStringAsync(Url).Result
            Assert.Contains("Report Date From:", page)
            Dim field = Function(name As String) Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
            ' These fields imitate an ASP.NET AJAX partial postback: ScriptManager1 names the
            ' panel and the button that triggered it, and __ASYNCPOST marks it as asynchronous.
            Dim search As New HttpRequestMessage(HttpMethod.Post, Url) With {
                .Content = New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                    {"ScriptManager1", "UpdatePanel2|butsearch"}, {"__ASYNCPOST", "true"}, {"butsearch", "Search [Alt+R]"},
                    {"__VIEWSTATE", field("__VIEWSTATE")}, {"__EVENTVALIDATION", field("__EVENTVALIDATION")},
                    {"txtfrom", "12/01/2026"}, {"txtto", "12/15/2026"}})}
            search.Headers.Add("X-MicrosoftAjax", "Delta=true")
            Dim delta = client.SendAsync(search).Result.Content.ReadAsStringAsync().Result
            ' Delta replies are pipe-separated length|type|id|content records, so [^|]* keeps both
            ' dates, in this order, inside the UpdatePanel2 record.
            Assert.Matches("\|updatePanel\|UpdatePanel2\|[^|]*value=""12/01/2026""[^|]*value=""12/15/2026""", delta)
            ' dateload() has to come back in the startup script block, since a partial update
            ' replaces the panel's inputs.
            Assert.Matches("\|scriptStartupBlock\|[^|]*\|[^|]*dateload\(\);", delta)
        End Using
    End Sub

    <Fact>
    Public Sub BothDateBoxesGetADatePicker()
        ' A fresh temporary profile and --dump-dom make Chromium print the DOM after the page's
        ' scripts have run, with no state from earlier runs.
        Dim chromium = Process.Start(New ProcessStartInfo("/usr/bin/chromium",
            "--headless --no-sandbox --disable-gpu --disable-quic --no-first-run --disable-background-networking " &
            "--disable-component-update --disable-sync --user-data-dir=" & Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) &
            " --dump-dom " & Url) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim dom = chromium.StandardOutput.ReadToEnd()
        Assert.Matches("id=""txtfrom""[^>]*hasDatepicker", dom)
        Assert.Matches("id=""txtto""[^>]*hasDatepicker", dom)
    End Sub

End Class
