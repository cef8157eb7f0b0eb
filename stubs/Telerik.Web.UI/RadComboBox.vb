' Stand-in for Telerik's RadComboBox, a commercial suite that no registry serves. It renders a
' drop-down list, or with CheckBoxes a check box per item; its items and their states survive
' postbacks in view state.
Namespace Telerik.Web.UI

    Public Enum RadComboBoxFilter
        Contains
    End Enum

    Public Class RadComboBoxItem
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property Selected As Boolean
        Public Property Checked As Boolean
    End Class

    Public Class RadComboBoxItemCollection
        Inherits List(Of RadComboBoxItem)
    End Class

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public ReadOnly Property Items As New RadComboBoxItemCollection
        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        ''' <summary>
        ''' Filter, AllowCustomText and MarkFirstMatch are stored but unused, so this stub never
        ''' filters or matches typed text. Telerik's combo box filters its items as the user types
        ''' and can accept text that is not an item.
        ''' </summary>
        Public Property Filter As RadComboBoxFilter
        Public Property AutoPostBack As Boolean
        Public Property CausesValidation As Boolean = True
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public Property CheckBoxes As Boolean
        Public Property EmptyMessage As String = ""

        Public ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                Return Items.FirstOrDefault(Function(item) item.Selected)
            End Get
        End Property

        ''' <summary>
        ''' Setting it selects the item with that value, and no other.
        ''' </summary>
        Public Property SelectedValue As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
            End Get
            Set(value As String)
                For Each item In Items
                    item.Selected = (item.Value = value)
                Next
            End Set
        End Property

        Public ReadOnly Property CheckedItems As IList(Of RadComboBoxItem)
            Get
                Return Items.Where(Function(item) item.Checked).ToList()
            End Get
        End Property

        Protected Overrides Function SaveViewState() As Object
            Dim state As New List(Of String)
            For Each item In Items
                state.AddRange({item.Text, item.Value, item.Selected.ToString(), item.Checked.ToString()})
            Next
            Return New Pair(MyBase.SaveViewState(), state.ToArray())
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim state = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Dim values = CType(state.Second, String())
            Items.Clear()
            For i = 0 To values.Length - 1 Step 4
                Items.Add(New RadComboBoxItem With {.Text = values(i), .Value = values(i + 1), .Selected = CBool(values(i + 2)), .Checked = CBool(values(i + 3))})
            Next
        End Sub

        ''' <summary>
        ''' The posted values are the indexes of the chosen or checked items. A hidden field of
        ''' the same name posts with the check boxes, so unchecking them all is posted too.
        ''' </summary>
        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As String() = If(postCollection.GetValues(postDataKey), New String() {})
            For i = 0 To Items.Count - 1
                If CheckBoxes Then
                    Items(i).Checked = posted.Contains(i.ToString())
                Else
                    Items(i).Selected = posted.Contains(i.ToString())
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' This is empty here, and LoadPostData always returns False, so no change event is ever
        ''' raised. Telerik's RadComboBox raises SelectedIndexChanged on such postbacks.
        ''' </summary>
        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            AddAttributesToRender(writer)
            If CheckBoxes Then
                ' Shows EmptyMessage while no box is checked.
                writer.AddAttribute("onchange", "this.getElementsByTagName('span')[0].style.display = this.querySelector('input:checked') ? 'none' : '';")
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                writer.Write("<input type=""hidden"" name=""" & UniqueID & """ value="""" />")
                writer.Write("<span" & If(CheckedItems.Count = 0, "", " style=""display: none;""") & ">" & HttpUtility.HtmlEncode(EmptyMessage) & "</span>")
                For i = 0 To Items.Count - 1
                    writer.Write("<label style=""display: block;""><input type=""checkbox"" name=""" & UniqueID & """ value=""" & i & """" &
                                 If(Items(i).Checked, " checked=""checked""", "") & " />" & HttpUtility.HtmlEncode(Items(i).Text) & "</label>")
                Next
            Else
                writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
                If AutoPostBack Then
                    writer.AddAttribute("onchange", Page.ClientScript.GetPostBackEventReference(Me, ""))
                End If
                writer.RenderBeginTag(HtmlTextWriterTag.Select)
                For i = 0 To Items.Count - 1
                    writer.Write("<option value=""" & i & """" & If(Items(i).Selected, " selected=""selected""", "") & ">" & HttpUtility.HtmlEncode(Items(i).Text) & "</option>")
                Next
            End If
            writer.RenderEndTag()
        End Sub

    End Class

End Namespace
