''' <summary>
''' The dialog's jobs, run over HTTP against the site that test.sh serves on loopback (OTP_SITE_URL),
''' posting the form back as a browser does and keeping the session cookie.
''' </summary>
Public Class DialogTests

    ''' <summary>
    ''' When the environment variable is set it replaces the loopback default, and the dialog's path
    ''' is appended to either, so the variable should hold only scheme, host and port, with no
    ''' trailing slash.
    ''' </summary>
    Private Shared ReadOnly PageUrl As String =
        If(Environment.GetEnvironmentVariable("OTP_SITE_URL"), "http://127.0.0.1:8088") & "/passwords/shared/manualotpdetails.aspx"

    ''' <summary>
    ''' Every Browser sends this agent on each request, because ASP.NET chooses the markup and
    ''' validator script it renders by the browser it detects.
    ''' </summary>
    Private Const ChromeAgent As String = "Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36"

    ''' <summary>One browser session: its cookies, and the last page it was shown.</summary>
    Private Class Browser
        ''' <summary>
        ''' The handler shares this container, so the session cookie that the site sets on the first
        ''' Open goes out again on later Save and Open calls. That is how an edit sees what a save
        ''' stored.
        ''' </summary>
        Private ReadOnly Cookies As New CookieContainer()
        Private ReadOnly Client As HttpClient
        Public Page As String

        ''' <summary>
        ''' A given cookie is added before any request, so the site receives a session id it never
        ''' issued.
        ''' </summary>
        Public Sub New(Optional sessionCookie As String = Nothing)
            If sessionCookie IsNot Nothing Then
                Cookies.Add(New Uri(PageUrl), New Cookie("ASP.NET_SessionId", sessionCookie))
            End If
            Client = New HttpClient(New HttpClientHandler() With {.CookieContainer = Cookies})
            Client.DefaultRequestHeaders.UserAgent.ParseAdd(ChromeAgent)
        End Sub

        ''' <summary>
        ''' This blocks on the async call. The query is appended as it stands, so it must begin with
        ''' "?". The body stays in Page for Hidden and Save to read.
        ''' </summary>
        Public Function Open(Optional query As String = "") As String
            Page = Client.GetStringAsync(PageUrl & query).Result
            Return Page
        End Function

        Private Function Hidden(name As String) As String
            ' This expects the value attribute right after the id, and yields an empty string when
            ' nothing matches. The name goes into the pattern unescaped.
            Return Regex.Match(Page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
        End Function

        ''' <summary>Fills the form shown last and clicks Save.</summary>
        Public Function Save(issuer As String, secret As String, period As String, digits As String, algorithm As String) As String
            ' These are the fields a browser posts when the Save control raises its postback. View
            ' state and event validation come from the last page shown, so Open must run first or
            ' they are sent empty.
            Dim form As New Dictionary(Of String, String) From {
                {"__EVENTTARGET", "SaveButton"}, {"__EVENTARGUMENT", ""},
                {"__VIEWSTATE", Hidden("__VIEWSTATE")}, {"__EVENTVALIDATION", Hidden("__EVENTVALIDATION")},
                {"Issuer", issuer}, {"Secret", secret}, {"Period", period},
                {"DigitsComboBox", digits}, {"AlgorithmComboBox", algorithm}}
            Dim response = Client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
            ' The reply replaces Page, so a following Save or Hidden reads the new page's hidden
            ' fields.
            Page = response.Content.ReadAsStringAsync().Result
            Return Page
        End Function
    End Class

    Private Shared Function TextBoxValue(page As String, id As String) As String
        ' This first isolates the text input with that id, then reads its value attribute. The
        ' value stays HTML-encoded as the markup has it.
        Dim box As String = Regex.Match(page, "<input type=""text""[^>]*id=""" & id & """[^>]*>").Value
        Return Regex.Match(box, "value=""([^""]*)""").Groups(1).Value
    End Function

    Private Shared Function ChosenOption(page As String, id As String) As String
        ' The lazy, single-line match ends at the first closing select after the named one. An
        ' option counts only when selected is written before value, and an empty string comes back
        ' when none is marked.
        Dim list As String = Regex.Match(page, "<select name=""" & id & """.*?</select>", RegexOptions.Singleline).Value
        Return Regex.Match(list, "<option selected=""selected"" value=""([^""]*)""").Groups(1).Value
    End Function

    Private Shared Sub AssertForm(page As String, issuer As String, secret As String, period As String, digits As String, algorithm As String)
        Assert.Equal(issuer, TextBoxValue(page, "Issuer"))
        Assert.Equal(secret, TextBoxValue(page, "Secret"))
        Assert.Equal(period, TextBoxValue(page, "Period"))
        Assert.Equal(digits, ChosenOption(page, "DigitsComboBox"))
        Assert.Equal(algorithm, ChosenOption(page, "AlgorithmComboBox"))
    End Sub

    Private Shared Sub AssertDefaultForm(page As String)
        Assert.Contains("id=""Issuer""", page)
        AssertForm(page, "", "", "30", "6", "SHA1")
        Assert.Contains("<option value=""8"">", page)
        Assert.Contains("<option value=""SHA256"">", page)
        Assert.Contains("<option value=""SHA512"">", page)
    End Sub

    <Fact>
    Public Sub Open_ShowsTheStyledFormWithItsDefaults()
        Dim page As String = New Browser().Open()
        AssertDefaultForm(page)
        ' The style checks look only at the head, so the CSS must be emitted there. Without a
        ' closing head tag IndexOf gives -1, Substring throws, and the test fails.
        Dim head As String = page.Substring(0, page.IndexOf("</head>"))
        Assert.Matches("<style type=""text/css"">\s+body \{", head)
        Assert.Contains(".outerPageContainer {", head)

        ' Editing with no link in the session shows the same defaults.
        AssertDefaultForm(New Browser().Open("?Edit=True"))
    End Sub

    <Fact>
    Public Sub SaveThenEdit_ShowsTheSavedSettings()
        Dim browser As New Browser()
        browser.Open()
        ' Every field differs from its default, so the edit view proves each value was stored
        ' rather than defaulted.
        Dim saved As String = browser.Save("Acme Bank", "JBSWY3DPEHPK3PXP", "60", "8", "SHA256")
        Assert.Contains("Close_Window();", saved)
        Assert.DoesNotContain("alert(", saved)

        AssertForm(browser.Open("?Edit=True"), "Acme Bank", "JBSWY3DPEHPK3PXP", "60", "8", "SHA256")

        ' An issuer with characters that a link's query string uses comes back whole.
        browser.Save("A&B Co?x=1", "JBSWY3DPEHPK3PXP", "60", "8", "SHA256")
        ' The expected issuer is HTML-encoded because TextBoxValue reads raw markup. The
        ' ampersand, question mark and equals sign otherwise return intact.
        AssertForm(browser.Open("?Edit=True"), "A&amp;B Co?x=1", "JBSWY3DPEHPK3PXP", "60", "8", "SHA256")
    End Sub

    <Fact>
    Public Sub Save_LowerCaseSecretWithDefaultDigitsAndAlgorithm_IsKept()
        Dim browser As New Browser()
        browser.Open()
        ' The secret keeps its lowercase letters as typed.
        Assert.Contains("Close_Window();", browser.Save("Example", "jbswy3dpehpk3pxp", "30", "6", "SHA1"))

        AssertForm(browser.Open("?Edit=True"), "Example", "jbswy3dpehpk3pxp", "30", "6", "SHA1")
    End Sub

    ''' <summary>
    ''' The first secret holds a "1", which is outside the Base32 alphabet of A to Z and 2 to 7. A
    ''' lone "A" is rejected too.
    ''' </summary>
    <Theory>
    <InlineData("JBSWY3DPEHPK3PX1")>
    <InlineData("A")>
    Public Sub Save_SecretThatIsNotBase32_GetsTheAlert(secret As String)
        Dim browser As New Browser()
        browser.Open()
        Dim saved As String = browser.Save("Acme Bank", secret, "30", "6", "SHA1")
        Assert.Contains("alert('Secret does not appear to be a valid Base32 String');", saved)
        Assert.DoesNotContain("Close_Window();", saved)
    End Sub

    <Fact>
    Public Sub Open_WithAnExpiredSessionCookie_ShowsTheExpiryMessage()
        ' The site never issued this id, so ASP.NET starts a new session while a cookie is
        ' present. The request then ends with the message and no form.
        Dim page As String = New Browser("MADEUPSESSIONID000000000").Open()
        Assert.Contains("session has expired", page)
        Assert.Contains("/passwords/shared/manualotpdetails.aspx", page)
        Assert.DoesNotContain("<form", page)
    End Sub

    <Fact>
    Public Sub Open_GivesTheBrowserItsValidatorsAndCancel()
        Dim page As String = New Browser().Open()
        ' The validator lines are the client-side declarations that ASP.NET renders for each
        ' validator, so they show which field each one checks and how the summary reports.
        Assert.Contains("onclick=""Cancel_Window();""", page)
        Assert.Contains("RequiredFieldValidator2.controltovalidate = ""Issuer"";", page)
        Assert.Contains("RequiredFieldValidator1.errormessage = ""Secret is a required field"";", page)
        Assert.Contains("RegularExpressionValidator1.controltovalidate = ""Period"";", page)
        Assert.Contains("ValidationSummary1.showmessagebox = ""True"";", page)
    End Sub

End Class
