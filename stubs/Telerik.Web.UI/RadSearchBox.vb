' Stand-in for Telerik's RadSearchBox, a commercial suite that no registry serves. At render it
' binds its DataSource, each row through DropDownSettings.ItemTemplate; in the browser, typing
' lists the rows whose DataTextField text contains the typed text, and choosing one calls the
' OnClientSearch function with the row's DataKeyNames values.
Namespace Telerik.Web.UI.SearchBox

    Public Class DropDownSettings
        Public Property ItemTemplate As ITemplate
        Public Property Height As Unit
        Public Property Width As Unit
    End Class

    Public Class DropDownItem
        Inherits DataItemControl

        Public Sub New(ByVal dataItem As Object, ByVal index As Integer)
            MyBase.New(dataItem, index)
        End Sub

    End Class

End Namespace

Namespace Telerik.Web.UI

    Public Enum SearchBoxFilter
        Contains
    End Enum

    Public Class RadSearchBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Property Skin As String
        Public Property MaxResultCount As Integer
        Public Property DataKeyNames As String()
        ''' <summary>
        ''' The stub's script calls this function only when a listed row is chosen with the mouse.
        ''' Telerik's RadSearchBox also starts a search when Enter is pressed or its search button
        ''' is clicked.
        ''' </summary>
        Public Property OnClientSearch As String
        Public ReadOnly Property DropDownSettings As New SearchBox.DropDownSettings
        Public Property DataSource As Object
        ''' <summary>
        ''' Filter and DataValueField are stored but unused. The browser script always matches rows
        ''' whose DataTextField text contains the typed text, ignoring case.
        ''' </summary>
        Public Property Filter As SearchBoxFilter
        Public Property DataTextField As String
        Public Property DataValueField As String

        Public Property Text As String
            Get
                Return If(CStr(ViewState("Text")), "")
            End Get
            Set(value As String)
                ViewState("Text") = value
            End Set
        End Property

        Private Const SearchScript As String =
            "function RadSearchBox_Filter(input) {" &
            " var list = input.nextElementSibling, text = input.value.toLowerCase(), shown = 0, max = +list.getAttribute('data-max');" &
            " for (var i = 0; i < list.children.length; i++) { var item = list.children[i];" &
            "  var show = text !== '' && shown < max && item.getAttribute('data-text').toLowerCase().indexOf(text) >= 0;" &
            "  item.style.display = show ? 'block' : 'none'; if (show) shown++; }" &
            " list.style.display = shown ? 'block' : 'none'; }" &
            "function RadSearchBox_Choose(item) {" &
            " var list = item.parentNode, input = list.previousElementSibling, data = JSON.parse(item.getAttribute('data-item'));" &
            " input.value = item.getAttribute('data-text'); list.style.display = 'none';" &
            " var handler = window[list.getAttribute('data-onsearch')];" &
            " if (handler) handler({ get_text: function () { return input.value; } }, { get_dataItem: function () { return data; }, get_text: function () { return input.value; } }); }"

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Text = postCollection(postDataKey)
            Return False
        End Function

        ''' <summary>
        ''' This is empty, so the stub never raises a server-side Search event. Telerik's control
        ''' has one.
        ''' </summary>
        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Controls.Clear()
            If DataSource IsNot Nothing Then
                Dim index As Integer = 0
                For Each row As Object In DataItemControl.Rows(DataSource)
                    Dim item As New SearchBox.DropDownItem(row, index)
                    If DropDownSettings.ItemTemplate IsNot Nothing Then DropDownSettings.ItemTemplate.InstantiateIn(item)
                    Controls.Add(item)
                    item.DataBind()
                    index += 1
                Next
            End If
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadSearchBox), "Search", SearchScript, True)
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.Write("<input type=""text"" name=""" & UniqueID & """ id=""" & ClientID & "_Input"" value=""" & HttpUtility.HtmlAttributeEncode(Text) & """" &
                         " autocomplete=""off"" style=""width: 100%;"" oninput=""RadSearchBox_Filter(this);"" onblur=""this.nextElementSibling.style.display = 'none';"" />")
            writer.Write("<div data-max=""" & MaxResultCount & """ data-onsearch=""" & HttpUtility.HtmlAttributeEncode(OnClientSearch) & """" &
                         " style=""display: none; position: absolute; z-index: 1000; overflow: auto; background: #fff; border: 1px solid #999;" &
                         " width: " & DropDownSettings.Width.ToString() & "; max-height: " & DropDownSettings.Height.ToString() & ";"">")
            For Each item As SearchBox.DropDownItem In Controls
                Dim keys = (If(DataKeyNames, New String() {})).Select(Function(key) HttpUtility.JavaScriptStringEncode(key, True) & ":" &
                                                                      HttpUtility.JavaScriptStringEncode(DataBinder.Eval(item.DataItem, key).ToString(), True))
                writer.Write("<div style=""display: none; cursor: pointer;"" onmousedown=""RadSearchBox_Choose(this);""" &
                             " data-text=""" & HttpUtility.HtmlAttributeEncode(DataBinder.Eval(item.DataItem, DataTextField).ToString()) & """" &
                             " data-item=""" & HttpUtility.HtmlAttributeEncode("{" & String.Join(",", keys) & "}") & """>")
                item.RenderControl(writer)
                writer.Write("</div>")
            Next
            writer.Write("</div>")
        End Sub

    End Class

End Namespace
