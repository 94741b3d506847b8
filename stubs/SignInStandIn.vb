''' <summary>
''' Stand-in for the larger program's sign-in service, served at SignIn.aspx through web.config: no
''' password check and no user store. It puts the head office code that it is given (query string
''' HoCode, else the setting DefaultHoCode) into Session("HoCode") and sends the browser back to ReturnUrl.
''' </summary>
Public Class SignInStandIn
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("HoCode") = If(context.Request.QueryString("HoCode"), ConfigurationManager.AppSettings("DefaultHoCode"))
        context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "~/SM/LeadPerDay.aspx"), False)
    End Sub

End Class
