' Stand-in for the sign-in of the larger program: puts the UserID, FirstName and Surname given on
' the query string into the session, as a signed-in account, and nothing more.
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
        For Each name In {"UserID", "FirstName", "Surname"}
            context.Session(name) = context.Request.QueryString(name)
        Next
    End Sub

End Class
