' Stand-in for the larger program's sign-in and navigation pages, which are not in this part:
' /logon.aspx, /hosts/default.aspx, /admin/remotesessions/credentials.aspx and
' /error/recordnotfound.aspx. It copies each query-string value into the session under the same
' name; where the query gives a CredentialID it opens the edit page, otherwise it writes a plain
' page naming the path it stands for, with the session's FunctionCall where one is set.
Public Class NavigationStandIn
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest

        For Each key As String In context.Request.QueryString.AllKeys
            If key IsNot Nothing Then context.Session(key) = context.Request.QueryString(key)
        Next

        If context.Request.QueryString("CredentialID") IsNot Nothing Then
            context.Response.Redirect("/remotesessionlauncher/editcredential.aspx")
        Else
            context.Response.ContentType = "text/html"
            context.Response.Write("<!DOCTYPE html><html><head><title>Stand-in</title></head><body><h1>Stand-in for " &
                                   HttpUtility.HtmlEncode(context.Request.Path) & "</h1>")
            If context.Session("FunctionCall") IsNot Nothing Then
                context.Response.Write("<p>FunctionCall: " & HttpUtility.HtmlEncode(context.Session("FunctionCall").ToString()) & "</p>")
            End If
            context.Response.Write("</body></html>")
        End If

    End Sub

End Class
