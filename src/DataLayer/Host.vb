Namespace Passwordstate

    Public Class Host

        ''' <summary>
        ''' HostID and HostName, ordered by HostName, of the hosts in that site with that connection
        ''' type, whose host type and operating system are in the comma lists (an empty list leaves
        ''' that filter off), whose name matches one of the comma-separated include patterns (an
        ''' empty include leaves it off) and none of the exclude patterns. A pattern matches the
        ''' whole name, with * standing for any run of characters; case is ignored.
        ''' </summary>
        Public Shared Function QueryRemoteSessionHosts(ByVal HostName As String, ByVal SiteID As String, ByVal HostType As String, ByVal OperatingSystem As String,
                                                       ByVal RemoteConnectionType As String, ByVal HostNameExclude As String) As DataTable

            Dim Parameters As New List(Of Object) From {SiteID, RemoteConnectionType}
            Dim strWhere As String = "SiteID = @p0 AND RemoteConnectionType = @p1" &
                " AND " & Common.InList("HostType", SplitList(HostType), Parameters) &
                " AND " & Common.InList("OperatingSystem", SplitList(OperatingSystem), Parameters)

            Dim strInclude As String = MatchAny(HostName, Parameters)
            If strInclude <> "" Then
                strWhere &= " AND " & strInclude
            End If
            Dim strExclude As String = MatchAny(HostNameExclude, Parameters)
            If strExclude <> "" Then
                strWhere &= " AND NOT " & strExclude
            End If

            Return Common.ExecuteQuery("SELECT HostID, HostName FROM Hosts WHERE " & strWhere & " ORDER BY HostName", Parameters.ToArray())

        End Function

        ''' <summary>
        ''' The items of a comma list without the spaces around them; "" gives one empty item.
        ''' </summary>
        Private Shared Function SplitList(ByVal List As String) As String()

            Return If(List, "").Split(","c).Select(Function(Item) Item.Trim()).ToArray()

        End Function

        ''' <summary>
        ''' The condition that HostName matches one of the comma-separated patterns, or "" where
        ''' there is none.
        ''' </summary>
        Private Shared Function MatchAny(ByVal Patterns As String, ByVal Parameters As List(Of Object)) As String

            Dim Conditions As New List(Of String)
            For Each Pattern As String In SplitList(Patterns).Where(Function(Item) Item <> "")
                Conditions.Add("HostName LIKE @p" & Parameters.Count & " ESCAPE '\'")
                Parameters.Add(Pattern.Replace("\", "\\").Replace("%", "\%").Replace("_", "\_").Replace("*", "%"))
            Next
            Return If(Conditions.Count = 0, "", "(" & String.Join(" OR ", Conditions) & ")")

        End Function

    End Class

End Namespace
