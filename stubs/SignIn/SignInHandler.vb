' Stand-in for the medical record's sign-in page, which is outside this project. It asks for a user name,
' keeps it in the session under the key that GenFunction.CheckSession reads and sends the browser back to ReturnUrl.
Imports System.Web
Imports System.Web.SessionState

Public Class SignInHandler
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userName As String = context.Request.Form("UserName")
        If Not String.IsNullOrEmpty(userName) Then
            context.Session("UserName") = userName
            context.Response.Redirect(context.Request.QueryString("ReturnUrl"))
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
            If(context.Request.HttpMethod = "POST", "<p>Enter your user name.</p>", "") &
            "<label>User name <input name=""UserName"" /></label> <input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
