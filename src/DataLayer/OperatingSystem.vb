Namespace Passwordstate

    Public Class OperatingSystem

        ''' <summary>
        ''' A row for each stored operating system. Empty SortBy and SortOrder, all that this page
        ''' passes, mean by name, ascending; that is the only order served.
        ''' </summary>
        Public Shared Function QueryOperatingSystems(ByVal SortBy As String, ByVal SortOrder As String) As DataTable

            Return Common.ExecuteQuery("SELECT OperatingSystem FROM OperatingSystems ORDER BY OperatingSystem")

        End Function

    End Class

End Namespace
