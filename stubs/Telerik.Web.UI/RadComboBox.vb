' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadComboBox: a select list that keeps its items across postbacks and raises SelectedIndexChanged.

Namespace Telerik.Web.UI

    Public Class RadComboBoxItem
        Inherits WebControl

        Private _value As String

        Public Property Text As String = ""
        ''' <summary>
        ''' ImageUrl is kept but never rendered or saved with the item's state, while Telerik's
        ''' combo box shows the item's image beside its text.
        ''' </summary>
        Public Property ImageUrl As String
        Public Property Selected As Boolean

        ''' <summary>The item's value; its text when none was set, as with a ListItem.</summary>
        Public Property Value As String
            Get
                Return If(_value, Text)
            End Get
            Set(value As String)
                _value = value
            End Set
        End Property

        Friend Function SaveState() As Object
            Return New Object() {Text, _value, Selected}
        End Function

        Friend Shared Function FromState(state As Object) As RadComboBoxItem
            Dim values = DirectCast(state, Object())
            Return New RadComboBoxItem() With {.Text = CStr(values(0)), .Value = CStr(values(1)), .Selected = CBool(values(2))}
        End Function
    End Class

    Public Class RadComboBoxItemCollection
        Inherits List(Of RadComboBoxItem)
    End Class

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Private _oldItem As RadComboBoxItem

        Public Event SelectedIndexChanged As RadComboBoxSelectedIndexChangedEventHandler

        Public ReadOnly Property Items As New RadComboBoxItemCollection()
        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property AutoPostBack As Boolean
        Public Property CausesValidation As Boolean
        Public Property Filter As RadComboBoxFilter
        ''' <summary>
        ''' AllowCustomText, Filter and MarkFirstMatch are only stored here. The list renders as a
        ''' fixed select, so it has none of Telerik's typed custom text, filtering of items while
        ''' typing or marking of the first match.
        ''' </summary>
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public Property OnClientSelectedIndexChanging As String

        ''' <summary>The selected item; the first one while none is selected, as the browser shows it.</summary>
        Private ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                Return If(Items.Find(Function(item) item.Selected), Items.FirstOrDefault())
            End Get
        End Property

        Public Property SelectedValue As String
            Get
                Return If(SelectedItem?.Value, "")
            End Get
            Set(value As String)
                SelectItem(Items.Find(Function(item) item.Value = value))
            End Set
        End Property

        Private Sub SelectItem(item As RadComboBoxItem)
            If item Is Nothing Then Return
            Items.ForEach(Sub(other) other.Selected = other Is item)
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Return New Pair(MyBase.SaveViewState(), Items.ConvertAll(Function(item) item.SaveState()).ToArray())
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim state = DirectCast(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Items.Clear()
            For Each itemState In DirectCast(state.Second, Object())
                Items.Add(RadComboBoxItem.FromState(itemState))
            Next
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted = Items.Find(Function(item) item.Value = postCollection(postDataKey))
            If posted Is Nothing OrElse posted Is SelectedItem Then Return False
            _oldItem = SelectedItem
            SelectItem(posted)
            Return True
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            Dim item = SelectedItem
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs(item.Text, _oldItem?.Text, item.Value, _oldItem?.Value))
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            ClientLibrary.Register(Me)
        End Sub

        ''' <summary>
        ''' Renders a native select, whereas Telerik's combo box renders its own input and drop-down
        ''' list. Skin, MaxHeight, DropDownWidth and NoWrap are never written.
        ''' </summary>
        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If Not Width.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Width.ToString())
            If Not IsEnabled Then writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
            ClientLibrary.AddHandlerAttribute(writer, "changing", OnClientSelectedIndexChanging)
            If AutoPostBack Then writer.AddAttribute("data-postback", "true")
            writer.AddAttribute("onchange", "TelerikStandIn.comboChanged(this)")
            writer.RenderBeginTag(HtmlTextWriterTag.Select)
            For Each item In Items
                writer.AddAttribute(HtmlTextWriterAttribute.Value, item.Value)
                If item Is SelectedItem Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
