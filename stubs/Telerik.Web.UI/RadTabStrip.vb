' Stand-in for Telerik's RadTabStrip and RadTab, a commercial suite that no registry serves. The
' tabs are links that show the RadMultiPage's view at their index in the browser; the selected
' index posts back in a hidden field.
Namespace Telerik.Web.UI

    Public Enum TabStripOrientation
        HorizontalTop
    End Enum

    Public Class RadTab
        Inherits Control

        Public Property Text As String
    End Class

    Public Class RadTabCollection
        Inherits List(Of RadTab)
    End Class

    Public Class RadTabStrip
        Inherits WebControl
        Implements IPostBackDataHandler

        Public ReadOnly Property Tabs As New RadTabCollection
        ''' <summary>
        ''' Orientation and Skin are only stored in this stub and never change what is rendered,
        ''' unlike Telerik's control, where they set the strip's layout and look.
        ''' </summary>
        Public Property Orientation As TabStripOrientation
        Public Property SelectedIndex As Integer
        Public Property MultiPageID As String
        Public Property Skin As String
        Public Property CausesValidation As Boolean = True

        Private Const SelectScript As String =
            "function RadTabStrip_Select(link, index, views) {" &
            " link.parentNode.getElementsByTagName('input')[0].value = index;" &
            " var tabs = link.parentNode.getElementsByTagName('a');" &
            " for (var i = 0; i < tabs.length; i++) { tabs[i].className = i == index ? 'rtsSelected' : ''; }" &
            " for (var j = 0; j < views.length; j++) { var v = document.getElementById(views[j]); if (v) v.style.display = j == index ? 'block' : 'none'; }" &
            " return false; }"

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return TryCast(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            End Get
        End Property

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Integer.TryParse(postCollection(postDataKey), SelectedIndex)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            If MultiPage IsNot Nothing Then MultiPage.SelectedIndex = SelectedIndex
            Page.ClientScript.RegisterClientScriptBlock(GetType(RadTabStrip), "Select", SelectScript, True)
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            Dim views As String = ""
            If MultiPage IsNot Nothing Then
                views = String.Join(",", MultiPage.PageViews.Select(Function(v) "'" & v.ClientID & "'"))
            End If
            writer.Write("<input type=""hidden"" name=""" & UniqueID & """ value=""" & SelectedIndex & """ />")
            For i = 0 To Tabs.Count - 1
                writer.Write("<a href=""#""" & If(i = SelectedIndex, " class=""rtsSelected""", "") &
                             " onclick=""return RadTabStrip_Select(this, " & i & ", [" & views & "]);"">" &
                             HttpUtility.HtmlEncode(Tabs(i).Text) & "</a> ")
            Next
        End Sub

    End Class

End Namespace
