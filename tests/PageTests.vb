' The Time Deposit Recknor page as served (start.sh), driven over HTTP as a browser posts its form.
Public Class PageTests
    ''' <summary>
    ''' The page address comes from the RECKNOR_URL environment variable; when that is unset, If
    ''' falls back to the local address, so the site must already be served there.
    ''' </summary>
    Private Shared ReadOnly PageUrl As String = If(Environment.GetEnvironmentVariable("RECKNOR_URL"), "http://127.0.0.1:8080/fd_rd_recknor_IBL.aspx")
    ''' <summary>
    ''' xUnit builds a new PageTests for each test, so every test gets its own client; HttpClient's
    ''' default handler keeps cookies, so a session set by Open carries into the Posts that follow
    ''' it.
    ''' </summary>
    Private ReadOnly client As New HttpClient()

    Public Sub New()
        ' Uplevel browser, so that the page renders its client-side validators.
        client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36")
    End Sub

    ''' <summary>
    ''' Blocks on .Result and fails the test unless the GET answers 200; Post parses the returned
    ''' markup for field names and hidden state.
    ''' </summary>
    Private Function Open() As String
        Dim response As HttpResponseMessage = client.GetAsync(PageUrl).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    ' Posts the form of html as a browser does: hidden and text inputs, each list's chosen option,
    ' the clicked button (or __EVENTTARGET for a list's auto postback), with fields named by their ID.
    Private Function Post(ByVal html As String, ByVal clicked As String, ByVal ParamArray changes() As String) As String
        Dim fields As New Dictionary(Of String, String)
        ' Submit inputs are skipped so that only the clicked button is posted later; an input with
        ' no value attribute posts empty, and values are HTML-decoded because the markup holds
        ' them entity-encoded.
        For Each input As Match In Regex.Matches(html, "<input ([^>]*)>")
            Dim attributes As String = input.Groups(1).Value
            Dim name As Match = Regex.Match(attributes, "name=""([^""]*)""")
            If name.Success AndAlso Not attributes.Contains("type=""submit""") Then
                fields(name.Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(attributes, "value=""([^""]*)""").Groups(1).Value)
            End If
        Next
        ' A list posts its selected option, or its first option when none is marked, as a browser
        ' does; the pattern needs name to be the select's first attribute.
        For Each list As Match In Regex.Matches(html, "<select name=""([^""]*)""[^>]*>(.*?)</select>", RegexOptions.Singleline)
            Dim chosen As Match = Regex.Match(list.Groups(2).Value, "selected=""selected"" value=""([^""]*)""")
            fields(list.Groups(1).Value) = If(chosen.Success, chosen.Groups(1).Value, Regex.Match(list.Groups(2).Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        ' changes is read in pairs of control ID and new value, so an odd count throws on
        ' changes(i + 1).
        For i As Integer = 0 To changes.Length - 1 Step 2
            fields(FieldName(fields, changes(i))) = changes(i + 1)
        Next
        ' A matching submit posts its name and caption so the server raises its Click; otherwise
        ' the ID is taken as an auto-postback list, as in ReckonsARecurringDeposit.
        Dim button As Match = Regex.Match(html, "<input type=""submit"" name=""([^""]*\$" & clicked & ")"" value=""([^""]*)""")
        If button.Success Then
            fields(button.Groups(1).Value) = button.Groups(2).Value
        Else
            fields("__EVENTTARGET") = FieldName(fields, clicked)
        End If
        Dim response As HttpResponseMessage = client.PostAsync(PageUrl, New FormUrlEncodedContent(fields)).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function FieldName(ByVal fields As Dictionary(Of String, String), ByVal id As String) As String
        ' Single fails the test when no field or more than one field ends in $ plus the ID, so
        ' uxDate resolves only while one name, such as the picker's $uxFdFromDate$uxDate, ends
        ' that way.
        Return fields.Keys.Single(Function(name) name.EndsWith("$" & id))
    End Function

    Private Shared Function Panel(ByVal html As String, ByVal id As String) As String
        ' Lazily matches from the div whose id ends in _ plus the ID to the first closing table
        ' tag after it; with no such div the result is empty, so later matches on it fail.
        Return Regex.Match(html, "<div id=""[^""]*_" & id & """.*?</table>", RegexOptions.Singleline).Value
    End Function

    Private Function ReckonFixedDeposit(ByVal period As String, ByVal rate As String) As String
        ' Each call starts from a fresh GET, so the period unit and other lists keep the defaults
        ' the page renders.
        Return Post(Open(), "uxFinish", "uxFdAmount", "10000", "uxDate", "2026-01-15", "uxFdPeriod", period, "uxFdInterestRate", rate)
    End Function

    <Fact>
    Public Sub OpensTheFormInTheMasterPage()
        Dim html As String = Open()
        Assert.Matches("<title>\s*Time Deposit Recknor\s*</title>", html)
        Assert.Contains("<link href=""App_Themes/bank_theme1/", html)
        Assert.Matches("<form [^>]*id=""ctl00_form1""", html)
        Assert.Matches("<select name=""[^""]*\$uxAccountTypeCode""[^>]*class=""aspNetDisabled[^>]*>\s*<option selected=""selected"" value=""75"">Fixed Deposit", html)
        For Each id As String In {"uxFdAmount", "uxFdFromDate\$uxDate", "uxFdPeriod", "uxFdPeriodUnit", "uxFdInterestRate", "uxFinish", "uxCancel"}
            Assert.Matches("name=""[^""]*\$" & id & """", html)
        Next
        Assert.Contains("Account Type:", html)
        Assert.DoesNotContain("uxInterestCalculationMethod", html)
        Assert.DoesNotContain("uxPanel1", html)
        Assert.DoesNotContain("uxPanelRD", html)
    End Sub

    <Fact>
    Public Sub DatePickerIsADateFieldThatTheBrowserRequires()
        Dim html As String = Open()
        Assert.Matches("<input name=""[^""]*\$uxFdFromDate\$uxDate"" [^>]*type=""date""", html)
        Assert.Matches("<span id=""(\w+)_uxFdFromDate_uxvReqDate""[^>]*>Select From Date</span>", html)
        Assert.Matches("_uxvReqDate.controltovalidate = ""\w+_uxFdFromDate_uxDate""", html)
        Assert.Matches("_uxvReqDate.evaluationfunction = ""RequiredFieldValidatorEvaluateIsValid""", html)
        ' The chosen date is read by the reckoning and stays in the picker after it.
        Assert.Matches("\$uxFdFromDate\$uxDate"" [^>]*value=""2026-01-15""", ReckonFixedDeposit("12", "7.5"))
    End Sub

    <Fact>
    Public Sub ReckonsAFixedDeposit()
        ' 10000 at 7.5 for 12 with the page's default unit and method: 10000 × 7.5 / 100 = 750 of
        ' interest and 10750 at maturity.
        Dim result As String = Panel(ReckonFixedDeposit("12", "7.5"), "uxPanel1")
        Assert.Matches("Interest Amount:\s*</td>\s*<td[^>]*>\s*750\.00\s", result)
        Assert.Matches("Maturity Amount  :\s*</td>\s*<td[^>]*>\s*10750\.00\s", result)
    End Sub

    <Fact>
    Public Sub RefusesAZeroPeriodAndARateOf100()
        ' Each triple is the period, the rate and the alert text expected; a refused post must
        ' show no result panel.
        For Each refusal As String() In {New String() {"0", "7.5", "Period should be greater than zero"}, New String() {"12", "100", "Interest Rate should be less than 100"}}
            Dim html As String = ReckonFixedDeposit(refusal(0), refusal(1))
            Assert.Matches("alert\(""\s*" & refusal(2) & """\);", html)
            Assert.DoesNotContain("uxPanel1", html)
        Next
    End Sub

    <Fact>
    Public Sub CancelEmptiesTheFieldsAndHidesTheResult()
        Dim html As String = Post(ReckonFixedDeposit("12", "7.5"), "uxCancel")
        Assert.DoesNotContain("uxPanel1", html)
        For Each id As String In {"uxFdAmount", "uxFdPeriod", "uxFdInterestRate"}
            ' A name and id followed directly by class means the input was rendered with no value
            ' attribute, that is, emptied.
            Assert.Matches("name=""[^""]*\$" & id & """ id=""\w+"" class=", html)
        Next
    End Sub

    <Fact>
    Public Sub ReckonsARecurringDeposit()
        ' No submit is named uxAccountTypeCode, so this posts the list's new value with
        ' __EVENTTARGET set to it, the auto postback that brings in the recurring-deposit fields.
        Dim html As String = Post(Open(), "uxAccountTypeCode", "uxAccountTypeCode", "77")
        Assert.Contains("Installment Amount:", html)
        ' 1000 a month for 12 months at 6%: 12000 and 1000 x 6 x (1 + ... + 12) / 1200 = 390 of interest.
        html = Post(html, "uxFinish", "uxFdAmount", "1000", "uxDate", "2026-01-15", "uxFdPeriod", "12", "uxFdInterestRate", "6")
        Assert.Matches("Maturity Amount  :\s*12390\.00\s", Panel(html, "uxPanelRD"))
        Assert.DoesNotContain("uxPanel1", html)
    End Sub
End Class
