' Stand-in for the hospital system's sign-in, which is not part of this page: no password, no user check.
' It takes a user name and a hospital code, keeps them in the session (UserName, HoCode) and goes back
' to the page that sent the browser here (ReturnUrl). Served as ~/Login.aspx by web.config.
Public Class Login
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim returnUrl As String = If(context.Request("ReturnUrl"), "~/OP/OPVisitEntrySearch.aspx")
        If context.Request.HttpMethod = "POST" Then
            context.Session("UserName") = context.Request.Form("UserName")
            context.Session("HoCode") = context.Request.Form("HoCode")
            context.Response.Redirect(returnUrl)
        End If
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><h3>Sign in (stand-in)</h3>" &
            "<form method=""post"" action=""Login.aspx?ReturnUrl=" & HttpUtility.HtmlAttributeEncode(HttpUtility.UrlEncode(returnUrl)) & """>" &
            "<p>User <input name=""UserName"" /></p><p>Hospital code <input name=""HoCode"" /></p>" &
            "<p><button type=""submit"">Sign in</button></p></form></body></html>")
    End Sub
End Class
