' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadAutoCompleteBox: offers the entries of its data source, each rendered through the page's
' drop-down item template; choosing or clearing the single entry posts back and raises an event.

Namespace Telerik.Web.UI

    Public MustInherit Class RadDataBoundControl
        Inherits WebControl

        Public Property DataSource As Object
        Public Property DataTextField As String
        Public Property DataValueField As String
        Public Property Skin As String

        ''' <summary>The rows of the data source: a DataTable gives its DataRowViews.</summary>
        Friend Shared Function DataRows(dataSource As Object) As IEnumerable
            If TypeOf dataSource Is ComponentModel.IListSource Then Return DirectCast(dataSource, ComponentModel.IListSource).GetList()
            Return If(DirectCast(dataSource, IEnumerable), New Object() {})
        End Function
    End Class

    Public Class AutoCompleteBoxEntry
        Public Sub New(text As String, value As String)
            Me.Text = text
            Me.Value = value
        End Sub

        Public ReadOnly Property Text As String
        Public ReadOnly Property Value As String
    End Class

    Public Class AutoCompleteBoxEntryCollection
        Inherits List(Of AutoCompleteBoxEntry)
    End Class

    Public Class RadAutoCompleteBox
        Inherits RadDataBoundControl
        Implements IPostBackDataHandler

        Private _oldEntry As AutoCompleteBoxEntry

        Public Event EntryAdded As AutoCompleteEntryEventHandler
        Public Event EntryRemoved As AutoCompleteEntryEventHandler

        Public Property DropDownItemTemplate As ITemplate
        Public Property DropDownWidth As Unit
        Public Property DropDownHeight As Unit
        Public Property MaxResultCount As Integer
        Public Property ShowLoadingIcon As Boolean
        ''' <summary>
        ''' MaxResultCount only reaches the client as data-max, and this stub never reads
        ''' AllowCustomEntry, InputType, Filter, ShowLoadingIcon, TextSettings, AutoPostBack or
        ''' Skin, whereas Telerik's control applies Filter to matching, AllowCustomEntry to typed
        ''' text and InputType to token or text input.
        ''' </summary>
        Public Property AllowCustomEntry As Boolean
        Public Property InputType As RadAutoCompleteInputType
        Public Property Filter As RadAutoCompleteFilter
        Public ReadOnly Property TextSettings As New AutoCompleteTextSettings()
        Public Property OnClientLoad As String
        Public Property AutoPostBack As Boolean

        ''' <summary>The chosen entry, kept across postbacks.</summary>
        Public ReadOnly Property Entries As New AutoCompleteBoxEntryCollection()

        ''' <summary>
        ''' Only the first entry is kept across postbacks, so this stub holds at most one entry,
        ''' unlike Telerik's token input, which can hold several.
        ''' </summary>
        Protected Overrides Function SaveViewState() As Object
            Dim entry = Entries.FirstOrDefault()
            Return New Triplet(MyBase.SaveViewState(), entry?.Text, entry?.Value)
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim state = DirectCast(savedState, Triplet)
            MyBase.LoadViewState(state.First)
            If state.Third IsNot Nothing Then Entries.Add(New AutoCompleteBoxEntry(CStr(state.Second), CStr(state.Third)))
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim value = postCollection(postDataKey)
            _oldEntry = Entries.FirstOrDefault()
            If value = If(_oldEntry?.Value, "") Then Return False
            Entries.Clear()
            If value <> "" Then Entries.Add(New AutoCompleteBoxEntry(postCollection(postDataKey & "$text"), value))
            Return True
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            If _oldEntry IsNot Nothing Then RaiseEvent EntryRemoved(Me, New AutoCompleteEntryEventArgs(_oldEntry))
            If Entries.Count > 0 Then RaiseEvent EntryAdded(Me, New AutoCompleteEntryEventArgs(Entries(0)))
        End Sub

        ''' <summary>Builds one drop-down item per row of the data source through the page's template.</summary>
        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Controls.Clear()
            Dim index = 0
            For Each row In DataRows(DataSource)
                Dim item As New AutoCompleteBox.DropDownItem(row, index) With {.EnableViewState = False}
                item.Text = CStr(DataBinder.GetPropertyValue(row, DataTextField))
                item.Value = CStr(DataBinder.GetPropertyValue(row, DataValueField))
                If DropDownItemTemplate IsNot Nothing Then DropDownItemTemplate.InstantiateIn(item)
                Controls.Add(item)
                item.DataBind()
                index += 1
            Next
            ClientLibrary.Register(Me)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            Dim entry = Entries.FirstOrDefault()
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadAutoCompleteBox")
            If Not Width.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Width.ToString())
            writer.AddStyleAttribute("display", "inline-block")
            ClientLibrary.AddHandlerAttribute(writer, "onload", OnClientLoad)
            writer.AddAttribute("data-max", MaxResultCount.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Div)

            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, If(entry?.Value, ""))
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID & "$text")
            writer.AddAttribute(HtmlTextWriterAttribute.Value, If(entry?.Text, ""))
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()

            If entry IsNot Nothing Then
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "racToken")
                writer.RenderBeginTag(HtmlTextWriterTag.Span)
                writer.WriteEncodedText(entry.Text & " ")
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "racRemoveTokenLink")
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, "return TelerikStandIn.entryChosen(this, '', '');")
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                writer.Write("&times;")
                writer.RenderEndTag()
                writer.RenderEndTag()
            Else
                writer.AddAttribute(HtmlTextWriterAttribute.Type, "text")
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "racInput")
                writer.AddAttribute("autocomplete", "off")
                writer.AddAttribute("oninput", "TelerikStandIn.entryFilter(this)")
                writer.AddAttribute("onfocus", "TelerikStandIn.entryFilter(this)")
                If Not Width.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Width.ToString())
                writer.RenderBeginTag(HtmlTextWriterTag.Input)
                writer.RenderEndTag()
            End If

            writer.AddAttribute(HtmlTextWriterAttribute.Class, "racList")
            writer.AddStyleAttribute("display", "none")
            writer.AddStyleAttribute("position", "absolute")
            writer.AddStyleAttribute("background", "#fff")
            writer.AddStyleAttribute("border", "1px solid #ccc")
            writer.AddStyleAttribute("overflow-y", "auto")
            writer.AddStyleAttribute("z-index", "100")
            If Not DropDownWidth.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, DropDownWidth.ToString())
            If Not DropDownHeight.IsEmpty Then writer.AddStyleAttribute("max-height", DropDownHeight.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            For Each item As AutoCompleteBox.DropDownItem In Controls
                writer.AddAttribute("data-text", item.Text)
                writer.AddAttribute("data-value", item.Value)
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, "return TelerikStandIn.entryChosen(this, this.getAttribute('data-value'), this.getAttribute('data-text'));")
                writer.AddStyleAttribute("cursor", "pointer")
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                item.RenderControl(writer)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()

            writer.RenderEndTag()
        End Sub
    End Class

End Namespace

Namespace Telerik.Web.UI.AutoCompleteBox

    ''' <summary>One drop-down entry: the naming and data item container of the page's template.</summary>
    Public Class DropDownItem
        Inherits Control
        Implements INamingContainer, IDataItemContainer

        Public Sub New(dataItem As Object, index As Integer)
            Me.DataItem = dataItem
            DataItemIndex = index
        End Sub

        Public Property Text As String
        Public Property Value As String
        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem
        Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex

        Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
            Get
                Return DataItemIndex
            End Get
        End Property
    End Class

End Namespace
