''' <summary>
''' The ScramblePad logon as a browser uses it, through the site that test.sh starts: signed in to
''' nginx as one of stubs/htpasswd's accounts, posting the page's form back. Each account's PIN
''' store starts empty.
''' </summary>
Public Class ScramblePadTests
    ''' <summary>
    ''' The environment variable overrides the default local site address.
    ''' </summary>
    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SCRAMBLEPAD_SITE"), "http://127.0.0.1:8080")
    Private Const PagePath As String = "/passwords/auth/scramble.aspx"

    ''' <summary>One account's browser: its sign-in, its cookies, and no redirects followed.</summary>
    Private Class Browser
        Public ReadOnly Cookies As New CookieContainer()
        Private ReadOnly Client As HttpClient

        Public Sub New(ByVal account As String)
            ' Redirects are not followed so the tests can see the 302 responses. The shared
            ' container keeps the sign-on cookie between requests.
            Client = New HttpClient(New HttpClientHandler() With {.CookieContainer = Cookies, .AllowAutoRedirect = False})
            Client.BaseAddress = New Uri(Site)
            ' Each account's Basic password is its name followed by "-pin-pad".
            Client.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Basic", Convert.ToBase64String(Encoding.ASCII.GetBytes(account & ":" & account & "-pin-pad")))
        End Sub

        Public Function [Get](Optional ByVal path As String = PagePath) As HttpResponseMessage
            Return Client.GetAsync(path).Result
        End Function

        Public Function GetPage() As String
            Return [Get]().Content.ReadAsStringAsync().Result
        End Function

        ''' <summary>Posts the page's form back as __doPostBack does for the control named.</summary>
        Public Function PostBack(ByVal page As String, ByVal target As String, Optional ByVal pinNo As String = "") As HttpResponseMessage
            Dim fields As New Dictionary(Of String, String)
            ' The hidden inputs, such as view state, are scraped so the postback restores the
            ' page's labels and scramble. The pattern relies on the exact attribute order the page
            ' renders.
            For Each field As Match In Regex.Matches(page, "<input type=""hidden"" name=""([^""]*)"" id=""[^""]*"" value=""([^""]*)"" />")
                fields(field.Groups(1).Value) = WebUtility.HtmlDecode(field.Groups(2).Value)
            Next
            ' __EVENTTARGET names the LinkButton whose Click handler runs. PinNo is always sent,
            ' and it is empty unless given.
            fields("__EVENTTARGET") = target
            fields("PinNo") = pinNo
            Return Client.PostAsync(PagePath, New FormUrlEncodedContent(fields)).Result
        End Function

        ''' <summary>Whether the site has set a cookie: the forms sign-on cookie is the only one it sets.</summary>
        Public Function SignedOn() As Boolean
            ' This counts every cookie in the container, not just the sign-on cookie.
            Return Cookies.Count > 0
        End Function
    End Class

    Private Shared Function Letters(ByVal page As String) As String()
        ' A digit whose span is not found yields an empty string.
        Return Enumerable.Range(0, 10).Select(Function(digit) Regex.Match(page, "<span id=""Letter" & digit & """[^>]*>([^<]*)</span>").Groups(1).Value).ToArray()
    End Function

    Private Shared Function Status(ByVal response As HttpResponseMessage) As String
        Return Regex.Match(response.Content.ReadAsStringAsync().Result, "<span id=""StatusLabel""[^>]*>([^<]*)</span>").Groups(1).Value
    End Function

    Private Shared Function Typed(ByVal page As String, ByVal pin As String) As String
        Dim keypad = Letters(page)
        ' Val turns each PIN character into its keypad index, so each digit is replaced by the
        ' letter beside it.
        Return String.Concat(pin.Select(Function(digit) keypad(Val(digit))))
    End Function

    <Fact>
    Public Sub PageShowsKeypadWithNewLettersOnEachVisit()
        Dim browser As New Browser("alice")
        Dim page = browser.GetPage()
        For digit = 0 To 9
            ' Each box must hold the digit's number label followed by a single capital letter.
            Assert.Matches("<div class=""box[12]"">\s*<span id=""Number" & digit & """[^>]*>" & digit & "</span>\s*<span id=""Letter" & digit & """[^>]*>[A-Z]</span>\s*</div>", page)
        Next
        Assert.Contains("function clickLogonButton()", page)
        Assert.Equal(10, Letters(page).Distinct().Count())
        ' A second GET is a new first load and so draws a new scramble.
        Assert.NotEqual(Letters(page), Letters(browser.GetPage()))
    End Sub

    <Fact>
    Public Sub GenerateShowsPinOnceAndHidesButton()
        Dim browser As New Browser("bob")
        Dim first = browser.GetPage()
        ' The second page is fetched before any PIN exists, so its form later tests the handler's
        ' own store check.
        Dim second = browser.GetPage()
        Assert.Contains("id=""GeneratePinNoButton""", first)
        Dim generated = browser.PostBack(first, "GeneratePinNoButton")
        Assert.Matches("\b\d{4}\b", Status(generated))
        Assert.DoesNotContain("id=""GeneratePinNoButton""", generated.Content.ReadAsStringAsync().Result)
        Assert.DoesNotContain("id=""GeneratePinNoButton""", browser.GetPage())
        ' This posts from the stale page, whose view state still shows the button.
        Dim again = browser.PostBack(second, "GeneratePinNoButton")
        Assert.Equal("You already have a ScramblePad Pin number.", Status(again))
        Assert.DoesNotContain("id=""GeneratePinNoButton""", again.Content.ReadAsStringAsync().Result)
    End Sub

    <Fact>
    Public Sub LogonWithLettersForPinSignsOn()
        Dim browser As New Browser("carol")
        ' An unauthenticated request for a protected page is redirected to this logon page with a
        ' ReturnUrl.
        Dim before = browser.Get("/passwords/index.aspx")
        Assert.Equal(HttpStatusCode.Found, before.StatusCode)
        Assert.StartsWith(PagePath & "?ReturnUrl=", before.Headers.Location.OriginalString)
        Dim pin = Regex.Match(Status(browser.PostBack(browser.GetPage(), "GeneratePinNoButton")), "\d{4}").Value
        Dim page = browser.GetPage()
        ' The letters are lowercased to exercise the case-insensitive match.
        Dim logon = browser.PostBack(page, "LogonButton", Typed(page, pin).ToLower())
        Assert.Equal(HttpStatusCode.Found, logon.StatusCode)
        Assert.True(browser.SignedOn())
        ' Once signed on, the protected page no longer redirects.
        Assert.NotEqual(HttpStatusCode.Found, browser.Get("/passwords/index.aspx").StatusCode)
    End Sub

    <Fact>
    Public Sub LogonRefusesWhatIsNotThePin()
        Dim browser As New Browser("alice")
        Dim page = browser.GetPage()
        ' Any keypad letter is refused while the account has no PIN.
        Assert.Equal("You have no ScramblePad Pin number yet: generate one first.", Status(browser.PostBack(page, "LogonButton", Letters(page)(0))))
        Dim pin = Regex.Match(Status(browser.PostBack(page, "GeneratePinNoButton")), "\d{4}").Value
        page = browser.GetPage()
        Dim keypad = Letters(page)
        ' The first digit is raised by one modulo 10, so "9123" becomes "0123".
        Dim wrongPin = CStr((Val(pin(0)) + 1) Mod 10) & pin.Substring(1)
        ' Only 10 of the 26 letters are on the keypad, so at least 16 are absent and First always
        ' finds one.
        Dim notOnKeypad = "ABCDEFGHIJKLMNOPQRSTUVWXYZ".First(Function(letter) Not keypad.Contains(letter))
        For Each attempt In {
            ({"", "Type the letters for your ScramblePad Pin."}),
            ({Typed(page, wrongPin), "That is not your ScramblePad Pin."}),
            ({Typed(page, pin.Substring(1)) & notOnKeypad, "Type only the letters shown on the keypad."}),
            ({"<" & Typed(page, pin), "Type only the letters shown on the keypad."})}
            Dim response = browser.PostBack(page, "LogonButton", attempt(0))
            Assert.Equal(attempt(1), Status(response))
            ' Failed postbacks keep the posted page's scramble.
            Assert.Equal(keypad, Letters(response.Content.ReadAsStringAsync().Result))
            Assert.False(browser.SignedOn())
        Next
    End Sub
End Class
