Namespace Passwordstate

    Public Class RemoteSessionCredential

        ' The credential with its linked password's list, tree path and user name (empty where
        ' none is linked).
        Private Const SelectCredential As String = "SELECT c.CredentialID, c.Description, c.HostName, c.HostNameExclude, c.SiteID, c.HostType, " &
            "c.OperatingSystem, c.RemoteConnectionType, c.PasswordID, IFNULL(CAST(p.PasswordListID AS TEXT), '') AS PasswordListID, " &
            "IFNULL(l.TreePath, '') AS TreePath, IFNULL(p.UserName, '') AS UserName " &
            "FROM RemoteSessionCredentials c LEFT JOIN Passwords p ON p.PasswordID = c.PasswordID " &
            "LEFT JOIN PasswordLists l ON l.PasswordListID = p.PasswordListID WHERE c.CredentialID = @p0"

        ''' <summary>
        ''' That credential, where it belongs to the signed-in user.
        ''' </summary>
        Public Shared Function QueryRemoteSessionCredentials(ByVal CredentialID As Object) As DataTable

            Return Common.ExecuteQuery(SelectCredential & " AND c.UserID = @p1", CredentialID, Common.UserID)

        End Function

        ''' <summary>
        ''' That credential, whoever owns it.
        ''' </summary>
        Public Shared Function QueryRemoteSessionCredentials_Admin(ByVal CredentialID As Object) As DataTable

            Return Common.ExecuteQuery(SelectCredential, CredentialID)

        End Function

        ''' <summary>
        ''' Writes the query's properties and linked password into that credential. LinkedText,
        ''' the search box's text, is kept as the text of its link.
        ''' </summary>
        Public Shared Sub UpdateRemoteSessionCredential(ByVal CredentialID As Object, ByVal Description As String, ByVal HostName As String, ByVal SiteID As String,
                                                        ByVal HostType As String, ByVal OperatingSystem As String, ByVal RemoteConnectionType As String,
                                                        ByVal PasswordID As String, ByVal HostNameExclude As String, ByVal LinkedText As String)

            Common.ExecuteNonQuery("UPDATE RemoteSessionCredentials SET Description = @p1, HostName = @p2, SiteID = @p3, HostType = @p4, " &
                "OperatingSystem = @p5, RemoteConnectionType = @p6, PasswordID = @p7, HostNameExclude = @p8, LinkedText = @p9 WHERE CredentialID = @p0",
                CredentialID, Description, HostName, SiteID, HostType, OperatingSystem, RemoteConnectionType, PasswordID, HostNameExclude, LinkedText)

        End Sub

    End Class

End Namespace
