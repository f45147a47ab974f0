''' <summary>
''' Drives the dialog page through the in-process site, carrying the session cookie from request to
''' request. The first test posts through the calling page and then loads the dialog twice. The
''' first load must show the HTML-encoded password, its spelt-out text and the shared styling in the
''' head, and the reload must show both labels empty. The second test captures the dialog's hidden
''' form state while the session is empty and fills the session afterwards. It then sends a close
''' postback and checks that the stored password still shows.
''' </summary>
Public Class DialogTests

    Private Shared ReadOnly Site As Site = Site.Start()
    Private Const DialogPage As String = "passwords/shared/spelloutpassword.aspx"

    ''' <summary>The calling page puts the password and its spelt-out form in the session; returns the session cookie it set.</summary>
    Private Shared Function OpenFromCallingPage(ByVal password As String, ByVal speltOut As String, ByVal cookie As String) As String
        ' Index 1 is the cookie this response set. It is Nothing when the cookie passed in already
        ' names a session, as in the second test.
        Return Site.Post("examples/callingpage.aspx", "password=" & HttpUtility.UrlEncode(password) & "&speltOut=" & HttpUtility.UrlEncode(speltOut), cookie)(1)
    End Function

    <Fact>
    Public Sub ShowsThePasswordAndItsSpeltOutFormOnce()
        ' No cookie is passed, so a session starts here and its cookie is reused for the dialog
        ' requests.
        Dim cookie As String = OpenFromCallingPage("<b>&""", "less-than b ampersand quote", Nothing)
        Dim shown As String() = Site.Get(DialogPage, cookie)
        Assert.Equal("200", shown(0))
        ' Each of <, >, & and the quote must come out as an entity.
        Assert.Contains("<div id=""PasswordLabel"">&lt;b&gt;&amp;&quot;</div>", shown(2))
        Assert.Contains("<span id=""SpeltOutLabel"">less-than b ampersand quote</span>", shown(2))
        Dim head As String = shown(2).Substring(0, shown(2).IndexOf("</head>"))
        Assert.Contains(Passwordstate.Common.ReturnCSSStyling(), head)

        ' The same session now yields empty labels, so a post's values are shown at most once.
        Dim reloaded As String() = Site.Get(DialogPage, cookie)
        Assert.Equal("200", reloaded(0))
        Assert.Contains("<div id=""PasswordLabel""></div>", reloaded(2))
        Assert.Contains("<span id=""SpeltOutLabel""></span>", reloaded(2))
    End Sub

    <Fact>
    Public Sub ClosePostBackLeavesTheSessionUnread()
        ' The first GET only starts a session. The second renders the dialog with nothing stored,
        ' giving a form captured before any password exists.
        Dim cookie As String = Site.Get(DialogPage, Nothing)(1)
        Dim empty As String = Site.Get(DialogPage, cookie)(2)
        Dim form As String = "__EVENTTARGET=CloseButton&__EVENTARGUMENT="
        ' Copying __VIEWSTATE and __EVENTVALIDATION makes the post a valid postback of that empty
        ' form, aimed at CloseButton.
        For Each field As Match In Regex.Matches(empty, "<input type=""hidden"" name=""(__VIEWSTATE|__EVENTVALIDATION)"" id=""\w+"" value=""([^""]*)""")
            form &= "&" & field.Groups(1).Value & "=" & HttpUtility.UrlEncode(field.Groups(2).Value)
        Next
        ' The values are stored only after the form was captured, so the close postback runs
        ' against a filled session.
        OpenFromCallingPage("secret", "s e c r e t", cookie)

        Assert.Equal("200", Site.Post(DialogPage, form, cookie)(0))
        ' The password still shows after the close, so that postback did not consume it.
        Assert.Contains("<div id=""PasswordLabel"">secret</div>", Site.Get(DialogPage, cookie)(2))
    End Sub

End Class
