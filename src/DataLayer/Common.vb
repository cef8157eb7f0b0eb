Imports Mono.Data.Sqlite

Namespace Passwordstate

    Public Class Common

        ''' <summary>
        ''' Ends a request whose session holds no UserID (never signed in, or expired) in a
        ''' redirect to the sign-in page. A signed-in request goes on.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)

            If HttpContext.Current.Session("UserID") Is Nothing Then
                HttpContext.Current.Response.Redirect("/logon.aspx")
            End If

        End Sub

        ''' <summary>
        ''' A style element holding the CSS stored in the settings, or "" where none is stored.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String

            Dim strReturn As String = ""
            Dim dt As DataTable = ExecuteQuery("SELECT CSSStyling FROM SystemSettings WHERE IFNULL(CSSStyling, '') <> ''")

            If dt.Rows.Count <> 0 Then
                strReturn = "<style type=""text/css"">" & Environment.NewLine & dt.Rows(0)("CSSStyling").ToString() & Environment.NewLine & "</style>"
            End If

            dt.Dispose()

            Return strReturn

        End Function

        ''' <summary>
        ''' Runs the query with Values as its parameters @p0, @p1, ... in order, and returns its
        ''' rows.
        ''' </summary>
        Friend Shared Function ExecuteQuery(ByVal SQL As String, ByVal ParamArray Values As Object()) As DataTable

            Dim dt As New DataTable
            Using conn As New SqliteConnection(ConnectionString)
                Using adapter As New SqliteDataAdapter(CreateCommand(conn, SQL, Values))
                    adapter.Fill(dt)
                End Using
            End Using
            Return dt

        End Function

        Friend Shared Sub ExecuteNonQuery(ByVal SQL As String, ByVal ParamArray Values As Object())

            Using conn As New SqliteConnection(ConnectionString)
                conn.Open()
                CreateCommand(conn, SQL, Values).ExecuteNonQuery()
            End Using

        End Sub

        Private Shared ReadOnly Property ConnectionString As String
            Get
                Return ConfigurationManager.ConnectionStrings("Database").ConnectionString
            End Get
        End Property

        Private Shared Function CreateCommand(ByVal conn As SqliteConnection, ByVal SQL As String, ByVal Values As Object()) As SqliteCommand

            Dim cmd As New SqliteCommand(SQL, conn)
            For intCount As Integer = 0 To Values.Length - 1
                cmd.Parameters.AddWithValue("@p" & intCount, If(Values(intCount), DBNull.Value))
            Next
            Return cmd

        End Function

        ''' <summary>
        ''' The condition that keeps the rows whose Column holds one of Values, each added to
        ''' Parameters. An array holding one empty string means all rows.
        ''' </summary>
        Friend Shared Function InList(ByVal Column As String, ByVal Values As String(), ByVal Parameters As List(Of Object)) As String

            If Values.Length = 1 AndAlso Values(0) = "" Then
                Return "1 = 1"
            End If

            Dim Names As New List(Of String)
            For Each Value As String In Values
                Names.Add("@p" & Parameters.Count)
                Parameters.Add(Value)
            Next
            Return Column & " IN (" & String.Join(", ", Names) & ")"

        End Function

        ''' <summary>
        ''' The signed-in user of this request.
        ''' </summary>
        Friend Shared ReadOnly Property UserID As Object
            Get
                Return HttpContext.Current.Session("UserID")
            End Get
        End Property

    End Class

End Namespace
