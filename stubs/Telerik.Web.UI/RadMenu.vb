' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadMenu: renders its items as nested lists; a click calls the page's OnClientItemClicking handler,
' then posts back the item with the value the handler gave it, and ItemClick is raised.

Namespace Telerik.Web.UI

    Public Class RadMenuItemCollection
        Inherits List(Of RadMenuItem)
    End Class

    Public Class RadMenuItem
        Inherits WebControl

        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String
        ''' <summary>
        ''' HoveredImageUrl, ExpandedImageUrl, FocusedCssClass and GroupSettings are never rendered
        ''' here; only ImageUrl is shown. Telerik's menu uses them for hover, expanded and focused
        ''' looks and submenu offsets.
        ''' </summary>
        Public Property HoveredImageUrl As String
        Public Property ExpandedImageUrl As String
        Public Property FocusedCssClass As String
        Public Property PostBack As Boolean = True
        Public ReadOnly Property GroupSettings As New MenuItemGroupSettings()
        Public ReadOnly Property Items As New RadMenuItemCollection()
    End Class

    Public Class RadMenu
        Inherits WebControl
        Implements IPostBackEventHandler

        Public Event ItemClick As RadMenuEventHandler

        Public ReadOnly Property Items As New RadMenuItemCollection()
        Public Property Skin As String
        Public Property OnClientItemClicking As String
        ''' <summary>
        ''' ClickToOpen, ExpandAnimation and CollapseAnimation are stored but never rendered,
        ''' whereas in Telerik's menu they set how submenus open and animate.
        ''' </summary>
        Public Property ClickToOpen As Boolean
        Public ReadOnly Property ExpandAnimation As New AnimationSettings()
        Public ReadOnly Property CollapseAnimation As New AnimationSettings()

        ''' <summary>The argument is the item's path of indexes ("0-0"), a colon, then its value.</summary>
        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Dim separator = eventArgument.IndexOf(":"c)
            Dim item As RadMenuItem = Nothing
            Dim group = Items
            For Each index In eventArgument.Substring(0, separator).Split("-"c)
                item = group(CInt(index))
                group = item.Items
            Next
            item.Value = eventArgument.Substring(separator + 1)
            RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            ClientLibrary.Register(Me)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadMenu")
            writer.AddAttribute("data-uniqueid", UniqueID)
            ClientLibrary.AddHandlerAttribute(writer, "clicking", OnClientItemClicking)
            writer.RenderBeginTag(HtmlTextWriterTag.Div)
            RenderGroup(writer, Items, "", "rmRootGroup")
            writer.RenderEndTag()
        End Sub

        Private Sub RenderGroup(writer As HtmlTextWriter, group As RadMenuItemCollection, path As String, cssClass As String)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, cssClass)
            If path <> "" Then writer.AddStyleAttribute("display", "none")
            writer.AddStyleAttribute("list-style", "none")
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            For index = 0 To group.Count - 1
                Dim item = group(index)
                Dim itemPath = If(path = "", "", path & "-") & index
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Class, If(path = "", "rmLink rmRootLink", "rmLink"))
                writer.AddAttribute("data-path", itemPath)
                writer.AddAttribute("data-text", item.Text)
                writer.AddAttribute("data-value", item.Value)
                writer.AddAttribute("data-postback", If(item.PostBack AndAlso item.Items.Count = 0, "true", "false"))
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, "return TelerikStandIn.menuClicked(this);")
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                If Not String.IsNullOrEmpty(item.ImageUrl) Then
                    writer.AddAttribute(HtmlTextWriterAttribute.Src, ResolveClientUrl(item.ImageUrl))
                    writer.AddAttribute(HtmlTextWriterAttribute.Alt, "")
                    writer.RenderBeginTag(HtmlTextWriterTag.Img)
                    writer.RenderEndTag()
                End If
                writer.WriteEncodedText(item.Text)
                writer.RenderEndTag()
                If item.Items.Count > 0 Then RenderGroup(writer, item.Items, itemPath, "rmGroup")
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
