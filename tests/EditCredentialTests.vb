Imports System.Net

''' <summary>
''' What the page does and the rules it rests on, driven over HTTP against the site that
''' site/start.sh starts on the sample data (src/Database/sample.sql).
''' </summary>
Public Class EditCredentialTests

    ''' <summary>
    ''' Alert texts the tests look for in the returned HTML after a save that cannot go ahead.
    ''' </summary>
    Private Const NoLinkAlert As String = "You must first select the password record which will be used for authentication."
    Private Const NoAccessAlert As String = "You do not have access to the selected password record."

    ' Item indexes as the page lists them.
    Private Const Internal As String = "0", EastLondon As String = "2"
    ''' <summary>
    ''' These are posted as the lists' values, so "|" &amp; WebServer makes PostBack send HostTypes
    ''' twice, first empty and then "2".
    ''' </summary>
    Private Const DatabaseServer As String = "0", DomainController As String = "1", WebServer As String = "2", Workstation As String = "3"
    Private Const Windows10 As String = "1", WindowsServer2012 As String = "2"

    ''' <summary>
    ''' Posts Query Hosts with the given query properties, by default none but the Internal site and RDP.
    ''' </summary>
    Private Shared Function QueryHosts(ByVal page As PageSession, ParamArray changes As String()) As String()
        ' Name/value pairs that PostBack applies in order. A later pair of the same name removes
        ' every earlier one. For QueryHosts(page, "HostName", "win2k12*"), the empty HostName is
        ' posted first and then replaced, so callers change only the properties they name.
        Dim all = New String() {"HostName", "", "HostNameExclude", "", "Sites", Internal, "HostTypes", "", "OperatingSystems", "", "RemoteConnectionType", "RDP"}.ToList()
        all.AddRange(changes)
        page.PostBack("QueryButton", all.ToArray())
        ' Reads only the host names in the grid after RadGrid1 in the reply to the Query button.
        Return page.Hosts()
    End Function

    <Fact>
    Public Sub OpeningACredentialShowsItsStoredQuery()
        ' Values reads the posted form fields, while Chosen reads the texts of checked items or
        ' selected options.
        Dim page = PageSession.Open("alice", 1, 1)
        Assert.Equal("Windows servers", page.Values("Description").Single())
        Assert.Equal("win2k12*", page.Values("HostName").Single())
        Assert.Equal("win2k12-web02", page.Values("HostNameExclude").Single())
        Assert.Equal({"Internal"}, page.Chosen("Sites"))
        ' The other sites are still listed, unselected, around the chosen Internal.
        Assert.Contains(">Berlin</option><option value=""2"">East London</option><option value=""3"">Sydney<", page.Html)
        Assert.Equal({"Domain Controller", "Web Server"}, page.Chosen("HostTypes"))
        ' The operating system stored twice is listed once.
        Assert.Equal(1, page.Html.Split({">Windows Server 2012<"}, StringSplitOptions.None).Length - 1)
        Assert.Equal({"Windows Server 2012"}, page.Chosen("OperatingSystems"))
        Assert.Equal({"RDP"}, page.Values("RemoteConnectionType"))
        Assert.Equal("Servers\Windows -> administrator", page.Values("RadSearchBox1").Single())
        Assert.Contains("body { font-family: Verdana, Arial, sans-serif; font-size: 12px; }", page.Html)
        ' Shows only checks that the id is in the HTML, so a false result means the element is not
        ' rendered at all.
        Assert.False(page.Shows("TeamviewerAlert") Or page.Shows("SQLServerAlert") Or page.Shows("PermissionsAlert"))

        ' Credential 2 opened with no linked password, 0.
        page = PageSession.Open("alice", 2, 0)
        Assert.True(page.Shows("TeamviewerAlert"))
        Assert.False(page.Shows("LinkPasswordTable"))

        ' Credential 3 shows the link table, but without the PasswordRequired marker that RDP has.
        page = PageSession.Open("alice", 3, 0)
        Assert.True(page.Shows("SQLServerAlert"))
        Assert.True(page.Shows("LinkPasswordTable"))
        Assert.False(page.Shows("PasswordRequired"))
    End Sub

    <Fact>
    Public Sub WithoutPermissionTheAlertShowsAndSaveIsDisabled()
        ' Flags replace the default session values, here taking away the Remote Session
        ' Credentials permission.
        Dim page = PageSession.Open("alice", 1, 1, "NavFromAdmin=False&RemoteSessionCredentialsPermissions=False")
        Assert.True(page.Shows("PermissionsAlert"))
        Assert.False(page.Shows("LinkPasswordTable"))
        ' Tag returns only the start tag, so the message is in one of its attributes. A tag
        ' without href cannot be followed.
        Assert.Contains("As you have not been give access to manage Remote Session Credentials", page.Tag("SaveButton"))
        Assert.DoesNotContain("href", page.Tag("SaveButton"))
    End Sub

    <Fact>
    Public Sub WithoutAccessToTheLinkedPasswordTheLinkHidesAndSaveIsDisabled()
        ' Credential 6 is linked to password 5, which the test name says alice cannot access.
        Dim page = PageSession.Open("alice", 6, 5)
        Assert.True(page.Shows("LinkPasswordTable"))
        Assert.False(page.Shows("LinkToPasswordLabel") Or page.Shows("RadSearchBox1") Or page.Shows("PasswordRequired"))
        Assert.Contains("you do not have access to the linked Password record", page.Tag("SaveButton"))
        Assert.DoesNotContain("href", page.Tag("SaveButton"))
    End Sub

    <Fact>
    Public Sub ImpersonatingOrOnAPassiveNodeSaveIsDisabled()
        Dim page = PageSession.Open("alice", 1, 1, "NavFromAdmin=False&RemoteSessionCredentialsPermissions=True&ImpersonatingUser=True")
        ' HtmlDecode is needed because the apostrophe in "user's" is encoded inside the attribute.
        Assert.Contains("You cannot use this feature when impersonating another user's account.", WebUtility.HtmlDecode(page.Tag("SaveButton")))
        Assert.DoesNotContain("href", page.Tag("SaveButton"))

        page = PageSession.Open("alice", 1, 1, "NavFromAdmin=False&RemoteSessionCredentialsPermissions=True&PassiveNode=True")
        ' On a passive node the test looks for the disabled link class rather than a message.
        Assert.Contains("stLink2_Disabled", page.Tag("SaveButton"))
        Assert.DoesNotContain("href", page.Tag("SaveButton"))
    End Sub

    <Fact>
    Public Sub FromAdminAnyUsersCredentialOpensWithoutTheLinkedPasswordCheck()
        ' Credential 4 is bob's, linked to a password that alice has no access to.
        Dim page = PageSession.Open("alice", 4, 5, "NavFromAdmin=True&RemoteSessionCredentialsPermissions=False")
        ' Coming from admin, the credential opens even without the permission flag. No
        ' PermissionsAlert shows and Save keeps its href.
        Assert.Equal("Finance servers", page.Values("Description").Single())
        Assert.True(page.Shows("RadSearchBox1"))
        Assert.False(page.Shows("PermissionsAlert"))
        Assert.Contains("href", page.Tag("SaveButton"))
    End Sub

    <Fact>
    Public Sub AMissingOrAnotherUsersCredentialIsNotFoundAndNoSessionSignsIn()
        ' 99 stands for a missing record and 4 for bob's credential. Both redirect alice the same
        ' way.
        For Each credentialID In {99, 4}
            Dim page = PageSession.Open("alice", credentialID, 0)
            Assert.Equal("/error/recordnotfound.aspx", page.Location)
            page.Get(page.Location)
            ' The error page names the page and the method where the lookup failed.
            Assert.Contains("FunctionCall: Page = /remotesessionlauncher/editcredential.aspx, Method = PopulateFields", page.Html)
        Next
        ' The same credential opens for its owner, so alice's redirect comes from ownership and
        ' not from a missing row.
        Assert.Equal("Finance servers", PageSession.Open("bob", 4, 5).Values("Description").Single())

        Dim signedOut As New PageSession()
        signedOut.Get("/remotesessionlauncher/editcredential.aspx")
        ' Found is the 302 redirect, which the client does not follow, so Location can be read.
        Assert.Equal(HttpStatusCode.Found, signedOut.Status)
        Assert.Equal("/logon.aspx", signedOut.Location)
        ' Nor are the site's database and assemblies served.
        For Each path In {"/App_Data/app.db", "/bin/App.dll"}
            signedOut.Get(path)
            Assert.Equal(HttpStatusCode.NotFound, signedOut.Status)
        Next
    End Sub

    <Fact>
    Public Sub SwitchingTheConnectionTypeShowsItsAlertAndLink()
        Dim page = PageSession.Open("alice", 1, 1)
        ' The target names the radio item by index, while the field carries the type's value.
        page.PostBack("RemoteConnectionType$2", "RemoteConnectionType", "Teamviewer")
        Assert.True(page.Shows("TeamviewerAlert"))
        Assert.False(page.Shows("LinkPasswordTable") Or page.Shows("SQLServerAlert"))

        page.PostBack("RemoteConnectionType$5", "RemoteConnectionType", "SQL")
        Assert.True(page.Shows("SQLServerAlert") And page.Shows("LinkPasswordTable"))
        Assert.False(page.Shows("TeamviewerAlert") Or page.Shows("PasswordRequired"))

        page.PostBack("RemoteConnectionType$0", "RemoteConnectionType", "RDP")
        Assert.True(page.Shows("LinkPasswordTable") And page.Shows("PasswordRequired"))
        Assert.False(page.Shows("TeamviewerAlert") Or page.Shows("SQLServerAlert"))
    End Sub

    <Fact>
    Public Sub ChangingTheSiteListsThatSitesPasswords()
        Dim page = PageSession.Open("alice", 1, 1)
        ' On first load the list is built before the sites are, so it holds every site's.
        Assert.Equal(4, page.SearchList().Length)

        ' Posting Sites as its own target narrows the list to the East London site's one password.
        page.PostBack("Sites", "Sites", EastLondon)
        Assert.Equal({"London\Servers -> London Admin -> lonadmin -> London site"}, page.SearchList())

        page.PostBack("Sites", "Sites", Internal)
        Assert.Equal({"Servers\Linux -> Root -> root -> Linux root",
                      "Servers\Windows -> Domain Admin -> administrator -> Windows domain admin",
                      "Servers\Windows -> Web Admin -> webadmin -> IIS servers"}, page.SearchList())
        ' Each row shows an image, then the tree path and user name with "->" HTML-encoded and the
        ' title in brackets.
        Assert.Contains("<img src=""/images/lookupimages/linux.png"" alt="""" style=""float:left;"" />&nbsp;" & vbCrLf &
                        "                                                    Servers\Linux -&gt; root&nbsp;(&nbsp;Root &nbsp;)", page.Html)
        Assert.Contains("data-item=""{&quot;PasswordListID&quot;:&quot;2&quot;,&quot;PasswordID&quot;:&quot;3&quot;,&quot;TreePathUserName&quot;:&quot;Servers\\Linux -\u003e root&quot;}""", page.Html)
    End Sub

    <Fact>
    Public Sub TheSearchListIsOfListsTheUserHasAccessTo()
        ' Bob sees the Finance list and the Windows lists, but not the Linux root row that alice
        ' sees for the same site.
        Dim bob = PageSession.Open("bob", 4, 5)
        bob.PostBack("Sites", "Sites", Internal)
        Assert.Equal({"Finance -> Finance DB -> finance -> Finance only",
                      "Servers\Windows -> Domain Admin -> administrator -> Windows domain admin",
                      "Servers\Windows -> Web Admin -> webadmin -> IIS servers"}, bob.SearchList())
    End Sub

    <Fact>
    Public Sub AChosenPasswordIsSavedAsTheLink()
        ' Credential 5 is opened linked to password 3 and then relinked to list 1, password 1.
        Dim page = PageSession.Open("alice", 5, 3)
        ' The hidden fields as OnClientSearch sets them, and the chosen row's text in the box.
        page.PostBack("SaveButton", "Description", "Linux servers, relinked", "PasswordListID", "1", "PasswordID", "1",
                      "TreePathUserName", "Servers\Windows -> administrator",
                      "RadSearchBox1", "Servers\Windows -> Domain Admin -> administrator -> Windows domain admin")
        ' A successful save redirects to the hosts page rather than rendering this page again.
        Assert.Equal("/hosts/default.aspx", page.Location)

        ' Reopened with the new link's password ID. The fields that were not posted keep their
        ' stored values, such as linux*.
        page = PageSession.Open("alice", 5, 1)
        Assert.Equal("Linux servers, relinked", page.Values("Description").Single())
        Assert.Equal("1", page.Values("PasswordID").Single())
        Assert.Equal("1", page.Values("PasswordListID").Single())
        Assert.Equal("Servers\Windows -> administrator", page.Values("RadSearchBox1").Single())
        ' Chosen returns page order, so the expected names are sorted to match.
        Assert.Equal({"Web Server", "Database Server"}.OrderBy(Function(t) t), page.Chosen("HostTypes"))
        Assert.Equal({"Linux"}, page.Chosen("OperatingSystems"))
        Assert.Equal("linux*", page.Values("HostName").Single())
    End Sub

    <Fact>
    Public Sub QueryHostsListsTheHostsTheQueryMatches()
        Dim page = PageSession.Open("alice", 1, 1)
        ' RadTabStrip1 carries the tab index. The stub's LoadPostData parses "1" into
        ' SelectedIndex, and OnPreRender passes it to the multipage.
        page.PostBack("QueryButton", "RadTabStrip1", "1")
        ' The stored query excludes win2k12-web02 and keeps only domain controllers and web
        ' servers on Windows Server 2012.
        Assert.Equal({"WIN2K12-DC01", "win2k12-web01"}, page.Hosts())
        ' The results tab is still the one shown.
        Assert.Contains("id=""QueryResultsTab"" style=""background-color: White; z-index: 100;display:block;""", page.Html)
    End Sub

    <Fact>
    Public Sub SaveAlertsWhereTheQueryCannotBeSaved()
        Dim page = PageSession.Open("alice", 1, 1)
        ' An empty description is stopped in the browser by the validator's alert.
        Assert.Contains("RequiredFieldValidator1.errormessage = ""Description is a required field"";", page.Html)
        Assert.Contains("ValidationSummary1.showmessagebox = ""True"";", page.Html)
        ' The Save link posts through WebForm_DoPostback with validation on.
        Assert.Contains("WebForm_DoPostback(&quot;SaveButton&quot;,&quot;&quot;,null,false,true", page.Tag("SaveButton"))

        ' A cleared search box leaves no link, though the hidden PasswordID still holds one.
        page.PostBack("SaveButton", "RadSearchBox1", "")
        ' The server alerts and stays on the page, rendering it again.
        Assert.Contains(NoLinkAlert, page.Html)
        ' An empty PasswordID also gives the alert, even with text in the box.
        page.PostBack("SaveButton", "PasswordID", "", "RadSearchBox1", "Servers\Windows -> administrator")
        Assert.Contains(NoLinkAlert, page.Html)
        ' A PasswordID of 0 counts as no link, and Telnet, unlike Teamviewer or SQL, needs one.
        page.PostBack("SaveButton", "PasswordID", "0", "RemoteConnectionType", "Telnet")
        Assert.Contains(NoLinkAlert, page.Html)

        ' List 4 and password 5 are bob's Finance row, which alice may not use.
        page.PostBack("SaveButton", "PasswordListID", "4", "PasswordID", "5", "RadSearchBox1", "Finance -> Finance DB -> finance -> Finance only")
        Assert.Contains(NoAccessAlert, page.Html)
        ' No redirect means no save happened.
        Assert.Null(page.Location)

        ' None of the refused saves wrote anything.
        Assert.Equal("Windows servers", PageSession.Open("alice", 1, 1).Values("Description").Single())
    End Sub

    <Fact>
    Public Sub SaveWritesTheCredentialAndReturns()
        ' A cleared search box saves no link, which Teamviewer and SQL do not need.
        Dim page = PageSession.Open("alice", 7, 4)
        ' Sites East London and HostTypes web server and workstation are saved along with SQL and
        ' no link.
        page.PostBack("SaveButton", "RadSearchBox1", "", "RemoteConnectionType", "SQL", "Sites", EastLondon, "HostTypes", "|" & WebServer & "|" & Workstation)
        Assert.Equal("/hosts/default.aspx", page.Location)
        page = PageSession.Open("alice", 7, 0)
        ' The link is stored as 0.
        Assert.Equal("0", page.Values("PasswordID").Single())
        Assert.Equal({"SQL"}, page.Values("RemoteConnectionType"))
        Assert.Equal({"East London"}, page.Chosen("Sites"))
        Assert.Equal({"Web Server", "Workstation"}, page.Chosen("HostTypes"))

        ' From admin, another user's credential is saved without the access check, and the
        ' browser returns to the admin page.
        page = PageSession.Open("alice", 8, 5, "NavFromAdmin=True&RemoteSessionCredentialsPermissions=True")
        ' Credential 8 is bob's. From admin, the save skips the access check and redirects to the
        ' admin credentials page.
        page.PostBack("SaveButton", "Description", "Bob's finance hosts (admin)")
        Assert.Equal("/admin/remotesessions/credentials.aspx", page.Location)
        Assert.Equal("Bob's finance hosts (admin)", PageSession.Open("bob", 8, 5).Values("Description").Single())
    End Sub

    <Fact>
    Public Sub CancelReturnsWithoutWriting()
        Dim page = PageSession.Open("alice", 1, 1)
        ' Cancel redirects without saving the changed description.
        page.PostBack("CancelButton", "Description", "Not saved")
        Assert.Equal("/hosts/default.aspx", page.Location)
        Assert.Equal("Windows servers", PageSession.Open("alice", 1, 1).Values("Description").Single())

        page = PageSession.Open("alice", 3, 0, "NavFromAdmin=True&RemoteSessionCredentialsPermissions=True")
        ' An empty description is not checked on Cancel when posted to the server, and the admin
        ' return page is used.
        page.PostBack("CancelButton", "Description", "")
        Assert.Equal("/admin/remotesessions/credentials.aspx", page.Location)
    End Sub

    <Fact>
    Public Sub HostNamePatternsMatchWholeNamesIgnoringCase()
        Dim page = PageSession.Open("alice", 1, 1)
        ' An empty include leaves the name filter off.
        Assert.Equal({"ServerA-Win", "ServerB-Linux", "WIN2K12-DC01", "win2k12-web01", "win2k12-web02", "win2k12-ws01"}, QueryHosts(page))
        ' "*" matches any run of characters, and case is ignored, so WIN2K12-DC01 is listed.
        Assert.Equal({"WIN2K12-DC01", "win2k12-web01", "win2k12-web02", "win2k12-ws01"}, QueryHosts(page, "HostName", "win2k12*"))
        ' The wildcard can sit mid-pattern, so ServerB-Linux does not match.
        Assert.Equal({"ServerA-Win"}, QueryHosts(page, "HostName", "Server*Win"))
        Assert.Equal({"win2k12-web01"}, QueryHosts(page, "HostName", "WIN2K12-WEB01"))
        ' Without "*" the pattern must match the whole name, so a prefix matches nothing.
        Assert.Empty(QueryHosts(page, "HostName", "win2k12-web0"))
        ' Patterns are split on commas with spaces trimmed. Results come in grid order, not
        ' pattern order.
        Assert.Equal({"ServerA-Win", "win2k12-web01"}, QueryHosts(page, "HostName", "win2k12-web01 , ServerA-Win"))
        ' An exclude pattern wins over an include one.
        Assert.Equal({"WIN2K12-DC01"}, QueryHosts(page, "HostName", "win2k12*", "HostNameExclude", "*WEB*, win2k12-ws01"))
        ' An exclude with an empty include filters from all hosts.
        Assert.Equal({"WIN2K12-DC01", "win2k12-web01", "win2k12-web02", "win2k12-ws01"}, QueryHosts(page, "HostNameExclude", "server*"))
    End Sub

    <Fact>
    Public Sub HostTypeAndOperatingSystemListsKeepTheHostsInThem()
        Dim page = PageSession.Open("alice", 1, 1)
        ' Within one list, a host in any checked item is kept.
        Assert.Equal({"WIN2K12-DC01", "win2k12-ws01"}, QueryHosts(page, "HostTypes", "|" & DomainController & "|" & Workstation))
        ' The OS list decides here, not the name: ServerB-Linux is kept with Windows 10.
        Assert.Equal({"ServerA-Win", "ServerB-Linux"}, QueryHosts(page, "OperatingSystems", "|" & Windows10))
        ' Across lists both must hold: web servers, or hosts on either checked OS.
        Assert.Equal({"ServerA-Win", "ServerB-Linux", "win2k12-web01", "win2k12-web02"},
                     QueryHosts(page, "HostTypes", "|" & WebServer, "OperatingSystems", "|" & Windows10 & "|" & WindowsServer2012))
        ' No database server in the Internal site is reached by RDP.
        Assert.Empty(QueryHosts(page, "HostTypes", "|" & DatabaseServer))
    End Sub

    <Fact>
    Public Sub SiteAndConnectionTypeKeepTheHostsOfThem()
        Dim page = PageSession.Open("alice", 1, 1)
        ' The connection type and site both narrow the results, as QueryHosts posts RDP by
        ' default.
        Assert.Equal({"win2k12-lon01"}, QueryHosts(page, "Sites", EastLondon))
        Assert.Equal({"linux-db01", "linux-web01"}, QueryHosts(page, "RemoteConnectionType", "SSH"))
        Assert.Equal({"sql-db01"}, QueryHosts(page, "RemoteConnectionType", "SQL"))
    End Sub

End Class
