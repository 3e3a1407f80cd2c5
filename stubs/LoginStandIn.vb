Imports System.Web
Imports System.Web.SessionState

'Stand-in for the product's sign-in, which is not part of this screen and is not rebuilt.
'/Login.aspx?UserCode=..&HoCode=..&OpCounter=..&OPDCode=.. keeps these codes in the session and opens the screen.
Public Class LoginStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If String.IsNullOrEmpty(context.Request.QueryString("UserCode")) Then
            context.Response.ContentType = "text/plain"
            context.Response.Write("Sign-in stand-in: open /Login.aspx?UserCode=..&HoCode=..&OpCounter=..&OPDCode=..")
            Return
        End If
        For Each key As String In {"UserCode", "HoCode", "OpCounter", "OPDCode"}
            context.Session(key) = context.Request.QueryString(key)
        Next
        context.Response.Redirect("/OP/oldregistration.aspx")
    End Sub
End Class
