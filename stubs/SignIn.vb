' STAND-IN for the hospital program's sign-in, which is not part of this page: it signs in no one and checks nothing.
' /SignIn.ashx?UserCode=<user code>&ReturnUrl=<address> puts the user code into the session as Session("UserCode"),
' as the real sign-in does, and sends the browser back to ReturnUrl.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStub
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserCode") = context.Request("UserCode")
        context.Response.Redirect(If(context.Request("ReturnUrl"), "/"))
    End Sub
End Class
