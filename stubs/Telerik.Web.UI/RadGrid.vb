' Stand-in for Telerik's RadGrid, a commercial suite that no registry serves. It raises
' NeedDataSource when it is about to render unbound, and renders a table: a header row, then a
' GridItem per data item with each visible column's ItemTemplate.
Namespace Telerik.Web.UI

    Public Enum GridPagerMode
        Advanced
    End Enum

    Public Enum AnimationType
        OutQuint
    End Enum

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Class GridTemplateColumn
        Public Property ItemTemplate As ITemplate
        Public Property DataField As String
        Public Property UniqueName As String
        Public Property SortExpression As String
        Public Property HeaderText As String
        Public Property DataType As Type
        Public Property Visible As Boolean = True
        Public ReadOnly Property ItemStyle As New TableItemStyle
        Public ReadOnly Property HeaderStyle As New TableItemStyle
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridTemplateColumn)
    End Class

    Public Class GridPagerStyle
        Public Property Mode As GridPagerMode
    End Class

    Public Class GridTableView
        ''' <summary>
        ''' DataKeyNames and ClientDataKeyNames are stored but unused, so this stub keeps no key
        ''' values for its rows, unlike Telerik's RadGrid.
        ''' </summary>
        Public Property DataKeyNames As String()
        Public Property ClientDataKeyNames As String()
        Public Property AllowFilteringByColumn As Boolean
        Public ReadOnly Property PagerStyle As New GridPagerStyle
        Public ReadOnly Property Columns As New GridColumnCollection
    End Class

    Public Class GridGroupingSettings
        Public Property CaseSensitive As Boolean
    End Class

    Public Class GridScrolling
        Public Property AllowScroll As Boolean
    End Class

    Public Class GridClientSettings
        Public Property EnableRowHoverStyle As Boolean
        Public Property AllowRowsDragDrop As Boolean
        Public ReadOnly Property Scrolling As New GridScrolling
    End Class

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

    Public Class GridFilterMenu
        Public Property Skin As String
        Public Property EnableTheming As Boolean
        Public ReadOnly Property CollapseAnimation As New AnimationSettings
    End Class

    ''' <summary>
    ''' One row of the grid, and the data item that its templates bind to.
    ''' </summary>
    Public Class GridItem
        Inherits DataItemControl

        Public Sub New(ByVal dataItem As Object, ByVal index As Integer)
            MyBase.New(dataItem, index)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            RenderChildren(writer)
            writer.RenderEndTag()
        End Sub

    End Class

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer

        Public Event NeedDataSource(ByVal source As Object, ByVal e As GridNeedDataSourceEventArgs)

        Public Property DataSource As Object
        Public ReadOnly Property MasterTableView As New GridTableView
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings
        Public ReadOnly Property ClientSettings As New GridClientSettings
        Public ReadOnly Property FilterMenu As New GridFilterMenu
        ''' <summary>
        ''' AllowPaging, AllowSorting, AutoGenerateColumns and the filtering and grouping settings
        ''' are stored but ignored. The stub renders every row at once, in source order, and only
        ''' the declared template columns. Telerik's RadGrid pages, sorts and can generate columns
        ''' from the data.
        ''' </summary>
        Public Property AllowPaging As Boolean
        Public Property AllowSorting As Boolean
        Public Property Skin As String
        Public Property AutoGenerateColumns As Boolean
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean

        Private bound As Boolean

        Private ReadOnly Property VisibleColumns As List(Of GridTemplateColumn)
            Get
                Return MasterTableView.Columns.Where(Function(column) column.Visible).ToList()
            End Get
        End Property

        ''' <summary>
        ''' Raises NeedDataSource, then binds DataSource.
        ''' </summary>
        Public Sub Rebind()
            RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            DataBind()
        End Sub

        Public Overrides Sub DataBind()
            bound = True
            Controls.Clear()
            If DataSource Is Nothing Then Return
            Dim columns = VisibleColumns
            Dim index As Integer = 0
            For Each row As Object In DataItemControl.Rows(DataSource)
                Dim item As New GridItem(row, index)
                For Each column In columns
                    Dim cell As New TableCell()
                    cell.ApplyStyle(column.ItemStyle)
                    If column.ItemTemplate IsNot Nothing Then column.ItemTemplate.InstantiateIn(cell)
                    item.Controls.Add(cell)
                Next
                Controls.Add(item)
                item.DataBind()
                index += 1
            Next
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            If Not bound Then Rebind()
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            MyBase.AddAttributesToRender(writer)
            If ClientSettings.Scrolling.AllowScroll Then writer.AddStyleAttribute(HtmlTextWriterStyle.Overflow, "auto")
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgMasterTable")
            writer.RenderBeginTag(HtmlTextWriterTag.Table)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each column In VisibleColumns
                column.HeaderStyle.AddAttributesToRender(writer)
                writer.RenderBeginTag(HtmlTextWriterTag.Th)
                writer.Write(HttpUtility.HtmlEncode(column.HeaderText))
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
            RenderChildren(writer)
            writer.RenderEndTag()
        End Sub

    End Class

End Namespace
