Namespace Passwordstate

    Public Class Password

        ''' <summary>
        ''' The passwords that the user may link to a remote session credential: those in password
        ''' lists that the user has access to, and in lists of that site. An empty SiteID means
        ''' every site. PasswordListID is always empty on this page and is not used here.
        ''' </summary>
        Public Shared Function QueryPasswordsforRemoteSessionCredentials(ByVal UserID As Object, ByVal PasswordListID As String, ByVal SiteID As String) As DataTable

            Return Common.ExecuteQuery("SELECT p.PasswordID, p.PasswordListID, p.Title, p.UserName, p.Description, l.TreePath, l.ImageFileName, " &
                "l.TreePath || ' -> ' || p.UserName AS TreePathUserName, " &
                "l.TreePath || ' -> ' || p.Title || ' -> ' || p.UserName || ' -> ' || p.Description AS TreePathTitleUserNameDescription " &
                "FROM Passwords p INNER JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID " &
                "WHERE p.PasswordListID IN (SELECT PasswordListID FROM PasswordListACL WHERE UserID = @p0) " &
                "AND (IFNULL(@p1, '') = '' OR l.SiteID = @p1) " &
                "ORDER BY TreePathUserName", UserID, SiteID)

        End Function

        ''' <summary>
        ''' A row for each given password that the signed-in user has access to, none for the
        ''' others. An array holding one empty string means all passwords.
        ''' </summary>
        Public Shared Function QueryPasswordsACLForUser(ByVal PasswordIDs As String()) As DataTable

            Dim Parameters As New List(Of Object) From {Common.UserID}
            Dim strWhere As String = Common.InList("p.PasswordID", PasswordIDs, Parameters)
            Return Common.ExecuteQuery("SELECT p.PasswordID, p.PasswordListID FROM Passwords p " &
                "WHERE p.PasswordListID IN (SELECT PasswordListID FROM PasswordListACL WHERE UserID = @p0) AND " & strWhere, Parameters.ToArray())

        End Function

    End Class

End Namespace
