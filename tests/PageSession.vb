Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>
''' One browser session against the started site: it signs in through the navigation stand-in,
''' keeps the page's form fields as a browser would post them, and posts the page back.
''' </summary>
Public Class PageSession

    Private Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8580")
    Private ReadOnly Client As HttpClient

    ''' <summary>The last response's body, status and redirect target.</summary>
    Public Property Html As String = ""
    Public Property Status As HttpStatusCode
    Public Property Location As String

    ''' <summary>The form fields as they are posted back, in page order.</summary>
    Public Property Fields As New List(Of KeyValuePair(Of String, String))

    Public Sub New()
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer(), .AllowAutoRedirect = False})
        ' A browser's agent, so the page renders its client script as it does for a browser.
        Client.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
    End Sub

    ''' <summary>
    ''' Signs in as UserID through the sign-in stand-in and opens the credential, with the linked
    ''' password's ID and the other session values as the larger program sets them.
    ''' </summary>
    Public Shared Function Open(ByVal userID As String, ByVal credentialID As Integer, ByVal credentialPasswordID As Integer,
                                Optional ByVal flags As String = "NavFromAdmin=False&RemoteSessionCredentialsPermissions=True") As PageSession
        Dim session As New PageSession()
        session.Get("/logon.aspx?UserID=" & userID & "&CredentialID=" & credentialID & "&CredentialPasswordID=" & credentialPasswordID & "&" & flags)
        Assert.Equal("/remotesessionlauncher/editcredential.aspx", session.Location)
        session.Get(session.Location)
        Return session
    End Function

    Public Sub [Get](ByVal path As String)
        Read(Client.GetAsync(Site & path).Result)
    End Sub

    ''' <summary>
    ''' Posts the form back as __doPostBack(target) does, with the given fields changed.
    ''' </summary>
    Public Sub PostBack(ByVal target As String, ParamArray changes As String())
        Dim posted = Fields.ToList()
        For i = 0 To changes.Length - 1 Step 2
            Dim name = changes(i)
            posted.RemoveAll(Function(f) f.Key = name)
            For Each value In changes(i + 1).Split("|"c)
                posted.Add(New KeyValuePair(Of String, String)(name, value))
            Next
        Next
        posted.RemoveAll(Function(f) f.Key = "__EVENTTARGET")
        posted.Add(New KeyValuePair(Of String, String)("__EVENTTARGET", target))
        Read(Client.PostAsync(Site & "/remotesessionlauncher/editcredential.aspx", New FormUrlEncodedContent(posted)).Result)
    End Sub

    Private Sub Read(ByVal response As HttpResponseMessage)
        Status = response.StatusCode
        Location = If(response.Headers.Location Is Nothing, Nothing, response.Headers.Location.OriginalString)
        Html = response.Content.ReadAsStringAsync().Result
        Fields = New List(Of KeyValuePair(Of String, String))
        For Each tag As Match In Regex.Matches(Html, "<input\b(?:[^>""]|""[^""]*"")*>|<select\b[^>]*>.*?</select>", RegexOptions.Singleline)
            Dim type = Attribute(tag.Value, "type")
            Dim name = Attribute(tag.Value, "name")
            If name Is Nothing Then Continue For
            If tag.Value.StartsWith("<select") Then
                For Each opt As Match In Regex.Matches(tag.Value, "<option\b[^>]*selected[^>]*>")
                    Fields.Add(New KeyValuePair(Of String, String)(name, Attribute(opt.Value, "value")))
                Next
            ElseIf (type <> "checkbox" AndAlso type <> "radio") OrElse tag.Value.Contains("checked") Then
                Fields.Add(New KeyValuePair(Of String, String)(name, If(Attribute(tag.Value, "value"), "")))
            End If
        Next
    End Sub

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(1).Value), Nothing)
    End Function

    ''' <summary>The posted values of a field.</summary>
    Public Function Values(ByVal name As String) As String()
        Return Fields.Where(Function(f) f.Key = name).Select(Function(f) f.Value).ToArray()
    End Function

    ''' <summary>The texts of the checked items of a check box list, or of the chosen option.</summary>
    Public Function Chosen(ByVal id As String) As String()
        Dim block = Regex.Match(Html, "id=""" & id & """.*?</(div|select)>", RegexOptions.Singleline).Value
        Return Regex.Matches(block, "checked=""checked"" />([^<]*)<|selected=""selected"">([^<]*)<").Cast(Of Match)().
            Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value)).ToArray()
    End Function

    ''' <summary>Whether an element with this id is in the page.</summary>
    Public Function Shows(ByVal id As String) As Boolean
        Return Html.Contains("id=""" & id & """")
    End Function

    ''' <summary>The start tag of the element with this id.</summary>
    Public Function Tag(ByVal id As String) As String
        Return Regex.Match(Html, "<[^>]*\sid=""" & id & """[^>]*>").Value
    End Function

    ''' <summary>The search box's list: each row's text, in page order.</summary>
    Public Function SearchList() As String()
        Return Regex.Matches(Html, "data-text=""([^""]*)""").Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    ''' <summary>The Query Results grid's host names.</summary>
    Public Function Hosts() As String()
        Dim grid = Html.Substring(Html.IndexOf("id=""RadGrid1"""))
        Return Regex.Matches(grid, "black-hosts-16\.png""[^>]*/>\s*([^<\s]+)").Cast(Of Match)().Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

End Class
