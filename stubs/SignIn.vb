' Stand-in for the program's sign-in, which is not part of this project: it puts the
' user and hospital code given in the query string into the session, where the pages read them.
Imports System.Web
Imports System.Web.SessionState

Public Class SignIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        context.Session("UserCode") = context.Request.QueryString("UserCode")
        context.Session("HoCode") = context.Request.QueryString("HoCode")
        Dim returnUrl As String = context.Request.QueryString("ReturnUrl")
        If Not String.IsNullOrEmpty(returnUrl) Then context.Response.Redirect(returnUrl)
    End Sub
End Class
