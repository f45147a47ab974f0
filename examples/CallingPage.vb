' Example: plays the site's page that opens the dialog, with a plain iframe standing in for Telerik's client-side RadWindow.

Public Class CallingPage
    Implements IHttpHandler, IRequiresSessionState

    ''' <summary>
    ''' ASP.NET may reuse one instance for many requests because this returns True; the handler
    ''' keeps no fields of its own, so requests share only the session.
    ''' </summary>
    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Response.Write("<!DOCTYPE html><html><head><title>Calling page</title></head><body>" &
            "<form method=""post"">Password <input name=""password"" /> Spelt out <input name=""speltOut"" size=""60"" />" &
            " <input type=""submit"" value=""Spell out"" /></form>")
        ' Only a post stores the two values and opens the dialog. A GET renders the empty form
        ' alone.
        If context.Request.HttpMethod = "POST" Then
            ' Unvalidated reads skip request validation, so a password with markup such as "<b>&"
            ' reaches the session instead of the request being rejected.
            context.Session("tmpPassword") = context.Request.Unvalidated.Form("password")
            context.Session("tmpSpeltOut") = context.Request.Unvalidated.Form("speltOut")
            ' The script hangs set_height, center and close on the frame as its radWindow. Center
            ' clamps the top at 0, so a 900px frame in a 600px window sits at 0 rather than at
            ' (600-900)/2 = -150px.
            context.Response.Write("<iframe id=""dialog"" src=""/passwords/shared/spelloutpassword.aspx"" style=""position: fixed; width: 400px;""></iframe>" &
                "<script>var frame = document.getElementById('dialog'); frame.radWindow = {" &
                " set_height: function (h) { frame.style.height = h + 'px'; }," &
                " center: function () { frame.style.left = (window.innerWidth - frame.offsetWidth) / 2 + 'px'; frame.style.top = Math.max(0, (window.innerHeight - frame.offsetHeight) / 2) + 'px'; }," &
                " close: function () { frame.style.display = 'none'; } };</script>")
        End If
        context.Response.Write("</body></html>")
    End Sub

End Class
