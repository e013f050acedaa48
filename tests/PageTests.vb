' The Time Deposit Recknor page as served (start.sh), driven over HTTP as a browser posts its form.
Public Class PageTests
    Private Shared ReadOnly PageUrl As String = If(Environment.GetEnvironmentVariable("RECKNOR_URL"), "http://127.0.0.1:8080/fd_rd_recknor_IBL.aspx")
    Private ReadOnly client As New HttpClient()

    Public Sub New()
        ' Uplevel browser, so that the page renders its client-side validators.
        client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36")
    End Sub

    Private Function Open() As String
        Dim response As HttpResponseMessage = client.GetAsync(PageUrl).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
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
End Class
