' Drives the precompiled lockout page in-process, as the host does, and reads the HTML that it writes.
Public Class LockoutPageTests
    ''' <summary>
    ''' Each test runs the compiled lockout page in-process: it builds an HttpContext over a custom
    ''' worker request and keeps one session collection across its own requests. That shared session
    ''' lets a test read the CAPTCHA code that the control stored while rendering and then submit
    ''' it. A test must call Send with no target first, because each postback rebuilds its form from
    ''' the hidden fields in the previous response's html. xUnit makes a new instance for each fact,
    ''' so session and html start empty every time. SiteRoot climbs four folders from the test
    ''' output directory into src.
    ''' </summary>
    Private Shared ReadOnly SiteRoot As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "src")) & Path.DirectorySeparatorChar
    ''' <summary>
    ''' This must equal the key that RadCaptcha.SessionKey builds from the control type's full name
    ''' and its UniqueID, RadCaptcha1.
    ''' </summary>
    Private Const CodeKey As String = "Telerik.Web.UI.RadCaptcha:RadCaptcha1"

    ''' <summary>
    ''' The same collection is wrapped into every request's session, so the code and failure count
    ''' that one request stores are seen by the next.
    ''' </summary>
    Private ReadOnly session As New SessionStateItemCollection()
    Private html As String

    Shared Sub New()
        AppDomain.CurrentDomain.SetData(".appPath", SiteRoot)
        AppDomain.CurrentDomain.SetData(".appVPath", "/")
        AppDomain.CurrentDomain.SetData(".appId", "LockoutPageTests")
        AppDomain.CurrentDomain.SetData(".:!MonoAspNetHostedApp!:.", "yes")
    End Sub

    ''' <summary>
    ''' web.config is re-read on every call, and First throws when no add element carries the key.
    ''' </summary>
    Private Shared Function Setting(ByVal key As String) As String
        Return XDocument.Load(SiteRoot & "web.config").Descendants("add").First(Function(e) e.@key = key).@value
    End Function

    ''' <summary>
    ''' With no form the request is a GET; with a form it is a POST whose URL-encoded body is
    ''' reported as fully preloaded.
    ''' </summary>
    Private Class PageRequest
        Inherits SimpleWorkerRequest

        Private ReadOnly body As Byte()

        Public Sub New(ByVal form As String, ByVal output As TextWriter)
            MyBase.New("error/bruteforcelockout.aspx", "", output)
            If form IsNot Nothing Then body = Encoding.UTF8.GetBytes(form)
        End Sub

        Public Overrides Function GetHttpVerbName() As String
            Return If(body Is Nothing, "GET", "POST")
        End Function

        Public Overrides Function GetKnownRequestHeader(ByVal index As Integer) As String
            If body IsNot Nothing AndAlso index = HeaderContentType Then Return "application/x-www-form-urlencoded"
            If body IsNot Nothing AndAlso index = HeaderContentLength Then Return CStr(body.Length)
            Return MyBase.GetKnownRequestHeader(index)
        End Function

        Public Overrides Function GetPreloadedEntityBody() As Byte()
            Return body
        End Function

        Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
            Return body IsNot Nothing
        End Function
    End Class

    ' Opens the page, or with an event target posts back the hidden fields of the last response.
    Private Function Send(Optional ByVal eventTarget As String = Nothing, Optional ByVal answer As String = Nothing) As HttpContext
        Dim form As String = Nothing
        If eventTarget IsNot Nothing Then
            ' Each hidden field, such as __VIEWSTATE, is HTML-decoded from the markup and
            ' URL-encoded back into the body; __EVENTTARGET is dropped and replaced so the chosen
            ' control gets the postback.
            form = String.Join("&", Regex.Matches(html, "<input type=""hidden"" name=""(\w+)"" id=""\w+"" value=""([^""]*)"" />").Cast(Of Match)().
                Where(Function(m) m.Groups(1).Value <> "__EVENTTARGET").
                Select(Function(m) m.Groups(1).Value & "=" & WebUtility.UrlEncode(WebUtility.HtmlDecode(m.Groups(2).Value)))) &
                "&__EVENTTARGET=" & eventTarget
            ' %24 encodes the $ in the name that RadCaptcha.AnswerName builds, UniqueID followed
            ' by "$Answer".
            If answer IsNot Nothing Then form &= "&RadCaptcha1%24Answer=" & WebUtility.UrlEncode(answer)
        End If
        Dim output As New StringWriter()
        Dim context As New HttpContext(New PageRequest(form, output))
        SessionStateUtility.AddHttpSessionStateToContext(context, New HttpSessionStateContainer("LockoutPageTests", session, New HttpStaticObjectsCollection(), 20, True, HttpCookieMode.UseCookies, SessionStateMode.InProc, False))
        ' The page's code can read the request through HttpContext.Current, for example
        ' Authenticate reading the client address, so it is set before processing.
        HttpContext.Current = context
        Dim page As New ASP.error_bruteforcelockout_aspx()
        page.ProcessRequest(context)
        ' The response is flushed so that all the markup reaches the StringWriter before it is
        ' read.
        context.Response.Flush()
        html = output.ToString()
        Return context
    End Function

    <Fact>
    Public Sub OpeningThePageShowsTheCaptchaInTheSiteStyle()
        Send()

        Assert.Contains(".BaseColor { background-color: " & Setting("BaseColor") & "; }", html)
        Assert.Contains("document.getElementById(""txtRadCaptcha"")", html)
        Assert.Contains("<img src=""data:image/png;base64,", html)
        Assert.Contains("name=""RadCaptcha1$Answer""", html)
        Assert.Contains(">Verify Code</a>", html)
    End Sub

    <Fact>
    Public Sub RightCodeResetsTheFailureCountAndGoesHome()
        session("LoginFailureCount") = "3"
        Send()

        ' The lower-cased code still passes because EvaluateIsValid compares with
        ' OrdinalIgnoreCase.
        Dim context As HttpContext = Send("SubmitButton", LCase(CStr(session(CodeKey))))

        Assert.Equal("/", context.Response.RedirectLocation)
        Assert.Equal("0", session("LoginFailureCount"))
    End Sub

    <Fact>
    Public Sub WrongCodeAlertsTheSiemAndLocksTheFormUntilTheTimerTicks()
        session("UserID") = "jsmith"
        session("LoginFailureCount") = "3"
        ' The listener is bound before the post so it catches the datagram, and the timeout makes
        ' Receive fail instead of hanging. The prefix <36> is facility auth (4) times 8 plus
        ' severity warning (4).
        Using siem As New UdpClient(New IPEndPoint(IPAddress.Loopback, CInt(Setting("SIEMPort"))))
            siem.Client.ReceiveTimeout = 5000
            Send()

            ' CodeCharacters has no "0", so changing the first character always gives a wrong
            ' answer.
            Send("SubmitButton", "0" & CStr(session(CodeKey)).Substring(1))

            Dim alert As String = Encoding.UTF8.GetString(siem.Receive(Nothing))
            Assert.StartsWith("<36>", alert)
            Assert.Contains("'jsmith'", alert)
            Assert.Contains("Brute Force CAPTCHA Login", alert)
        End Using
        Assert.Equal("2", CStr(session("LoginFailureCount")))
        Assert.Contains("Invalid Code - Please wait 15 seconds before trying again.", html)
        Assert.Contains("<a id=""SubmitButton"" class=""aspNetDisabled stLink2_Disabled"">", html)
        ' maxlength is 5 because NewCode fills bytes(4), which holds indices 0 to 4.
        Assert.Contains("name=""RadCaptcha1$Answer"" maxlength=""5"" disabled=""disabled""", html)
        Assert.Contains("{""enabled"":true,""interval"":15000,""uniqueID"":""Timer1""}", html)

        Send("Timer1")

        Assert.DoesNotContain("Invalid Code", html)
        Assert.Contains("<a id=""SubmitButton"" class=""stLink2"" href=", html)
        Assert.DoesNotContain("disabled", html)
        Assert.Contains("{""enabled"":false,""interval"":15000,""uniqueID"":""Timer1""}", html)
    End Sub

    <Fact>
    Public Sub EmptyAnswerFailsEvenWhereNoCodeIsKept()
        session("LoginFailureCount") = "3"
        Send()
        ' With the key gone, the stored code reads back as an empty string, but EvaluateIsValid
        ' rejects an empty answer before comparing, so "" never matches "".
        session.Remove(CodeKey)

        Send("SubmitButton", "")

        Assert.Equal("2", CStr(session("LoginFailureCount")))
        Assert.Contains("Invalid Code", html)
    End Sub

    <Fact>
    Public Sub GenerateNewImageDrawsANewCodeAndLocksNothing()
        Send()
        Dim firstCode As String = CStr(session(CodeKey))

        ' RaisePostBackEvent does nothing, so the new code comes only from Render running again.
        Send("RadCaptcha1")

        Assert.NotEqual(firstCode, session(CodeKey))
        Assert.DoesNotContain("Invalid Code", html)
        Assert.DoesNotContain("disabled", html)
    End Sub
End Class
