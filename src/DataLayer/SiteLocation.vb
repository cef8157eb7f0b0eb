Namespace Passwordstate

    Public Class SiteLocation

        ''' <summary>
        ''' SiteID and SiteLocation of the given sites, ordered by SiteLocation. An array holding
        ''' one empty string means all sites.
        ''' </summary>
        Public Shared Function QuerySiteLocations(ByVal SiteIDs As String()) As DataTable

            Dim Parameters As New List(Of Object)
            Dim strWhere As String = Common.InList("SiteID", SiteIDs, Parameters)
            Return Common.ExecuteQuery("SELECT SiteID, SiteLocation FROM SiteLocations WHERE " & strWhere & " ORDER BY SiteLocation", Parameters.ToArray())

        End Function

    End Class

End Namespace
