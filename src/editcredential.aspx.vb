' Edits one remote session credential. On first load it fills the site, host type and operating
' system pickers, loads the saved credential into them, then disables saving based on session
' flags and on whether the user can see the linked password. The linked-password search box is
' rebound on every request, filtered by the selected site. QueryButton previews the hosts that the
' current criteria match in a grid. SaveButton checks the linked password, joins the checked items
' into comma lists, writes the record and redirects to the admin list or the hosts page, depending
' on Session("NavFromAdmin").
Imports Telerik.Web.UI

Class remotesessionlauncher_editcredential
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This runs on every request, before the IsPostBack check, so the search box has data on
        ' postbacks too. On first load it runs before QuerySites and PopulateFields set Sites, so
        ' the site filter is whatever Sites holds at that point.
        RadSearchBox1.DataSource = Passwordstate.Password.QueryPasswordsforRemoteSessionCredentials(Session("UserID"), "", Sites.SelectedValue)
        RadSearchBox1.Filter = Telerik.Web.UI.SearchBoxFilter.Contains
        RadSearchBox1.DataTextField = "TreePathTitleUserNameDescription"
        RadSearchBox1.DataValueField = "PasswordID"

        ' Order matters here: the three list loaders must run before PopulateFields.
        ' PopulateFields sets SelectedValue and then reads SelectedItem, so the items must already
        ' exist.
        If Page.IsPostBack = False Then

            Passwordstate.Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)

            litHead.Text = Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()

            QuerySites()
            QueryHostTypes()
            QueryOperatingSystems()
            PopulateFields()

            Description.Focus()

            ' Both session flags must be the string "False" for the alert to show. Saving is
            ' disabled and the linked-password table is hidden.
            If Session("RemoteSessionCredentialsPermissions") = "False" And Session("NavFromAdmin") = "False" Then
                PermissionsAlert.Visible = True
                LinkPasswordTable.Visible = False

                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
                SaveButton.ToolTip = "As you have not been give access to manage Remote Session Credentials, you cannot make changes to this record."
            End If

            ' Admin navigation skips the linked-password check. Otherwise a credential with a
            ' linked password ("0" means none, as set by PopulateFields) locks editing when the
            ' user has no ACL entry for Session("CredentialPasswordID").
            If Session("NavFromAdmin") = "True" Then
            ElseIf PasswordID.Text <> "0" AndAlso QueryIfUserHasPermissions(Session("CredentialPasswordID")) = False Then
                ' Disable the Linked Password section, and disabled the Save button
                LinkToPasswordLabel.Visible = False
                PasswordRequired.Visible = False
                RadSearchBox1.Visible = False

                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
                SaveButton.ToolTip = "As you do not have access to the linked Password record to this credential, you cannot make changes to this record."
            End If

            ' The impersonation and passive-node blocks each disable saving on their own. A later
            ' block overwrites an earlier tooltip, and the passive-node block leaves the previous
            ' tooltip in place.
            If Session("ImpersonatingUser") = "True" Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
                SaveButton.ToolTip = "You cannot use this feature when impersonating another user's account."
            End If

            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Site rows are inserted at positions 0, 1, 2 in query order, and then "Internal" (value "0")
    ''' is inserted at the front and selected. For example, sites A and B give the list Internal, A,
    ''' B.
    ''' </summary>
    Public Sub QuerySites()

        Dim strSpecifiedSites(0) As String
        strSpecifiedSites(0) = ""
        Dim dt As DataTable = Passwordstate.SiteLocation.QuerySiteLocations(strSpecifiedSites)

        Dim counter As Integer = 0
        For Each dr As DataRow In dt.Rows

            Dim NewItem As New Telerik.Web.UI.RadComboBoxItem
            NewItem.Text = dr("SiteLocation").ToString
            NewItem.Value = dr("SiteID")
            Sites.Items.Insert(counter, NewItem)
            counter += 1

        Next

        Dim DefaultItem As New Telerik.Web.UI.RadComboBoxItem
        DefaultItem.Text = "Internal"
        DefaultItem.Value = "0"
        DefaultItem.Selected = True
        Sites.Items.Insert(0, DefaultItem)

        Sites.DataBind()

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True when the ACL query returns at least one row for the single password ID, and
    ''' False when it returns none.
    ''' </summary>
    Private Function QueryIfUserHasPermissions(ByVal PasswordID As String) As Boolean

        Dim dt As DataTable
        Dim blnReturn As Boolean = False

        Dim strSpecifiedPasswords(0) As String
        strSpecifiedPasswords(0) = PasswordID

        dt = Passwordstate.Password.QueryPasswordsACLForUser(strSpecifiedPasswords)

        If dt.Rows.Count <> 0 Then
            blnReturn = True
        End If

        dt.Dispose()

        Return blnReturn

    End Function

    ''' <summary>
    ''' Loads the credential named by Session("CredentialID"), using the admin query variant when
    ''' NavFromAdmin is "True".
    ''' </summary>
    Public Sub PopulateFields()

        Dim intCount As Integer = 0

        Dim dt As DataTable
        Dim dr As DataRow

        If Session("NavFromAdmin") = "True" Then
            dt = Passwordstate.RemoteSessionCredential.QueryRemoteSessionCredentials_Admin(Session("CredentialID"))
        Else
            dt = Passwordstate.RemoteSessionCredential.QueryRemoteSessionCredentials(Session("CredentialID"))
        End If

        ' When no row is found, the method name is stored in Session("FunctionCall") and the page
        ' redirects. Because endResponse is False, execution continues, and dt.Dispose below still
        ' runs.
        If dt.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod.Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else

            For Each dr In dt.Rows
                Description.Text = dr("Description")
                HostName.Text = dr("HostName").ToString()
                HostNameExclude.Text = dr("HostNameExclude").ToString()
                RemoteConnectionType.SelectedValue = dr("RemoteConnectionType")
                Sites.SelectedValue = dr("SiteID").ToString()

                ' Create a new array for the Host Types
                Dim SplitString As String()

                ' HostType is stored as a comma list. Each value is selected and then checked, and
                ' the checked states build up. For example, "Windows,Linux" leaves both items
                ' checked. The single-value branch has the same effect as the loop.
                If dr("HostType").ToString() <> "" Then

                    SplitString = dr("HostType").Split(New Char() {","c})

                    If SplitString.Count = 1 Then
                        HostTypes.SelectedValue = SplitString(0)
                        HostTypes.SelectedItem.Checked = True
                    Else
                        For intCount = 0 To SplitString.Count - 1
                            HostTypes.SelectedValue = SplitString(intCount)
                            HostTypes.SelectedItem.Checked = True
                        Next
                    End If
                End If

                ' Create a new array for the Operating Systems
                Dim SplitOperatingSystems As String()
                ' OperatingSystem uses the same comma-list scheme as HostType. Each value must
                ' match an item loaded by QueryOperatingSystems, or SelectedItem is Nothing.
                If dr("OperatingSystem").ToString <> "" Then

                    SplitOperatingSystems = dr("OperatingSystem").Split(New Char() {","c})

                    If SplitOperatingSystems.Count = 1 Then
                        OperatingSystems.SelectedValue = SplitOperatingSystems(0)
                        OperatingSystems.SelectedItem.Checked = True
                    Else
                        For intCount = 0 To SplitOperatingSystems.Count - 1
                            OperatingSystems.SelectedValue = SplitOperatingSystems(intCount)
                            OperatingSystems.SelectedItem.Checked = True
                        Next
                    End If
                End If

                PasswordListID.Text = dr("PasswordListID").ToString()
                PasswordID.Text = dr("PasswordID").ToString()
                TreePathUserName.Text = dr("TreePath").ToString() & " -> " & dr("UserName").ToString()

                ' Teamviewer hides the link table entirely. SQL shows its alert and hides the
                ' required marker. A SQL credential with PasswordID "0" leaves the search box
                ' empty. Any other case shows "TreePath -> UserName" in the search box, which
                ' SaveButton_Click treats as a chosen password.
                If dr("RemoteConnectionType") = "Teamviewer" Then
                    TeamviewerAlert.Visible = True
                    LinkPasswordTable.Visible = False
                Else
                    If dr("RemoteConnectionType") = "SQL" Then
                        SQLServerAlert.Visible = True
                        PasswordRequired.Visible = False
                    End If

                    If dr("RemoteConnectionType") = "SQL" And PasswordID.Text = "0" Then
                        PasswordRequired.Visible = False
                    Else
                        RadSearchBox1.Text = dr("TreePath").ToString() & " -> " & dr("UserName").ToString()
                    End If

                End If

            Next

        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Each host type name is used as both text and value. This is what lets the stored comma list
    ''' select items by value in PopulateFields.
    ''' </summary>
    Public Sub QueryHostTypes()

        Dim intCount As Integer = 0

        Dim dt As DataTable
        Dim dr As DataRow

        Dim strSpecifiedHostTypes(0) As String
        strSpecifiedHostTypes(0) = ""
        dt = Passwordstate.HostType.QueryHostTypes(strSpecifiedHostTypes)

        ' An empty host type table is handled like a missing record: the method name is recorded
        ' and the page redirects without ending the response.
        If dt.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod.Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else

            For Each dr In dt.Rows
                Dim NewItem As New Telerik.Web.UI.RadComboBoxItem
                NewItem.Text = dr("HostType").ToString()
                NewItem.Value = dr("HostType").ToString()
                HostTypes.Items.Insert(intCount, NewItem)
                intCount += 1
            Next

        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Only consecutive duplicates are skipped, because CurrentOS holds only the previous row's
    ''' name. Rows Windows, Windows, Linux give Windows, Linux, but a duplicate that is not adjacent
    ''' would be added again.
    ''' </summary>
    Public Sub QueryOperatingSystems()

        Dim intCount As Integer = 0

        Dim dt As DataTable
        Dim dr As DataRow

        dt = Passwordstate.OperatingSystem.QueryOperatingSystems("", "")
        Dim CurrentOS As String = ""

        ' An empty operating system table is handled the same way as in QueryHostTypes.
        If dt.Rows.Count = 0 Then
            System.Web.HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & System.Reflection.MethodInfo.GetCurrentMethod.Name
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else

            For Each dr In dt.Rows

                If CurrentOS <> dr("OperatingSystem").ToString() Then

                    Dim NewItem As New Telerik.Web.UI.RadComboBoxItem
                    NewItem.Text = dr("OperatingSystem").ToString()
                    NewItem.Value = dr("OperatingSystem").ToString()
                    OperatingSystems.Items.Insert(intCount, NewItem)
                    intCount += 1
                End If
                'Record the current Operating System
                CurrentOS = dr("OperatingSystem").ToString()

            Next

        End If

        dt.Dispose()

    End Sub

    ''' <summary>
    ''' Gives the grid an empty array when nothing is bound yet, so it renders empty until
    ''' QueryButton supplies results.
    ''' </summary>
    Protected Sub RadGrid1_NeedDataSource(source As Object, e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource

        If RadGrid1.DataSource Is Nothing Then
            RadGrid1.DataSource = New String() {}
        End If

    End Sub

    ''' <summary>
    ''' Joins the checked items with commas and no trailing comma. intcount starts at 1 and is
    ''' compared with Count, so checked A, B, C gives "A,B,C". No checked items gives "".
    ''' </summary>
    Protected Sub QueryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QueryButton.Click

        Dim strOS As New System.Text.StringBuilder
        Dim intcount As Integer = 1
        Dim CheckedOS As IList(Of RadComboBoxItem) = OperatingSystems.CheckedItems
        If CheckedOS.Count <> 0 Then
            For Each item As RadComboBoxItem In CheckedOS
                If intcount <> CheckedOS.Count Then
                    strOS.Append(item.Text & ",")
                Else
                    strOS.Append(item.Text)
                End If
                intcount += 1
            Next
        End If

        Dim strHostType As New System.Text.StringBuilder
        intcount = 1
        Dim CheckedHostTypes As IList(Of RadComboBoxItem) = HostTypes.CheckedItems
        If CheckedHostTypes.Count <> 0 Then
            For Each item As RadComboBoxItem In CheckedHostTypes
                If intcount <> CheckedHostTypes.Count Then
                    strHostType.Append(item.Text & ",")
                Else
                    strHostType.Append(item.Text)
                End If
                intcount += 1
            Next
        End If

        ' Uses the on-screen criteria, not the saved record. Because DataSource is set before
        ' Rebind, NeedDataSource keeps these results.
        RadGrid1.DataSource = Passwordstate.Host.QueryRemoteSessionHosts(HostName.Text, Sites.SelectedValue, strHostType.ToString, strOS.ToString, RemoteConnectionType.SelectedValue, HostNameExclude.Text)
        RadGrid1.Rebind()

    End Sub

    ''' <summary>
    ''' Unlike PopulateFields, any non-SQL type makes PasswordRequired visible again.
    ''' </summary>
    Protected Sub RemoteConnectionType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoteConnectionType.SelectedIndexChanged

        If RemoteConnectionType.SelectedValue = "Teamviewer" Then
            TeamviewerAlert.Visible = True
            LinkPasswordTable.Visible = False
        Else
            TeamviewerAlert.Visible = False
            LinkPasswordTable.Visible = True
        End If

        If RemoteConnectionType.SelectedValue = "SQL" Then
            SQLServerAlert.Visible = True
            PasswordRequired.Visible = False
        Else
            SQLServerAlert.Visible = False
            PasswordRequired.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Returns to the page this editor was reached from, using the same NavFromAdmin rule as after
    ''' saving.
    ''' </summary>
    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        If Session("NavFromAdmin") = "True" Then
            Response.Redirect("/admin/remotesessions/credentials.aspx")
        Else
            Response.Redirect("/hosts/default.aspx")
        End If
    End Sub

    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        Dim blnAlert As Boolean = False
        Dim strPasswordID As String = PasswordID.Text
        ' A linked password is required unless the connection type is Teamviewer or SQL. Both "0"
        ' and "" count as none, as does a cleared search box, which is saved as "0" below.
        If strPasswordID = "0" Or strPasswordID = "" Or RadSearchBox1.Text = "" Then
            If RemoteConnectionType.SelectedValue = "Teamviewer" Or RemoteConnectionType.SelectedValue = "SQL" Then
                blnAlert = False
            Else
                blnAlert = True
            End If
        End If

        ' The alert leaves the page open and nothing is saved.
        If blnAlert = True Then
            RadAjaxManager1.Alert("You must first select the password record which will be used for authentication.")
        Else

            ' Builds the same comma lists as QueryButton_Click; these strings are what
            ' PopulateFields splits when the record is next loaded.
            Dim strOS As New System.Text.StringBuilder
            Dim intcount As Integer = 1
            Dim CheckedOS As IList(Of RadComboBoxItem) = OperatingSystems.CheckedItems
            If CheckedOS.Count <> 0 Then
                For Each item As RadComboBoxItem In CheckedOS
                    If intcount <> CheckedOS.Count Then
                        strOS.Append(item.Text & ",")
                    Else
                        strOS.Append(item.Text)
                    End If
                    intcount += 1
                Next
            End If

            Dim strHostType As New System.Text.StringBuilder
            intcount = 1
            Dim CheckedHostTypes As IList(Of RadComboBoxItem) = HostTypes.CheckedItems
            If CheckedHostTypes.Count <> 0 Then
                For Each item As RadComboBoxItem In CheckedHostTypes
                    If intcount <> CheckedHostTypes.Count Then
                        strHostType.Append(item.Text & ",")
                    Else
                        strHostType.Append(item.Text)
                    End If
                    intcount += 1
                Next
            End If

            ' A cleared search box means no linked password, whatever PasswordID.Text still holds.
            If RadSearchBox1.Text = "" Then
                strPasswordID = "0"
            End If

            ' Non-admin users are checked again at save time, so a password they cannot access is
            ' rejected before anything is written. Admin navigation and "0" or "" skip the check.
            If Not (Session("NavFromAdmin") = "True") AndAlso strPasswordID <> "0" AndAlso strPasswordID <> "" AndAlso QueryIfUserHasPermissions(strPasswordID) = False Then
                RadAjaxManager1.Alert("You do not have access to the selected password record.")
                Exit Sub
            End If

            ' The search box text is saved along with the ID.
            Passwordstate.RemoteSessionCredential.UpdateRemoteSessionCredential(Session("CredentialID"), Description.Text, HostName.Text, Sites.SelectedValue, strHostType.ToString, strOS.ToString, RemoteConnectionType.SelectedValue, strPasswordID, HostNameExclude.Text, RadSearchBox1.Text)

            ' The redirect target follows the same NavFromAdmin rule as CancelButton_Click.
            If Session("NavFromAdmin") = "True" Then
                Response.Redirect("/admin/remotesessions/credentials.aspx")
            Else
                Response.Redirect("/hosts/default.aspx")
            End If
        End If

    End Sub

End Class
