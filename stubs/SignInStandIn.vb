' Stand-in for the hospital system's sign-in: stores the HoCode, UserCode and UserName
' that the request names in Session and sends the browser back to its ReturnUrl.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("HoCode") = context.Request("HoCode")
        context.Session("UserCode") = context.Request("UserCode")
        context.Session("UserName") = context.Request("UserName")
        context.Response.Redirect(context.Request("ReturnUrl"), False)
    End Sub

End Class
