' Shows a password and its spelt-out form, read from session on first load and then removed from
' session.
Imports System.Web.UI

Partial Public Class passwords_shared_spelloutpassword
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            litHead.Text = System.Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()
            PasswordLabel.InnerHtml = Server.HtmlEncode(CStr(Session("tmpPassword")))
            SpeltOutLabel.Text = CStr(Session("tmpSpeltOut"))
            ' After removal, a later fresh load reads Nothing, which CStr turns into empty text.
            Session("tmpPassword") = Nothing
            Session("tmpSpeltOut") = Nothing
        End If
    End Sub

End Class
