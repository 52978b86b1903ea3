''' <summary>
''' Stand-in for the larger system's sign-in page, which this project does not hold. It keeps the
''' posted hospital, user, outlet and lab codes in the session, as the sign-in does, and returns
''' to ReturnUrl, when given. It checks no password.
''' </summary>
Public Class SignIn
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Private Shared ReadOnly Keys As String() = {"HoCode", "UserCode", "UserName", "OutletCode", "lbCode"}

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If context.Request.HttpMethod = "POST" Then
            For Each key As String In Keys
                context.Session(key) = context.Request.Form(key)
            Next
            If context.Request.QueryString("ReturnUrl") IsNot Nothing Then context.Response.Redirect(context.Request.QueryString("ReturnUrl"))
            context.Response.Write("Signed in.")
        Else
            context.Response.ContentType = "text/html"
            context.Response.Write("<html><head><title>Sign in</title></head><body><form method=""post"">" &
                                   String.Concat(Keys.Select(Function(k) "<p><label>" & k & " <input name=""" & k & """ /></label></p>")) &
                                   "<input type=""submit"" id=""btnSignIn"" value=""Sign in"" /></form></body></html>")
        End If
    End Sub

End Class
