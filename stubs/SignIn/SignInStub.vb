Imports System.Web
Imports System.Web.SessionState

''' <summary>
''' STAND-IN for the hospital system's sign-in, which is not part of this project: it checks no
''' password. /SignIn.ashx?UserCode=…&amp;username=…&amp;hocode=…&amp;ReturnUrl=… sets the session values
''' that the care desk pages read and redirects to the ReturnUrl on this site.
''' </summary>
Public Class SignInStub
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return False
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserCode") = context.Request.QueryString("UserCode")
        context.Session("username") = context.Request.QueryString("username")
        context.Session("hocode") = context.Request.QueryString("hocode")
        context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "/"), False)
    End Sub
End Class
