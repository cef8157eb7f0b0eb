Namespace Passwordstate

    Public Class HostType

        ''' <summary>
        ''' The given host types, ordered by HostType. An array holding one empty string means all.
        ''' </summary>
        Public Shared Function QueryHostTypes(ByVal HostTypes As String()) As DataTable

            Dim Parameters As New List(Of Object)
            Dim strWhere As String = Common.InList("HostType", HostTypes, Parameters)
            Return Common.ExecuteQuery("SELECT HostType FROM HostTypes WHERE " & strWhere & " ORDER BY HostType", Parameters.ToArray())

        End Function

    End Class

End Namespace
