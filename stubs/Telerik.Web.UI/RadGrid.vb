' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadGrid: binds its data source (or raises NeedDataSource), shows one row per data row of the
' current page through its columns, pages with a plain pager, and carries each row's client data
' keys for the page's client row events.

Namespace Telerik.Web.UI

    Public MustInherit Class GridColumn
        Public Property UniqueName As String
        Public Property HeaderText As String = ""
        Public Property SortExpression As String
        Public Property DataType As Type
        Public Property Visible As Boolean = True
        Public Property Display As Boolean = True
        Public Property AllowFiltering As Boolean = True
        Public Property AutoPostBackOnFilter As Boolean
        Public Property CurrentFilterFunction As GridKnownFunction
        Public Property Reorderable As Boolean = True
        Public ReadOnly Property HeaderStyle As New TableItemStyle()
        Public ReadOnly Property ItemStyle As New TableItemStyle()

        ''' <summary>Fills the row's cell for this column; the data item is Nothing when the row is rebuilt on a postback.</summary>
        Friend MustOverride Sub InitializeCell(cell As TableCell, dataItem As Object)
    End Class

    Public Class GridTemplateColumn
        Inherits GridColumn

        Public Property ItemTemplate As ITemplate
        Public Property DataField As String

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            ItemTemplate?.InstantiateIn(cell)
        End Sub
    End Class

    Public Class GridBoundColumn
        Inherits GridColumn

        Public Property DataField As String
        Public Property DataFormatString As String
        Public Property FilterControlWidth As Unit

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            If dataItem Is Nothing Then Return
            Dim value = DataBinder.GetPropertyValue(dataItem, DataField)
            cell.Text = HttpUtility.HtmlEncode(If(String.IsNullOrEmpty(DataFormatString), Convert.ToString(value), String.Format(DataFormatString, value)))
        End Sub
    End Class

    Public Class GridDateTimeColumn
        Inherits GridBoundColumn
    End Class

    ''' <summary>A tick box per row; ticking it calls the grid's client row events.</summary>
    Public Class GridClientSelectColumn
        Inherits GridColumn

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            cell.Controls.Add(New LiteralControl("<input type=""checkbox"" class=""rgSelect"" onclick=""TelerikStandIn.rowTicked(this)"" />"))
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Public Function FindByUniqueName(uniqueName As String) As GridColumn
            Return Find(Function(column) column.UniqueName = uniqueName)
        End Function
    End Class

    Public Class GridTableView
        Public Property DataKeyNames As String() = {}
        Public Property ClientDataKeyNames As String() = {}
        Public ReadOnly Property PagerStyle As New GridPagerStyle()
        Public ReadOnly Property Columns As New GridColumnCollection()
    End Class

    ''' <summary>One row: the naming and data item container of the columns' templates.</summary>
    Public Class GridItem
        Inherits TableRow
        Implements INamingContainer, IDataItemContainer

        Public Sub New(dataItem As Object, index As Integer)
            Me.DataItem = dataItem
            ItemIndex = index
        End Sub

        Public ReadOnly Property DataItem As Object Implements IDataItemContainer.DataItem
        Public ReadOnly Property ItemIndex As Integer

        Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex
            Get
                Return ItemIndex
            End Get
        End Property

        Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
            Get
                Return ItemIndex
            End Get
        End Property
    End Class

    Public Class RadGrid
        Inherits WebControl
        Implements INamingContainer, IPostBackEventHandler

        Private _bound As Boolean
        Private _pageCount As Integer = 1

        Public Event NeedDataSource As GridNeedDataSourceEventHandler

        Public Property DataSource As Object
        Public Property Skin As String
        Public Property AllowSorting As Boolean
        Public Property AutoGenerateColumns As Boolean
        Public Property AllowFilteringByColumn As Boolean
        Public Property ShowStatusBar As Boolean
        Public Property EnableLinqExpressions As Boolean
        Public Property AllowMultiRowSelection As Boolean
        Public ReadOnly Property MasterTableView As New GridTableView()
        Public ReadOnly Property GroupingSettings As New GridGroupingSettings()
        Public ReadOnly Property ClientSettings As New GridClientSettings()
        Public ReadOnly Property FilterMenu As New GridFilterMenu()

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return MasterTableView.Columns
            End Get
        End Property

        Public Property AllowPaging As Boolean
            Get
                Return CBool(If(ViewState("AllowPaging"), False))
            End Get
            Set(value As Boolean)
                ViewState("AllowPaging") = value
            End Set
        End Property

        Public Property PageSize As Integer
            Get
                Return CInt(If(ViewState("PageSize"), 10))
            End Get
            Set(value As Integer)
                ViewState("PageSize") = value
            End Set
        End Property

        Public Property CurrentPageIndex As Integer
            Get
                Return CInt(If(ViewState("CurrentPageIndex"), 0))
            End Get
            Set(value As Integer)
                ViewState("CurrentPageIndex") = value
            End Set
        End Property

        ''' <summary>How many rows the last binding made, so that they exist again on the next postback.</summary>
        Private Property ItemCount As Integer
            Get
                Return CInt(If(ViewState("ItemCount"), 0))
            End Get
            Set(value As Integer)
                ViewState("ItemCount") = value
            End Set
        End Property

        ''' <summary>Binds with the data source set in this request, or raises NeedDataSource first when none was.</summary>
        Public Sub Rebind()
            If DataSource Is Nothing Then RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            Dim rows = RadDataBoundControl.DataRows(DataSource).Cast(Of Object)().ToList()

            Dim first = 0
            Dim count = rows.Count
            _pageCount = 1
            If AllowPaging AndAlso PageSize > 0 Then
                _pageCount = Math.Max(1, CInt(Math.Ceiling(rows.Count / PageSize)))
                CurrentPageIndex = Math.Max(0, Math.Min(CurrentPageIndex, _pageCount - 1))
                first = CurrentPageIndex * PageSize
                count = Math.Min(PageSize, rows.Count - first)
            End If

            Controls.Clear()
            ClearChildViewState()
            For index = 0 To count - 1
                Dim item = CreateItem(rows(first + index), index)
                Controls.Add(item)
                item.DataBind()
            Next
            ItemCount = count
            ChildControlsCreated = True
            _bound = True
        End Sub

        Private Function CreateItem(dataItem As Object, index As Integer) As GridItem
            Dim item As New GridItem(dataItem, index) With {.ID = "r" & index}
            If dataItem IsNot Nothing Then
                Dim keys = MasterTableView.ClientDataKeyNames.Select(Function(name) """" & HttpUtility.JavaScriptStringEncode(name) & """:""" &
                    HttpUtility.JavaScriptStringEncode(Convert.ToString(DataBinder.GetPropertyValue(dataItem, name))) & """")
                item.Attributes("data-keys") = "{" & String.Join(",", keys) & "}"
            End If
            For Each column In Columns.Where(Function(c) c.Visible)
                Dim cell As New TableCell()
                cell.ApplyStyle(column.ItemStyle)
                column.InitializeCell(cell, dataItem)
                item.Cells.Add(cell)
            Next
            Return item
        End Function

        ''' <summary>On a postback the rows and their controls exist again before postback events are raised.</summary>
        Protected Overrides Sub CreateChildControls()
            Controls.Clear()
            For index = 0 To ItemCount - 1
                Controls.Add(CreateItem(Nothing, index))
            Next
        End Sub

        Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
            Select Case eventArgument
                Case "Page$Next"
                    CurrentPageIndex += 1
                Case "Page$Prev"
                    CurrentPageIndex = Math.Max(0, CurrentPageIndex - 1)
            End Select
            Rebind()
        End Sub

        ''' <summary>A grid that has not been bound in this request binds before it renders.</summary>
        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            If Not _bound Then Rebind()
            ClientLibrary.Register(Me)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
            Dim events = ClientSettings.ClientEvents
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "RadGrid")
            ClientLibrary.AddHandlerAttribute(writer, "rowcreated", events.OnRowCreated)
            ClientLibrary.AddHandlerAttribute(writer, "rowselected", events.OnRowSelected)
            ClientLibrary.AddHandlerAttribute(writer, "rowdeselected", events.OnRowDeselected)
            writer.AddAttribute("data-multiple", If(AllowMultiRowSelection, "true", "false"))
            writer.RenderBeginTag(HtmlTextWriterTag.Div)

            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgMasterTable")
            writer.RenderBeginTag(HtmlTextWriterTag.Table)
            writer.RenderBeginTag(HtmlTextWriterTag.Thead)
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each column In Columns.Where(Function(c) c.Visible)
                Dim header As New TableHeaderCell() With {.Text = HttpUtility.HtmlEncode(column.HeaderText)}
                header.ApplyStyle(column.HeaderStyle)
                header.RenderControl(writer)
            Next
            writer.RenderEndTag()
            writer.RenderEndTag()
            writer.RenderBeginTag(HtmlTextWriterTag.Tbody)
            If Controls.Count = 0 Then
                writer.Write("<tr class=""rgNoRecords""><td colspan=""" & Columns.Count & """>No records to display.</td></tr>")
            End If
            RenderChildren(writer)
            writer.RenderEndTag()
            writer.RenderEndTag()

            If AllowPaging AndAlso _pageCount > 1 Then
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgPager")
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                If CurrentPageIndex > 0 Then RenderPagerLink(writer, "Page$Prev", "&lt; Prev")
                writer.Write(" Page " & (CurrentPageIndex + 1) & " of " & _pageCount & " ")
                If CurrentPageIndex < _pageCount - 1 Then RenderPagerLink(writer, "Page$Next", "Next &gt;")
                writer.RenderEndTag()
            End If

            writer.RenderEndTag()
        End Sub

        Private Sub RenderPagerLink(writer As HtmlTextWriter, argument As String, text As String)
            writer.AddAttribute(HtmlTextWriterAttribute.Href, "javascript:" & Page.ClientScript.GetPostBackEventReference(Me, argument))
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.Write(text)
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
