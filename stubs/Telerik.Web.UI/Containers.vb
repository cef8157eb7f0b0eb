' Stand-in for the Telerik.Web.UI container and AJAX controls (RadAjaxPanel, RadCodeBlock,
' RadMultiPage, RadPageView, RadScriptManager, RadAjaxLoadingPanel, RadAjaxManager), a commercial
' suite that no registry serves. Full postbacks stand in for the suite's AJAX updates.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' A control holding one data item, that the templates instantiated in it bind to.
    ''' </summary>
    Public Class DataItemControl
        Inherits Control
        Implements INamingContainer, IDataItemContainer

        Public Sub New(ByVal dataItem As Object, ByVal index As Integer)
            Me.DataItem = dataItem
            DataItemIndex = index
        End Sub

        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem
        Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex

        Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
            Get
                Return DataItemIndex
            End Get
        End Property

        ''' <summary>
        ''' The rows of a data source: a DataTable's, or any list's items.
        ''' </summary>
        Friend Shared Function Rows(ByVal dataSource As Object) As IEnumerable
            If TypeOf dataSource Is ComponentModel.IListSource Then Return CType(dataSource, ComponentModel.IListSource).GetList()
            Return CType(dataSource, IEnumerable)
        End Function

    End Class

    Public Class RadAjaxPanel
        Inherits WebControl

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadMultiPage
        Inherits WebControl

        Public Property SelectedIndex As Integer

        Public ReadOnly Property PageViews As List(Of RadPageView)
            Get
                Return Controls.OfType(Of RadPageView)().ToList()
            End Get
        End Property

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            ' Every page view is sent; those not selected are hidden, so a tab shows its view
            ' in the browser without a postback.
            Dim views = PageViews
            For i = 0 To views.Count - 1
                views(i).Style("display") = If(i = SelectedIndex, "block", "none")
            Next
            MyBase.Render(writer)
        End Sub

    End Class

    Public Class RadPageView
        Inherits WebControl

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

    End Class

    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer

    End Class

    Public Class RadAjaxLoadingPanel
        Inherits WebControl

        Public Property Skin As String
        Public Property EnableSkinTransparency As Boolean
        Public Property BackgroundTransparency As Integer

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub

    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property LoadingPanelID As String
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

        Private alertCount As Integer

        ''' <summary>
        ''' Shows the message in a browser alert when the response loads.
        ''' </summary>
        Public Sub Alert(ByVal message As String)
            alertCount += 1
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), "Alert" & alertCount, "alert(" & HttpUtility.JavaScriptStringEncode(message, True) & ");", True)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub

    End Class

End Namespace
