Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' Builds, in code, the server control tree for a page that edits a remote-session credential
    ''' query, and supplies the page's per-type settings. FrameworkInitialize calls
    ''' __BuildControlTree, which calls one builder for each top-level piece in markup order. Each
    ''' builder creates its control, stores it in a field inherited from the base page class, sets
    ''' properties, adds children through IParserAccessor by calling further builders, and hands the
    ''' control to __PageInspector_SetTraceData. The tree holds a head with stylesheets, scripts and
    ''' a client search handler, and a form with the AJAX managers, a two-tab editor (query
    ''' properties and a host-results grid), Save and Cancel links, a Description validator and
    ''' three hidden boxes fed by the search box. Shared state is the dependency list and its flag,
    ''' filled by the first constructor and read in FrameworkInitialize, plus the reflected trace
    ''' method, resolved once per type.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class remotesessionlauncher_editcredential_aspx
        Inherits Global.remotesessionlauncher_editcredential
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared across all requests. Set once the dependency list below has been built.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Set only inside the first-construction branch of the constructor and read in
        ''' FrameworkInitialize, which runs after construction, so every instance finds it filled.
        ''' It is typed as Object because the value is never inspected here; it is only handed back
        ''' to AddWrappedFileDependencies.
        ''' </summary>
        Private Shared __fileDependencies As Object
        ''' <summary>
        ''' Resolved once, when the class is first used. The field stays Nothing when the Page
        ''' Inspector assembly cannot be loaded.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")

        ''' <summary>
        ''' Runs once per page instance, before FrameworkInitialize is called on that instance. It
        ''' sets the page's virtual path, fills the shared dependency list on first use, and sets
        ''' the request's script timeout.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' The base page constructor runs before anything below, so the values assigned here
            ' are not overwritten by it.
            MyBase.New()
            ' The page's own path is set first. TemplateSourceDirectory, and with it relative URL
            ' resolution, is derived from it.
            Me.AppRelativeVirtualPath = "~/remotesessionlauncher/editcredential.aspx"
            ' The dependency list is shared by all instances and built on the first construction
            ' only; later instances reuse it.
            If Not __initialized Then
                ' New String(1) declares an upper bound of 1, which gives two slots: index 0 for
                ' the markup file and index 1 for the code file. A third dependency needs the
                ' bound raised to 2, otherwise the assignment throws IndexOutOfRangeException.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/remotesessionlauncher/editcredential.aspx"
                dependencies(1) = "~/remotesessionlauncher/editcredential.aspx.vb"
                ' GetWrappedFileDependencies packages the virtual paths into the object that
                ' AddWrappedFileDependencies takes later. Both paths are app-relative with ~/, the
                ' same form as AppRelativeVirtualPath above.
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' Nothing in this class resets the flag. After the first construction, every later
                ' instance skips the block and reuses the stored list for the life of the
                ' application domain.
                __initialized = True
            End If
            ' ScriptTimeout is in seconds and is applied only when debug compilation is off. It
            ' bounds how long one request may run.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False means methods such as Page_Load are not wired up by name. The
        ''' code-behind must attach them with Handles or AddHandler.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' The doctype and the opening html tag are plain text, not controls. Their partner,
            ' the closing html tag, is written by __BuildControl__control98, so these two literals
            ' must stay first and last in __BuildControlTree or the document structure breaks.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 223, 68, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Resolves the helper type by its assembly-qualified name and returns its public method
        ''' named helperName. It is called only from the shared field initializer, so the lookup
        ''' happens once per type load, not once per request. It returns Nothing in two cases: the
        ''' assembly or type cannot be resolved, or the type has no public method with that name.
        ''' </summary>
        Private Shared Function __PageInspector_LoadHelper(ByVal helperName As String) As System.Reflection.MethodInfo
            ' throwOnError is False, so a missing assembly or type yields Nothing instead of an
            ' exception.
            Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' This GetMethod overload finds public methods only. A method the type declares as
                ' non-public yields Nothing, which leaves tracing switched off.
                Return helperType.GetMethod(helperName)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Every trace call goes through here. Builders call it just before returning, with the new
        ''' control as the first array element. Whether to trace was decided once, when the shared
        ''' field was initialized, so a helper that only becomes loadable later is not picked up.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ByVal parameters As Object())
            ' With no helper loaded this method does nothing, so the arguments passed for each
            ' control have no effect on the page.
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                ' Invoke with a Nothing target calls the helper as a shared method. The array's
                ' elements become its arguments in order, so the count and type of each element
                ' must fit its parameters. An exception thrown inside the helper reaches the
                ' caller wrapped in TargetInvocationException and aborts the page build.
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' HtmlLink turns "~/" into the application's virtual path when it renders.
            ctrl.Href = "~/App_Themes/stylesheet-8000.css"
            ' HtmlLink has Href as its only typed property, so rel and type are stored as plain
            ' attributes through IAttributeAccessor and rendered as written in the link tag.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 327, 81, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim ctrl As HtmlLink = New HtmlLink()
            ' This link comes after stylesheet-8000.css. Where both sheets give rules of equal
            ' specificity for the same element, the menu sheet wins because it comes later.
            ctrl.Href = "~/App_Themes/Menu.Metro.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 410, 76, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            ' These src paths start with "/" and are written as they stand. The "~/" stylesheet
            ' hrefs above are resolved against the application root. OnClientSearch calls $, so
            ' jQuery is placed ahead of RadCodeBlock1 in the head.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf &
                "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 486, 171, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTitle
            ' Created empty: no text is assigned, so the title element stays blank unless a value
            ' reaches it before rendering.
            Dim ctrl As HtmlTitle = New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 657, 15, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            ' litHead starts with no text and sits between the title and RadCodeBlock1. Anything
            ' assigned to its Text during the request therefore lands in the head ahead of the
            ' OnClientSearch script. A Literal in its default mode writes that text without
            ' encoding, so it can carry tags such as link or meta.
            Dim ctrl As Literal = New Literal()
            litHead = ctrl
            ctrl.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 674, 43, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As LiteralControl
            ' OnClientSearch copies three properties of the chosen search result into the hidden
            ' text boxes PasswordListID, PasswordID and TreePathUserName, so they post back with
            ' the form. The jQuery selectors look the boxes up by their literal IDs. That works
            ' only while the boxes sit directly in form1 with no naming container around them.
            ' Moved into a template or naming container, their rendered ids change, the selectors
            ' match nothing, and the hidden fields post back empty.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    <script type=""text/javascript"">" & vbCrLf & vbCrLf &
                "        function OnClientSearch(sender, args) {" & vbCrLf &
                "            //Set the hidden field value so we can retrieve it in code behind" & vbCrLf &
                "            $('#PasswordListID').val(args.get_dataItem().PasswordListID);" & vbCrLf &
                "            $('#PasswordID').val(args.get_dataItem().PasswordID);" & vbCrLf &
                "            $('#TreePathUserName').val(args.get_dataItem().TreePathUserName);" & vbCrLf &
                "        }" & vbCrLf &
                "    </script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 779, 420, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As Telerik.Web.UI.RadCodeBlock
            ' RadCodeBlock1 has one child, the literal holding the OnClientSearch script, added
            ' through IParserAccessor like every other container here.
            Dim ctrl As Telerik.Web.UI.RadCodeBlock = New Telerik.Web.UI.RadCodeBlock()
            RadCodeBlock1 = ctrl
            ctrl.ID = "RadCodeBlock1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 723, 499, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' Head1 is a server-side head. This is what lets the "~/" hrefs resolve, the HtmlTitle
            ' be set from code, and stylesheet links be added to Page.Header at run time.
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Head1 = ctrl
            ctrl.ID = "Head1"
            Dim parser As IParserAccessor = ctrl
            ' Head children are added in render order: main stylesheet, menu stylesheet, script
            ' includes, title, litHead, then the code block. Changing this order changes the order
            ' of tags in the head.
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            parser.AddParsedSubObject(Me.__BuildControllitHead())
            parser.AddParsedSubObject(Me.__BuildControlRadCodeBlock1())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 291, 940, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            ' The body tag is plain text, so it has no server-side object and its attributes
            ' cannot be changed from code. The matching closing tag is in
            ' __BuildControl__control98.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1231, 14, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            ' Literals holding only a line break and indentation reproduce the markup's spacing in
            ' the output. Removing one changes the whitespace between tags, not the structure.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1277, 6, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As Telerik.Web.UI.RadScriptManager
            ' Added to form1 ahead of RadAjaxManager1 and MainPanel. Telerik AJAX controls need a
            ' script manager on the page, and controls are created and added in this order.
            Dim ctrl As Telerik.Web.UI.RadScriptManager = New Telerik.Web.UI.RadScriptManager()
            RadScriptManager1 = ctrl
            ctrl.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds. An AJAX postback such as Query Hosts may run up
            ' to 3600 s, one hour, before the client stops waiting.
            ctrl.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1283, 119, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1402, 6, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As Telerik.Web.UI.AjaxUpdatedControl
            ' Only ID strings are stored, and no control reference is taken. This object can
            ' therefore be built before RadMultiPage1 and RadAjaxLoadingPanel1 exist, which is
            ' what happens: both are built later, inside MainPanel.
            Dim ctrl As Telerik.Web.UI.AjaxUpdatedControl = New Telerik.Web.UI.AjaxUpdatedControl()
            ctrl.ControlID = "RadMultiPage1"
            ctrl.LoadingPanelID = "RadAjaxLoadingPanel1"
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(ByVal __ctrl As Telerik.Web.UI.AjaxUpdatedControlsCollection)
            ' Fills the collection owned by the AjaxSetting rather than replacing it. After this
            ' call, UpdatedControls holds one entry.
            __ctrl.Add(Me.__BuildControl__control14())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As Telerik.Web.UI.AjaxSetting
            Dim ctrl As Telerik.Web.UI.AjaxSetting = New Telerik.Web.UI.AjaxSetting()
            ' QueryButton is the only trigger listed. Its postback refreshes RadMultiPage1, which
            ' holds both tabs including RadGrid1, and shows RadAjaxLoadingPanel1 over it. Controls
            ' are matched by these ID strings, so renaming RadMultiPage1, QueryButton or the
            ' loading panel means updating these values too.
            ctrl.AjaxControlID = "QueryButton"
            Me.__BuildControl__control13(ctrl.UpdatedControls)
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Telerik.Web.UI.AjaxSettingsCollection)
            ' Adds the single setting built by __BuildControl__control12 to the manager's own
            ' collection.
            __ctrl.Add(Me.__BuildControl__control12())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As Telerik.Web.UI.RadAjaxManager
            Dim ctrl As Telerik.Web.UI.RadAjaxManager = New Telerik.Web.UI.RadAjaxManager()
            RadAjaxManager1 = ctrl
            ' ApplyStyleSheetSkin runs before any property is set, so values assigned afterwards
            ' in this builder override those from the page's stylesheet theme. Every builder below
            ' that calls it does so before assigning properties other than TemplateControl.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxManager1"
            CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            Me.__BuildControl__control11(ctrl.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1408, 457, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As LiteralControl
            ' Opens the outerPageContainer div. It stays open across MainPanel and is closed by
            ' the closing div in __BuildControl__control92.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1865, 74, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As LiteralControl
            ' Opens three divs: innerPageContainer, paddingContainer and the title div. The title
            ' div closes at the start of __BuildControl__control17, after Image2. The other two
            ' close near the end of __BuildControl__control90.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "         <div class=""title"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2039, 189, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As Image
            Dim ctrl As Image = New Image()
            Image2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image2"
            ' This ImageUrl starts with ~/ and is resolved against the application root when
            ' rendered. The img inside the search-box template instead uses a path starting with
            ' /, written as it stands.
            ctrl.ImageUrl = "~/images/black-credentials-16.png"
            ctrl.ImageAlign = ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2228, 107, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As LiteralControl
            ' Closes the title div opened in __BuildControl__control16, then draws a 350 px rule
            ' and the instructions, which point the user to the Query Results tab for testing.
            Dim ctrl As LiteralControl = New LiteralControl("&nbsp;Edit Remote Session Credential Query</div> " & vbCrLf &
                "    <div class=""line"" style=""width: 350px;""></div>  " & vbCrLf & vbCrLf &
                "    Please update details for the Remote Session Credential query below as appropriate, and test the query on the 'Query Results' tab.<br /><br />" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2335, 259, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2652, 10, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage1() As Image
            ' Uses the same red info icon file as AlertImage and Image3. AbsBottom lines its lower
            ' edge up with the lowest element on the line, unlike Image2's Baseline alignment.
            Dim ctrl As Image = New Image()
            Image1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image1"
            ctrl.ImageUrl = "~/images/red-info-16.png"
            ctrl.ImageAlign = ImageAlign.AbsBottom
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2662, 99, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("&nbsp;You have no been given access to manage Remote Session Credentials, so you are unable to make any changes on this screen.<br /><br />" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2761, 145, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Visible = False: the whole div, icon and text are absent from the response unless the
        ''' code-behind makes it visible.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPermissionsAlert() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            PermissionsAlert = ctrl
            ctrl.ID = "PermissionsAlert"
            ctrl.Visible = False
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            parser.AddParsedSubObject(Me.__BuildControlImage1())
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2594, 318, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2912, 6, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As Telerik.Web.UI.RadTab
            ' Tabs get no ID and no field, so code reaches this one only by its position in
            ' RadTabStrip1.Tabs, index 0. ApplyStyleSheetSkin still runs, so a stylesheet theme
            ' can style it.
            Dim tab As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
            tab.ApplyStyleSheetSkin(Me)
            tab.Text = "Query Properties"
            Me.__PageInspector_SetTraceData(New Object() {tab, Nothing, 3126, 57, False})
            Return tab
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As Telerik.Web.UI.RadTab
            Dim tab As Telerik.Web.UI.RadTab = New Telerik.Web.UI.RadTab()
            tab.ApplyStyleSheetSkin(Me)
            tab.Text = "Query Results"
            Me.__PageInspector_SetTraceData(New Object() {tab, Nothing, 3197, 54, False})
            Return tab
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As Telerik.Web.UI.RadTabCollection)
            ' Insertion order fixes the tab indexes: Query Properties becomes 0 and Query Results
            ' becomes 1. Swapping these two Add calls without also reordering the page views in
            ' RadMultiPage1 shows each tab's content under the other tab's title.
            __ctrl.Add(Me.__BuildControl__control22())
            __ctrl.Add(Me.__BuildControl__control23())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadTabStrip1() As Telerik.Web.UI.RadTabStrip
            Dim ctrl As Telerik.Web.UI.RadTabStrip = New Telerik.Web.UI.RadTabStrip()
            RadTabStrip1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadTabStrip1"
            ctrl.Orientation = Telerik.Web.UI.TabStripOrientation.HorizontalTop
            ' The strip is 742 px wide: 2 px wider than RadMultiPage1's 740 px below it, and 2 px
            ' narrower than the 744 px button table.
            ctrl.Width = New Unit(742, UnitType.Pixel)
            ctrl.SelectedIndex = 0
            ' MultiPageID ties tabs to page views by position. Tab 0 "Query Properties" shows
            ' CredentialDetailsPage and tab 1 "Query Results" shows QueryResultsTab. A new tab
            ' needs a page view at the same index in RadMultiPage1. Both SelectedIndex values
            ' start at 0, so the properties tab opens first.
            ctrl.MultiPageID = "RadMultiPage1"
            ctrl.Skin = "Metro"
            ' Switching tabs does not run the Description validator, so the results tab can be
            ' opened before a description is entered.
            ctrl.CausesValidation = False
            ' Tabs are added after MultiPageID and SelectedIndex are set. SelectedIndex 0 then
            ' refers to the first tab added here.
            Me.__BuildControl__control21(ctrl.Tabs)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 2918, 378, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3296, 8, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As LiteralControl
            ' The HTML comment is part of the literal text. It is sent to the browser inside
            ' RadMultiPage1's output, not stripped on the server.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "     <!-- Beginning of Query Properties Tab -->" & vbCrLf & vbCrLf & "         ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3411, 62, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As LiteralControl
            ' Opens, in order: a padding div, an outer table with row and cell, an inner table
            ' with row and cell, the fieldset with its legend, a padding div, and the field table
            ' with its first row and label cell. The field table closes in
            ' __BuildControl__control47; everything else opened here closes in
            ' __BuildControl__control66.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "            <div style=""padding: 15px;"">" & vbCrLf &
                "                Any Hosts which match the query details below will use the selected Password record for Remote Session authentication.<br /><br />" & vbCrLf &
                "                     " & vbCrLf &
                "               <table>" & vbCrLf &
                "                <tr>" & vbCrLf &
                "                    <td>" & vbCrLf &
                "                    <table>" & vbCrLf &
                "                    <tr><td>" & vbCrLf &
                "                        <fieldset class=""fieldset1"" style=""width: 665px; margin-left: -5px;"">" & vbCrLf &
                "                        <legend>Remote Session Query Properties</legend>" & vbCrLf &
                "                             <div style=""padding-top: 10px; padding-left: 5px;"">" & vbCrLf &
                "                                <table>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3536, 781, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel2() As Label
            ' A Label with no AssociatedControlID renders as a plain span, not a label element, so
            ' clicking the text does not focus Description.
            Dim ctrl As Label = New Label()
            Label2 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label2"
            ctrl.Text = "Description:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4317, 70, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As LiteralControl
            ' This asterisk is fixed text with no server control around it, unlike
            ' PasswordRequired, so it always renders with the Description row.
            Dim ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4387, 172, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlDescription() As TextBox
            Dim ctrl As TextBox = New TextBox()
            Description = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Description"
            ' At 480 px, the box is 3 px narrower than the 483 px combo boxes and search box below
            ' it.
            ctrl.Width = New Unit(480, UnitType.Pixel)
            ' MaxLength only limits typing in the browser. The server accepts whatever length is
            ' posted, so server-side code cannot rely on the 200-character cap.
            ctrl.MaxLength = 200
            ' With AutoPostBack False, typing never posts back by itself. The text reaches the
            ' server with whichever postback happens next, including the auto-posting Sites and
            ' RemoteConnectionType changes.
            ctrl.AutoPostBack = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4559, 110, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4669, 241, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel5() As Label
            Dim ctrl As Label = New Label()
            Label5 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label5"
            ctrl.Text = "Include Host Name Match:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4910, 82, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4992, 136, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHostName() As TextBox
            ' Holds the include patterns. The help text in __BuildControl__control30 describes
            ' single names, * wildcards and comma-separated lists; nothing in this class reads or
            ' parses the value.
            Dim ctrl As TextBox = New TextBox()
            HostName = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HostName"
            ctrl.Width = New Unit(480, UnitType.Pixel)
            ' Same client-only limit of 1000 characters for the comma-separated include patterns.
            ctrl.MaxLength = 1000
            ctrl.AutoPostBack = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5128, 108, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                            Examples are: win2k12server1 (single host), or wildcard matches like win2k12* or ServerName*Win. Multiple hosts matches can be comma separated, and use the 'Query Results' tab to test." & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5236, 471, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel7() As Label
            Dim ctrl As Label = New Label()
            Label7 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label7"
            ctrl.Text = "Exclude Host Name Match:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5707, 82, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px; vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5789, 136, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHostNameExclude() As TextBox
            ' The exclude counterpart of HostName, with the same width and postback settings. Its
            ' help text in __BuildControl__control32 refers back to the include syntax.
            Dim ctrl As TextBox = New TextBox()
            HostNameExclude = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HostNameExclude"
            ctrl.Width = New Unit(480, UnitType.Pixel)
            ' Same client-only limit of 1000 characters for the exclude patterns.
            ctrl.MaxLength = 1000
            ctrl.AutoPostBack = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 5925, 115, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As LiteralControl
            ' Starts the Site Location row. Its label cell is declared 135 px wide with no top
            ' alignment, unlike the 160 px, top-aligned label cells of the rows above.
            Dim ctrl As LiteralControl = New LiteralControl("<br />" & vbCrLf &
                "                                            Same query syntax as above, and use the 'Query Results' tab to test." & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 135px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6040, 334, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel12() As Label
            Dim ctrl As Label = New Label()
            Label12 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label12"
            ctrl.Text = "Site Location"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6374, 72, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As LiteralControl
            ' The asterisk for Site Location is fixed text, the same as the one for Description.
            Dim ctrl As LiteralControl = New LiteralControl("<span class=""requiredField"">*</span></td>" & vbCrLf &
                "                                        <td style=""height: 25px;"">" & vbCrLf &
                "                                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6446, 159, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSites() As Telerik.Web.UI.RadComboBox
            ' No items are added here, so the drop-down is empty until it is filled during the
            ' request. An empty list leaves nothing to select.
            Dim ctrl As Telerik.Web.UI.RadComboBox = New Telerik.Web.UI.RadComboBox()
            Sites = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Sites"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(483, UnitType.Pixel)
            ctrl.MaxHeight = New Unit(300, UnitType.Pixel)
            ' The drop-down is as wide as the box, 483 px, and at most 300 px tall. NoWrap keeps
            ' each site name on one line.
            ctrl.DropDownWidth = New Unit(483, UnitType.Pixel)
            ctrl.NoWrap = True
            ctrl.Filter = Telerik.Web.UI.RadComboBoxFilter.Contains
            ctrl.AutoPostBack = True
            ' Picking a site posts back at once without validating. AllowCustomText False limits
            ' the value to listed sites. The Contains filter matches typed text anywhere in a site
            ' name, e.g. "lon" finds "East London".
            ctrl.CausesValidation = False
            ctrl.AllowCustomText = False
            ' With MarkFirstMatch False, typing filters the list but does not auto-complete or
            ' highlight the first matching site, so the user still has to pick an item.
            ctrl.MarkFirstMatch = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 6605, 415, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7020, 214, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As Label
            Dim ctrl As Label = New Label()
            Label1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label1"
            ctrl.Text = "Host Type(s):"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7234, 71, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7305, 115, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlHostTypes() As Telerik.Web.UI.RadComboBox
            ' No items are added here either, so the list of host types must be filled during the
            ' request. CheckBoxes True makes the choice a set of checked items rather than one
            ' selected value, so any number of types, including none, can be chosen.
            Dim ctrl As Telerik.Web.UI.RadComboBox = New Telerik.Web.UI.RadComboBox()
            HostTypes = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HostTypes"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(483, UnitType.Pixel)
            ' No postback on change. The checked host types are read on the next postback, such as
            ' Save or Query Hosts. With nothing checked the box shows EmptyMessage, which is
            ' placeholder text, not an item.
            ctrl.AutoPostBack = False
            ctrl.CheckBoxes = True
            ctrl.EmptyMessage = "-- Host Type Filter --"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7420, 177, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7597, 214, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel3() As Label
            Dim ctrl As Label = New Label()
            Label3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label3"
            ctrl.Text = "Operating System(s):"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7811, 78, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px;"">" & vbCrLf &
                "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 7889, 161, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlOperatingSystems() As Telerik.Web.UI.RadComboBox
            ' Follows the same pattern as HostTypes: an empty item list, a checkbox on each item
            ' for several choices, and placeholder text when none is checked.
            Dim ctrl As Telerik.Web.UI.RadComboBox = New Telerik.Web.UI.RadComboBox()
            OperatingSystems = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "OperatingSystems"
            ctrl.Skin = "Metro"
            ctrl.Width = New Unit(483, UnitType.Pixel)
            ' Like HostTypes, checked operating systems are only read on the next postback. The
            ' 300 px MaxHeight makes a long list scroll inside the drop-down.
            ctrl.AutoPostBack = False
            ctrl.CheckBoxes = True
            ctrl.MaxHeight = New Unit(300, UnitType.Pixel)
            ctrl.CausesValidation = False
            ctrl.EmptyMessage = "-- Operating Systems Filter --"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8050, 231, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                    <tr>" & vbCrLf &
                "                                        <td style=""height: 25px; width: 160px;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8281, 214, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLabel6() As Label
            Dim ctrl As Label = New Label()
            Label6 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Label6"
            ctrl.Text = "Connection Type"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8495, 73, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                        <td style=""height: 25px;"">" & vbCrLf &
                "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8568, 161, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As ListItem
            Dim item As ListItem = New ListItem()
            ' Value and Text are identical for the first five items, so SelectedValue matches the
            ' displayed text for RDP, SSH, Teamviewer, Telnet and VNC. Code that compares
            ' SelectedValue must use these exact spellings, for example Teamviewer with a
            ' lower-case v.
            item.Value = "RDP"
            item.Text = "RDP"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "SSH"
            item.Text = "SSH"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "Teamviewer"
            item.Text = "Teamviewer"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "Telnet"
            item.Text = "Telnet"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = "VNC"
            item.Text = "VNC"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As ListItem
            ' The value "SQL" differs from its text "SQL Server". SelectedValue returns "SQL".
            Dim item As ListItem = New ListItem()
            item.Value = "SQL"
            item.Text = "SQL Server"
            Return item
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As ListItemCollection)
            ' Items are added in display order, which fixes their indexes: RDP 0, SSH 1,
            ' Teamviewer 2, Telnet 3, VNC 4, SQL 5. None is marked Selected, so SelectedIndex is
            ' -1 until the user picks one or code selects one.
            __ctrl.Add(Me.__BuildControl__control41())
            __ctrl.Add(Me.__BuildControl__control42())
            __ctrl.Add(Me.__BuildControl__control43())
            __ctrl.Add(Me.__BuildControl__control44())
            __ctrl.Add(Me.__BuildControl__control45())
            __ctrl.Add(Me.__BuildControl__control46())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRemoteConnectionType() As RadioButtonList
            ' With RepeatDirection Horizontal and no RepeatColumns set, all six options render in
            ' one row.
            Dim ctrl As RadioButtonList = New RadioButtonList()
            RemoteConnectionType = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RemoteConnectionType"
            ctrl.RepeatDirection = RepeatDirection.Horizontal
            ctrl.CausesValidation = False
            ' Like Sites, a change of connection type posts back at once and skips validation.
            ctrl.AutoPostBack = True
            Me.__BuildControl__control40(ctrl.Items)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 8729, 795, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As LiteralControl
            ' Closes the last field row and the field table opened in __BuildControl__control26.
            ' LinkPasswordTable, which follows, is therefore a separate table with its own column
            ' widths.
            Dim ctrl As LiteralControl = New LiteralControl("                                    " & vbCrLf &
                "                                        </td>" & vbCrLf &
                "                                    </tr>" & vbCrLf &
                "                                </table>" & vbCrLf &
                "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9524, 202, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLinkToPasswordLabel() As Label
            ' A server Label with a field, so its text can be changed from code. Like Label2, it
            ' renders as a span.
            Dim ctrl As Label = New Label()
            LinkToPasswordLabel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "LinkToPasswordLabel"
            ctrl.Text = "Link To Credential:"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9896, 90, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("*")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10051, 1, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' The asterisk is its own server span, so the required marker can be hidden without
        ''' touching the label next to it.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPasswordRequired() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            PasswordRequired = ctrl
            ctrl.ID = "PasswordRequired"
            ' Gets the same requiredField class as the fixed asterisks, so this marker looks like
            ' the others.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "requiredField")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control52())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9986, 73, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10059, 42, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As HtmlTableCell
            ' The cell has no ID and no field; its contents are reached through
            ' LinkToPasswordLabel and PasswordRequired. Its style, 150 px wide, is set as a raw
            ' attribute rather than through a typed property.
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "height: 25px; width: 150px;")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(Me.__BuildControlLinkToPasswordLabel())
            parser.AddParsedSubObject(Me.__BuildControlPasswordRequired())
            parser.AddParsedSubObject(Me.__BuildControl__control53())
            Me.__PageInspector_SetTraceData(New Object() {cell, Nothing, 9856, 250, False})
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10174, 46, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As DataBoundLiteralControl
            ' The 4 fixed strings and 3 bound values are written alternately: fixed 0, value 0,
            ' fixed 1, value 1, fixed 2, value 2, fixed 3. With ImageFileName "key.png",
            ' TreePathUserName "Root\admin" and Title "Mail", the item shows an img with src
            ' /images/lookupimages/key.png, then Root\admin&nbsp;(&nbsp;Mail &nbsp;).
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(4, 3)
            ctrl.TemplateControl = Me
            ' The image path starts with /images/lookupimages/ and is written as it stands, so it
            ' is not adjusted when the application runs under a virtual directory. The bound file
            ' name fills the gap between this string and the next one.
            ctrl.SetStaticString(0, vbCrLf & "                                                    <img src=""/images/lookupimages/")
            ctrl.SetStaticString(1, """ alt="""" style=""float:left;"" />&nbsp;" & vbCrLf & "                                                    ")
            ctrl.SetStaticString(2, "&nbsp;(&nbsp;")
            ctrl.SetStaticString(3, " &nbsp;)" & vbCrLf & "                                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control58
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10564, 430, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the three bound slots of one search-result item: slot 0 from ImageFileName, slot 1
        ''' from TreePathUserName and slot 2 from Title. Values come from the drop-down item's
        ''' DataItem through DataBinder.Eval, so each result object must expose all three names. A
        ''' missing one makes Eval throw and stops the binding.
        ''' </summary>
        Public Sub __DataBind__control58(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' The cast requires this template to be instantiated inside a RadSearchBox drop-down
            ' item. Under any other binding container it throws InvalidCastException during data
            ' binding.
            Dim container As Telerik.Web.UI.SearchBox.DropDownItem = CType(target.BindingContainer, Telerik.Web.UI.SearchBox.DropDownItem)
            ' Each value is HTML-encoded before insertion, so a quote in ImageFileName is written
            ' as &quot; and markup in a title shows as text.
            target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "ImageFileName")), System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "TreePathUserName")), System.Globalization.CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(container.DataItem, "Title")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control57(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Builds one result item by adding a single DataBoundLiteralControl to the container
            ' the template is given.
            parser.AddParsedSubObject(Me.__BuildControl__control58())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control56(ByVal __ctrl As Telerik.Web.UI.SearchBox.DropDownSettings)
            ' The template is instantiated once per result, so every drop-down item gets its own
            ' DataBoundLiteralControl and DataBinding handler.
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control57))
            ' The drop-down is 650 px wide and 150 px tall, wider than the 483 px search box
            ' itself.
            __ctrl.Height = New Unit(150, UnitType.Pixel)
            __ctrl.Width = New Unit(650, UnitType.Pixel)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadSearchBox1() As Telerik.Web.UI.RadSearchBox
            ' No data source is set in this builder, so what the search lists depends on what is
            ' attached to RadSearchBox1 during the request.
            Dim ctrl As Telerik.Web.UI.RadSearchBox = New Telerik.Web.UI.RadSearchBox()
            RadSearchBox1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadSearchBox1"
            ctrl.Width = New Unit(483, UnitType.Pixel)
            ctrl.Skin = "Metro"
            ' A search lists at most 20 matches. Further matches are not shown until the typed
            ' text narrows the result.
            ctrl.MaxResultCount = 20
            ' These three key names must match the properties OnClientSearch reads from
            ' args.get_dataItem(). If a key is missing here, the matching hidden field receives
            ' undefined after a search.
            ctrl.DataKeyNames = New String() {"PasswordListID", "PasswordID", "TreePathUserName"}
            ' The string names a client-side function. It must match the function declared in
            ' RadCodeBlock1's script exactly, including case, because JavaScript names are
            ' case-sensitive.
            ctrl.OnClientSearch = "OnClientSearch"
            Me.__BuildControl__control56(ctrl.DropDownSettings)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 10220, 973, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11193, 42, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As HtmlTableCell
            ' The second cell of the row, holding RadSearchBox1 between two spacing literals.
            Dim cell As HtmlTableCell = New HtmlTableCell("td")
            CType(cell, IAttributeAccessor).SetAttribute("style", "height: 25px;")
            Dim parser As IParserAccessor = cell
            parser.AddParsedSubObject(Me.__BuildControl__control55())
            parser.AddParsedSubObject(Me.__BuildControlRadSearchBox1())
            parser.AddParsedSubObject(Me.__BuildControl__control59())
            Me.__PageInspector_SetTraceData(New Object() {cell, Nothing, 10148, 1092, False})
            Return cell
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control50(ByVal __ctrl As HtmlTableCellCollection)
            ' Two cells in markup order: first the label with the required marker, then the search
            ' box.
            __ctrl.Add(Me.__BuildControl__control51())
            __ctrl.Add(Me.__BuildControl__control54())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlTableRow
            ' The row has no ID; only the enclosing LinkPasswordTable is exposed as a field.
            Dim row As HtmlTableRow = New HtmlTableRow()
            Me.__BuildControl__control50(row.Cells)
            Me.__PageInspector_SetTraceData(New Object() {row, Nothing, 9810, 1473, False})
            Return row
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control48(ByVal __ctrl As HtmlTableRowCollection)
            __ctrl.Add(Me.__BuildControl__control49())
        End Sub

        ''' <summary>
        ''' Because the table is a server control with an ID, the whole "Link To Credential" row can
        ''' be shown or hidden as one unit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlLinkPasswordTable() As HtmlTable
            Dim ctrl As HtmlTable = New HtmlTable()
            LinkPasswordTable = ctrl
            ctrl.ID = "LinkPasswordTable"
            Me.__BuildControl__control48(ctrl.Rows)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 9726, 1600, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11326, 36, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As LiteralControl
            ' Opens the boxcontenttext div and a two-row note table, leaving the first icon cell
            ' open for AlertImage. __BuildControl__control62 closes all of them.
            Dim ctrl As LiteralControl = New LiteralControl("              " & vbCrLf &
                "                                    <div class=""boxcontenttext"">" & vbCrLf &
                "                                        <table style=""border: 0px; padding: 6px 10px 6px 10px;"">" & vbCrLf &
                "                                            <tr>" & vbCrLf &
                "                                                <td style=""vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11462, 311, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlAlertImage() As Image
            Dim ctrl As Image = New Image()
            AlertImage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "AlertImage"
            ' AlertImage and Image3 use the same red info icon as Image1. Each is a separate
            ' control with its own ID.
            ctrl.ImageUrl = "~/images/red-info-16.png"
            ctrl.ImageAlign = ImageAlign.AbsBottom
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11773, 103, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As LiteralControl
            ' Closes the icon cell after AlertImage and writes the two Teamviewer notes. The
            ' second row's first cell is left empty so that both notes line up under the same dash
            ' column. The roundbox div itself is closed by TeamviewerAlert.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top;width: 5px;"">&nbsp;-&nbsp;</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top; color: #000000;"">Best practise recommends having a different Password per Teamviewer Host, so you do not need to link to a Password record here.</td>" & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                            <tr>" & vbCrLf &
                "                                                <td style=""vertical-align: top;""></td>" & vbCrLf &
                "                                                <td style=""vertical-align: top;width: 5px;"">&nbsp;-&nbsp;</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top; color: #000000;"">Instead, you need to store all your Teamviewer logins per Host record in a Password List. Refer to the following manual for more instructions: Help -> User Manual -> Hosts -> Hosts Home Screen - Remote Session Credentials -> Teamviewer Accounts.</td>" & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                        </table>" & vbCrLf &
                "                                    </div>" & vbCrLf &
                "                                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11876, 1177, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTeamviewerAlert() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            TeamviewerAlert = ctrl
            ctrl.ID = "TeamviewerAlert"
            ' Visible = False means this div renders no markup at all. It cannot be revealed from
            ' client script; the code-behind has to set Visible to True during a request.
            ctrl.Visible = False
            ' The roundbox class and 20 px top margin are raw attributes. Like everything else in
            ' the div, they render only when the div is visible.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "roundbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 20px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control61())
            parser.AddParsedSubObject(Me.__BuildControlAlertImage())
            parser.AddParsedSubObject(Me.__BuildControl__control62())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 11362, 1697, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                 ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13059, 35, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As LiteralControl
            ' Unlike the Teamviewer note, this table has no boxcontenttext div around it; it sits
            ' directly in the roundbox div.
            Dim ctrl As LiteralControl = New LiteralControl(" " & vbCrLf &
                "                                     <table style=""border: 0px; padding: 6px 10px 6px 10px;"">" & vbCrLf &
                "                                            <tr>" & vbCrLf &
                "                                                <td style=""vertical-align: top;"">")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13193, 229, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlImage3() As Image
            Dim ctrl As Image = New Image()
            Image3 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "Image3"
            ctrl.ImageUrl = "~/images/red-info-16.png"
            ctrl.ImageAlign = ImageAlign.AbsBottom
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13422, 99, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As LiteralControl
            ' Closes the icon cell, writes the two SQL Server notes, then closes the table. The
            ' roundbox div itself is closed by SQLServerAlert.
            Dim ctrl As LiteralControl = New LiteralControl("</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top;width: 5px;"">&nbsp;-&nbsp;</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top; color: #000000;"">With SQL Server connections, leaving the 'Link to Credential' blank will authenticate using the Active Directory account your currently logged in with on your desktop</td>" & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                            <tr>" & vbCrLf &
                "                                                <td style=""vertical-align: top;""></td>" & vbCrLf &
                "                                                <td style=""vertical-align: top;width: 5px;"">&nbsp;-&nbsp;</td>" & vbCrLf &
                "                                                <td style=""vertical-align: top; color: #000000;"">Othwerwise, you can specify a different Active Directory, or SQL Server account, in the 'Link to Credential' field and authenticate with this.</td>" & vbCrLf &
                "                                            </tr>" & vbCrLf &
                "                                          </table>" & vbCrLf &
                "                                    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13521, 1075, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Same rule as TeamviewerAlert: no markup is sent until Visible is set to True on the
        ''' server.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSQLServerAlert() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            SQLServerAlert = ctrl
            ctrl.ID = "SQLServerAlert"
            ctrl.Visible = False
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "roundbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 20px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control64())
            parser.AddParsedSubObject(Me.__BuildControlImage3())
            parser.AddParsedSubObject(Me.__BuildControl__control65())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 13094, 1508, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As LiteralControl
            ' Closes every tag still open from __BuildControl__control26 except the field table,
            ' which __BuildControl__control47 has already closed.
            Dim ctrl As LiteralControl = New LiteralControl("   " & vbCrLf &
                "                                </div>" & vbCrLf &
                "                            </fieldset>" & vbCrLf &
                "                    </td>" & vbCrLf &
                "                    </tr>" & vbCrLf &
                "                    </table>" & vbCrLf &
                "                    </td>" & vbCrLf &
                "                </tr>" & vbCrLf &
                "            </table>             " & vbCrLf &
                "            </div>" & vbCrLf &
                "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14602, 283, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCredentialDetailsPage() As Telerik.Web.UI.RadPageView
            Dim ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
            CredentialDetailsPage = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CredentialDetailsPage"
            ' Children are added in markup order, which is also render order. The literal controls
            ' carry the opening and closing table, row and cell tags around each field. Moving a
            ' control without its neighbouring literals produces broken HTML.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            parser.AddParsedSubObject(Me.__BuildControlLabel2())
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            parser.AddParsedSubObject(Me.__BuildControlDescription())
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControlLabel5())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            parser.AddParsedSubObject(Me.__BuildControlHostName())
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            parser.AddParsedSubObject(Me.__BuildControlLabel7())
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(Me.__BuildControlHostNameExclude())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            parser.AddParsedSubObject(Me.__BuildControlLabel12())
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            parser.AddParsedSubObject(Me.__BuildControlSites())
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            parser.AddParsedSubObject(Me.__BuildControlLabel1())
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControlHostTypes())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            parser.AddParsedSubObject(Me.__BuildControlLabel3())
            parser.AddParsedSubObject(Me.__BuildControl__control37())
            parser.AddParsedSubObject(Me.__BuildControlOperatingSystems())
            parser.AddParsedSubObject(Me.__BuildControl__control38())
            parser.AddParsedSubObject(Me.__BuildControlLabel6())
            parser.AddParsedSubObject(Me.__BuildControl__control39())
            parser.AddParsedSubObject(Me.__BuildControlRemoteConnectionType())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            ' LinkPasswordTable comes after the field table is closed and before the two alerts.
            ' All three sit inside the fieldset's padding div.
            parser.AddParsedSubObject(Me.__BuildControlLinkPasswordTable())
            parser.AddParsedSubObject(Me.__BuildControl__control60())
            parser.AddParsedSubObject(Me.__BuildControlTeamviewerAlert())
            parser.AddParsedSubObject(Me.__BuildControl__control63())
            parser.AddParsedSubObject(Me.__BuildControlSQLServerAlert())
            parser.AddParsedSubObject(Me.__BuildControl__control66())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3473, 11434, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "        <!-- End of Query Properties Tab -->" & vbCrLf & vbCrLf &
                "         <!-- Beginning of Query Results Tab -->" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 14907, 110, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As LiteralControl
            ' Opens the padding div that __BuildControl__control86 closes, and starts the sentence
            ' that QueryButton finishes.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "           <div style=""padding-left: 12px; padding-right: 7px; padding-top: 10px;"""">" & vbCrLf &
                "                To see the results of the query properties, please click this button ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15121, 173, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Skips validation so hosts can be previewed before Description is filled in.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlQueryButton() As LinkButton
            ' A LinkButton renders an anchor whose href runs __doPostBack, so it posts back only
            ' when script runs in the browser. No Click handler is attached in this class.
            Dim ctrl As LinkButton = New LinkButton()
            QueryButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "QueryButton"
            ctrl.CssClass = "stLink2"
            ctrl.Text = "Query Hosts"
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15294, 128, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl("    <br /><br />                            " & vbCrLf & "                   ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15422, 65, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As DataBoundLiteralControl
            ' Writes fixed 0, then the row's HostID.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(1, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control74
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16134, 53, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Sets the single bound slot to the row's HostID. Unlike HostName, the value is not
        ''' HTML-encoded. An Integer formatted with the current culture gives plain digits, so 1234
        ''' renders as 1234.
        ''' </summary>
        Public Sub __DataBind__control74(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' The cast throws InvalidCastException if the template is ever instantiated outside a
            ' Telerik grid item.
            Dim container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Me.Eval reads the data item on top of the page's data-binding stack. That item is
            ' the current grid row only while the row is being data-bound. Called outside data
            ' binding, Eval throws InvalidOperationException.
            target.SetDataBoundString(0, System.Convert.ToString(Me.Eval("HostID"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control73(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control74())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control75(ByVal __ctrl As TableItemStyle)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As Telerik.Web.UI.GridTemplateColumn
            ' The template's single control is the DataBoundLiteralControl from
            ' __BuildControl__control74.
            Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            ' Passing Nothing as the extract method makes this template one-way: values are
            ' written into the row but never read back from it on update.
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control73), Nothing)
            ' DataField, UniqueName and SortExpression all use HostID. UniqueName is the key used
            ' to find this column from code.
            column.DataField = "HostID"
            column.UniqueName = "HostID"
            column.SortExpression = "HostID"
            column.HeaderText = "HostID"
            column.DataType = GetType(Integer)
            ' Visible = False keeps HostID out of the rendered table. The value is still reachable
            ' through the data keys below.
            column.Visible = False
            Me.__BuildControl__control75(column.ItemStyle)
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                                ")
            ctrl.TemplateControl = Me
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16583, 34, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As Image
            ' Created once per row by the HostName template. As with the page-level controls,
            ' ApplyStyleSheetSkin runs before the properties are set.
            Dim ctrl As Image = New Image()
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ' The ID HostImage repeats in every row. Each grid item is a naming container, so the
            ' rendered ids stay distinct per row.
            ctrl.ID = "HostImage"
            ctrl.BorderWidth = New Unit(0, UnitType.Pixel)
            ctrl.ImageUrl = "~/images/black-hosts-16.png"
            ' The style attribute draws the icon at 14 by 14 px and centres it vertically on the
            ' text, even though Width and Height are not set as properties.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "vertical-align: middle; width: 14px; height: 14px;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16617, 169, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As DataBoundLiteralControl
            ' Renders fixed 0, the host name, then fixed 1, after the host icon in the same cell.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                ")
            ctrl.SetStaticString(1, vbCrLf & "                            ")
            AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control80
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 16786, 79, False})
            Return ctrl
        End Function

        ''' <summary>
        ''' Slot 0 gets the row's HostName through Me.Eval. It is HTML-encoded, so a name such as
        ''' a&lt;b is written as a&amp;lt;b and shows as typed.
        ''' </summary>
        Public Sub __DataBind__control80(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' The same GridItem cast as the HostID handler, with the same failure outside a grid
            ' item.
            Dim container As Telerik.Web.UI.GridItem = CType(target.BindingContainer, Telerik.Web.UI.GridItem)
            ' Same binding rule as HostID. The host name is HTML-encoded because it is written
            ' straight into the cell's markup.
            target.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Me.Eval("HostName")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control77(ByVal __ctrl As Control)
            ' The cell's content in order: a spacing literal, the host icon, then the bound name.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control78())
            parser.AddParsedSubObject(Me.__BuildControl__control79())
            parser.AddParsedSubObject(Me.__BuildControl__control80())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As Telerik.Web.UI.GridTemplateColumn
            ' The only visible column. Left alignment is set for both the header and the cells,
            ' and Wrap False keeps long host names on one line.
            Dim column As Telerik.Web.UI.GridTemplateColumn = New Telerik.Web.UI.GridTemplateColumn()
            column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control77), Nothing)
            column.UniqueName = "HostName"
            column.DataField = "HostName"
            column.SortExpression = "HostName"
            column.HeaderText = "Host Name"
            column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
            column.ItemStyle.Wrap = False
            Return column
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control71(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)
            ' Columns are added in this order, hidden HostID first and HostName second; only the
            ' second is shown.
            __ctrl.Add(Me.__BuildControl__control72())
            __ctrl.Add(Me.__BuildControl__control76())
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control70(ByVal __ctrl As Telerik.Web.UI.GridTableView)
            ' HostID and HostName are data keys on both the server and the client. Either value
            ' can be fetched per row even though the HostID column is hidden, and the key values
            ' survive postbacks with the grid's state.
            __ctrl.DataKeyNames = New String() {"HostID", "HostName"}
            __ctrl.ClientDataKeyNames = New String() {"HostID", "HostName"}
            ' Column filtering is off, so no filter row is rendered under the headers.
            __ctrl.AllowFilteringByColumn = False
            __ctrl.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.Advanced
            Me.__BuildControl__control71(__ctrl.Columns)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control81(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)
            ' Grouping and filtering comparisons ignore case.
            __ctrl.CaseSensitive = False
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control83(ByVal __ctrl As Telerik.Web.UI.GridScrolling)
            __ctrl.AllowScroll = True
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control82(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)
            ' Rows are highlighted under the pointer, and dragging rows is disabled.
            __ctrl.EnableRowHoverStyle = True
            __ctrl.AllowRowsDragDrop = False
            Me.__BuildControl__control83(__ctrl.Scrolling)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control85(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)
            __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
            ' Duration is in milliseconds, so the filter menu collapses over 200 ms with an
            ' OutQuint easing.
            __ctrl.Duration = 200
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control84(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)
            __ctrl.Skin = "Metro"
            __ctrl.EnableTheming = True
            Me.__BuildControl__control85(__ctrl.CollapseAnimation)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid
            Dim ctrl As Telerik.Web.UI.RadGrid = New Telerik.Web.UI.RadGrid()
            RadGrid1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadGrid1"
            ' Paging is off, so every matching host is rendered in one response. The fixed 310 px
            ' height with scrolling keeps a long result list inside the tab instead of stretching
            ' the page.
            ctrl.AllowPaging = False
            ctrl.AllowSorting = True
            ctrl.Skin = "Metro"
            ctrl.AutoGenerateColumns = False
            ' ShowStatusBar adds the grid's status bar beneath the table.
            ctrl.ShowStatusBar = True
            ' With LINQ expressions off, the grid builds its sort and filter expressions as
            ' strings.
            ctrl.EnableLinqExpressions = False
            ctrl.Height = New Unit(310, UnitType.Pixel)
            ctrl.Width = New Unit(710, UnitType.Pixel)
            ' The master table view, grouping, client and filter-menu settings are filled after
            ' the grid's own properties. Each helper changes its sub-object in place.
            Me.__BuildControl__control70(ctrl.MasterTableView)
            Me.__BuildControl__control81(ctrl.GroupingSettings)
            Me.__BuildControl__control82(ctrl.ClientSettings)
            Me.__BuildControl__control84(ctrl.FilterMenu)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15487, 2095, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "           </div>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17582, 29, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlQueryResultsTab() As Telerik.Web.UI.RadPageView
            ' The second page view of RadMultiPage1. Its inline style gives it a white background
            ' and a z-index of 100.
            Dim ctrl As Telerik.Web.UI.RadPageView = New Telerik.Web.UI.RadPageView()
            QueryResultsTab = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "QueryResultsTab"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: White; z-index: 100;")
            Dim parser As IParserAccessor = ctrl
            ' Render order: the intro sentence, QueryButton inline after it, two line breaks,
            ' RadGrid1, then the closing div.
            parser.AddParsedSubObject(Me.__BuildControl__control68())
            parser.AddParsedSubObject(Me.__BuildControlQueryButton())
            parser.AddParsedSubObject(Me.__BuildControl__control69())
            parser.AddParsedSubObject(Me.__BuildControlRadGrid1())
            parser.AddParsedSubObject(Me.__BuildControl__control86())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 15017, 2616, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "        <!-- End of Query Results Tab -->  " & vbCrLf & vbCrLf & "     ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17633, 56, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadMultiPage1() As Telerik.Web.UI.RadMultiPage
            ' Holds both page views. RadTabStrip1 finds it through its MultiPageID string, so this
            ' ID must match that string.
            Dim ctrl As Telerik.Web.UI.RadMultiPage = New Telerik.Web.UI.RadMultiPage()
            RadMultiPage1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadMultiPage1"
            ctrl.SelectedIndex = 0
            ctrl.Width = New Unit(740, UnitType.Pixel)
            ctrl.CssClass = "multiPage"
            Dim parser As IParserAccessor = ctrl
            ' Page views get their indexes from the order they are added: CredentialDetailsPage
            ' first and QueryResultsTab second, with comment literals between them.
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControlCredentialDetailsPage())
            parser.AddParsedSubObject(Me.__BuildControl__control67())
            parser.AddParsedSubObject(Me.__BuildControlQueryResultsTab())
            parser.AddParsedSubObject(Me.__BuildControl__control87())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 3304, 14408, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As LiteralControl
            ' Opens a 744 px table with one right-aligned cell that holds Save and Cancel.
            ' __BuildControl__control90 closes it.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        " & vbCrLf &
                "        <table style=""border: 0px; width: 744px; padding-top: 8px;"">" & vbCrLf &
                "        <tr>" & vbCrLf &
                "            <td style=""text-align: right;"">" & vbCrLf &
                "                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17712, 157, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' No CausesValidation setting, so the default of True applies. Save runs
        ''' RequiredFieldValidator1 in the browser and sets Page.IsValid on the server.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlSaveButton() As LinkButton
            ' Appears first in the right-aligned cell, to the left of Cancel. No Click handler is
            ' attached in this class.
            Dim ctrl As LinkButton = New LinkButton()
            SaveButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "SaveButton"
            ctrl.CssClass = "stLink2"
            ctrl.Text = "Save"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17869, 95, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control89() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "                ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17964, 18, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Skips validation so Cancel works while Description is empty.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlCancelButton() As LinkButton
            Dim ctrl As LinkButton = New LinkButton()
            CancelButton = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "CancelButton"
            ctrl.CssClass = "stLink2"
            ctrl.Text = "Cancel"
            ctrl.CausesValidation = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 17982, 124, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control90() As LiteralControl
            ' Besides closing the button table, this literal closes the paddingContainer and
            ' innerPageContainer divs opened in __BuildControl__control16.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf &
                "            </td>" & vbCrLf &
                "         </tr>" & vbCrLf &
                "        </table>" & vbCrLf &
                "        </div>" & vbCrLf &
                "            </div>" & vbCrLf &
                "        " & vbCrLf &
                "            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18106, 113, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxLoadingPanel1() As Telerik.Web.UI.RadAjaxLoadingPanel
            ' Lives inside MainPanel but is referenced by ID from RadAjaxManager1's setting. It is
            ' 50 px square, and BackgroundTransparency 100 makes its background fully transparent.
            Dim ctrl As Telerik.Web.UI.RadAjaxLoadingPanel = New Telerik.Web.UI.RadAjaxLoadingPanel()
            RadAjaxLoadingPanel1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RadAjaxLoadingPanel1"
            ctrl.Width = New Unit(50, UnitType.Pixel)
            ctrl.Height = New Unit(50, UnitType.Pixel)
            ctrl.Skin = "Metro"
            ctrl.EnableSkinTransparency = True
            ctrl.BackgroundTransparency = 100
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18219, 199, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control91() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        " & vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18418, 24, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' MainPanel wraps the visible content. The hidden ID boxes, validator and summary sit
        ''' outside it, directly in form1.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As Telerik.Web.UI.RadAjaxPanel
            Dim ctrl As Telerik.Web.UI.RadAjaxPanel = New Telerik.Web.UI.RadAjaxPanel()
            MainPanel = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            ' Width and height are both 100 percent of the panel's container.
            ctrl.Width = New Unit(100, UnitType.Percentage)
            ctrl.Height = New Unit(100, UnitType.Percentage)
            ctrl.CssClass = "mainPanel"
            ' The divs opened in the literal before Image2 close in later literals, at the end of
            ' this panel and after it in form1. Tags span several controls, so the order here must
            ' be kept as a whole.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            parser.AddParsedSubObject(Me.__BuildControlImage2())
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            parser.AddParsedSubObject(Me.__BuildControlPermissionsAlert())
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            parser.AddParsedSubObject(Me.__BuildControlRadTabStrip1())
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            parser.AddParsedSubObject(Me.__BuildControlRadMultiPage1())
            parser.AddParsedSubObject(Me.__BuildControl__control88())
            parser.AddParsedSubObject(Me.__BuildControlSaveButton())
            parser.AddParsedSubObject(Me.__BuildControl__control89())
            parser.AddParsedSubObject(Me.__BuildControlCancelButton())
            parser.AddParsedSubObject(Me.__BuildControl__control90())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxLoadingPanel1())
            parser.AddParsedSubObject(Me.__BuildControl__control91())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1939, 16526, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control92() As LiteralControl
            ' Closes outerPageContainer, which was opened in __BuildControl__control15 before
            ' MainPanel.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18465, 36, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
            ' A value made only of spaces also fails, because the validator trims the input before
            ' comparing it with its empty InitialValue.
            Dim ctrl As RequiredFieldValidator = New RequiredFieldValidator()
            RequiredFieldValidator1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "RequiredFieldValidator1"
            ' Save is the only postback control here that leaves CausesValidation at its default
            ' of True. The empty-Description check therefore applies to Save but not to Query
            ' Hosts, Cancel, tab switches or the auto-posting lists. On the server the validator
            ' only sets Page.IsValid; a save handler has to check it to enforce the rule for
            ' requests that skip client script.
            ctrl.ControlToValidate = "Description"
            ' Display None shows nothing next to the field. The message appears only through
            ' ValidationSummary1's browser alert.
            ctrl.Display = ValidatorDisplay.None
            ' This text appears in ValidationSummary1's alert when Description is empty.
            ctrl.ErrorMessage = "Description is a required field"
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18501, 195, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control93() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18696, 10, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlValidationSummary1() As ValidationSummary
            Dim ctrl As ValidationSummary = New ValidationSummary()
            ValidationSummary1 = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ValidationSummary1"
            ctrl.Height = New Unit(67, UnitType.Pixel)
            ' ShowMessageBox True with ShowSummary False means errors appear as a browser alert
            ' only. No summary text is placed in the page.
            ctrl.ShowMessageBox = True
            ctrl.ShowSummary = False
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18706, 120, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control94() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18826, 12, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPasswordListID() As TextBox
            ' Receives the PasswordListID of the search result the user picks. A TextBox writes
            ' its posted value back into the page, so the last pick survives further postbacks
            ' until a new pick replaces it or code clears it.
            Dim ctrl As TextBox = New TextBox()
            PasswordListID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PasswordListID"
            ' display:none only hides the box in the browser. It is still a normal input, so the
            ' value set by OnClientSearch posts back and is read as Text on the server.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18838, 85, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control95() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18923, 10, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlPasswordID() As TextBox
            ' Hidden the same way as PasswordListID; receives the chosen result's PasswordID.
            Dim ctrl As TextBox = New TextBox()
            PasswordID = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "PasswordID"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 18933, 81, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19014, 10, True})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlTreePathUserName() As TextBox
            ' Hidden the same way; receives the chosen result's TreePathUserName, the same value
            ' shown in the search drop-down item.
            Dim ctrl As TextBox = New TextBox()
            TreePathUserName = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "TreePathUserName"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19024, 87, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control97() As LiteralControl
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19111, 6, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' form1 is the only server form, so every control that posts back must live inside it. The
        ''' hidden PasswordListID, PasswordID and TreePathUserName boxes are placed at form level,
        ''' so their client ids equal their IDs as the script in the head expects.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            ' Form children in render order: the script manager, the AJAX manager, the literal
            ' opening the outer container, MainPanel, the literal closing it, then the validator,
            ' the summary and the three hidden boxes.
            parser.AddParsedSubObject(Me.__BuildControl__control9())
            parser.AddParsedSubObject(Me.__BuildControlRadScriptManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control10())
            parser.AddParsedSubObject(Me.__BuildControlRadAjaxManager1())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            parser.AddParsedSubObject(Me.__BuildControlMainPanel())
            parser.AddParsedSubObject(Me.__BuildControl__control92())
            parser.AddParsedSubObject(Me.__BuildControlRequiredFieldValidator1())
            parser.AddParsedSubObject(Me.__BuildControl__control93())
            parser.AddParsedSubObject(Me.__BuildControlValidationSummary1())
            parser.AddParsedSubObject(Me.__BuildControl__control94())
            parser.AddParsedSubObject(Me.__BuildControlPasswordListID())
            parser.AddParsedSubObject(Me.__BuildControl__control95())
            parser.AddParsedSubObject(Me.__BuildControlPasswordID())
            parser.AddParsedSubObject(Me.__BuildControl__control96())
            parser.AddParsedSubObject(Me.__BuildControlTreePathUserName())
            parser.AddParsedSubObject(Me.__BuildControl__control97())
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 1245, 17879, False})
            Return ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control98() As LiteralControl
            ' Closes body and html, matching the literals from __BuildControl__control8 and
            ' __BuildControl__control2.
            Dim ctrl As LiteralControl = New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 19124, 20, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whole page tree in markup order: doctype literal, head, body literal, form,
        ''' closing literal.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As remotesessionlauncher_editcredential_aspx)
            ' View state is encrypted whether or not any control asks for it. The mode is set
            ' before any child control exists.
            __ctrl.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
            ' InitializeCulture runs before any child control is created, so culture set there
            ' already applies while the tree is built.
            Me.InitializeCulture()
            ' The page itself is the root. Its five children are added through the same
            ' IParserAccessor route used for every container below it.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            parser.AddParsedSubObject(Me.__BuildControlHead1())
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            parser.AddParsedSubObject(Me.__BuildControlform1())
            parser.AddParsedSubObject(Me.__BuildControl__control98())
        End Sub

        ''' <summary>
        ''' Base initialization runs first, then the tree is built, then file dependencies are
        ''' attached, then request validation is turned on. Input is validated only when a form
        ''' value is read, so switching it on after building the tree still covers all postback
        ''' data.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' The tree is built on Me, so each builder's field assignment points at the control
            ' that this instance renders.
            Me.__BuildControlTree(Me)
            ' Registers the dependency list gathered in the constructor. A change to either the
            ' .aspx or the .vb file invalidates the cached page.
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' ValidateInput turns on request validation for this request. Reading a form field
            ' that holds markup-like text such as "<x" then throws HttpRequestValidationException.
            ' Comma-separated host patterns with asterisks pass, but a value with angle brackets
            ' fails the whole postback.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed value for this page type. View state validation uses it, so it must be
        ''' the same on every server that serves this page.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 822981415
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Forwards to the base page, which runs the life cycle for this request, beginning
            ' with FrameworkInitialize and therefore with the tree build above.
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
