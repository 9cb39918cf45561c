' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadGrid: binds its data source (or raises NeedDataSource), shows one row per data row of the
' current page through its columns, pages with a plain pager, and carries each row's client data
' keys for the page's client row events. Header links sort by a column's SortExpression; a filter
' box under a header keeps the rows whose DataField contains its text.

Namespace Telerik.Web.UI

    Public MustInherit Class GridColumn
        Public Property UniqueName As String
        Public Property DataField As String
        Public Property HeaderText As String = ""
        Public Property SortExpression As String
        Public Property DataType As Type
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Display is stored but never read, so a column with Display False still shows here,
        ''' whereas Telerik's grid renders it hidden.
        ''' </summary>
        Public Property Display As Boolean = True
        Public Property AllowFiltering As Boolean = True
        Public Property AutoPostBackOnFilter As Boolean
        ''' <summary>
        ''' Any value but NoFilter gives the column a filter box that keeps rows containing its
        ''' text. So EqualTo matches as Contains does, unlike Telerik's grid, which compares for
        ''' equality.
        ''' </summary>
        Public Property CurrentFilterFunction As GridKnownFunction
        Public Property FilterControlWidth As Unit
        Public Property Reorderable As Boolean = True
        Public ReadOnly Property HeaderStyle As New TableItemStyle()
        Public ReadOnly Property ItemStyle As New TableItemStyle()

        ''' <summary>Fills the row's cell for this column; the data item is Nothing when the row is rebuilt on a postback.</summary>
        Friend MustOverride Sub InitializeCell(cell As TableCell, dataItem As Object)

        ''' <summary>The row's DataField value as text, as the filter compares it.</summary>
        Friend Overridable Function FormatValue(dataItem As Object) As String
            Return Convert.ToString(DataBinder.GetPropertyValue(dataItem, DataField))
        End Function

        Friend ReadOnly Property HasFilterBox As Boolean
            Get
                Return Visible AndAlso AllowFiltering AndAlso Not String.IsNullOrEmpty(DataField) AndAlso CurrentFilterFunction <> GridKnownFunction.NoFilter
            End Get
        End Property
    End Class

    Public Class GridTemplateColumn
        Inherits GridColumn

        Public Property ItemTemplate As ITemplate

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            ItemTemplate?.InstantiateIn(cell)
        End Sub
    End Class

    Public Class GridBoundColumn
        Inherits GridColumn

        Public Property DataFormatString As String

        Friend Overrides Sub InitializeCell(cell As TableCell, dataItem As Object)
            If dataItem Is Nothing Then Return
            cell.Text = HttpUtility.HtmlEncode(FormatValue(dataItem))
        End Sub

        Friend Overrides Function FormatValue(dataItem As Object) As String
            If String.IsNullOrEmpty(DataFormatString) Then Return MyBase.FormatValue(dataItem)
            Return String.Format(DataFormatString, DataBinder.GetPropertyValue(dataItem, DataField))
        End Function
    End Class

    ''' <summary>
    ''' Filters and renders exactly as a bound column, with a plain text filter box where Telerik's
    ''' date-time column shows a date picker.
    ''' </summary>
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
        ''' <summary>
        ''' DataKeyNames is never read here, so no key values are kept per row as in Telerik's grid.
        ''' Only ClientDataKeyNames reach the rendered rows.
        ''' </summary>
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
        ''' <summary>
        ''' AutoGenerateColumns is stored but never acted on and defaults to False. Telerik's grid
        ''' defaults it to True and builds columns from the data's fields.
        ''' </summary>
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

        ''' <summary>The SortExpression that orders the rows, or Nothing while none does.</summary>
        Private Property SortExpression As String
            Get
                Return CStr(ViewState("SortExpression"))
            End Get
            Set(value As String)
                ViewState("SortExpression") = value
            End Set
        End Property

        Private Property SortDescending As Boolean
            Get
                Return CBool(If(ViewState("SortDescending"), False))
            End Get
            Set(value As Boolean)
                ViewState("SortDescending") = value
            End Set
        End Property

        ''' <summary>The text of a column's filter box, "" while it filters nothing.</summary>
        Private Property FilterText(column As GridColumn) As String
            Get
                Return If(CStr(ViewState("Filter$" & column.UniqueName)), "")
            End Get
            Set(value As String)
                ViewState("Filter$" & column.UniqueName) = value
            End Set
        End Property

        Private Function FilterColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) AllowFilteringByColumn AndAlso c.HasFilterBox).ToList()
        End Function

        Private Function FilterBoxName(column As GridColumn) As String
            Return UniqueID & "$Filter$" & column.UniqueName
        End Function

        ''' <summary>The rows whose text contains every filter box's text, in the sort's order; empty values sort first.</summary>
        Private Function FilterAndSort(rows As IEnumerable(Of Object)) As List(Of Object)
            ' Filtering ignores case unless GroupingSettings.CaseSensitive is set. The stub's
            ' False default differs from Telerik's default of True, which makes filters
            ' case-sensitive.
            Dim comparison = If(GroupingSettings.CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            For Each column In FilterColumns()
                Dim text = FilterText(column)
                If text <> "" Then rows = rows.Where(Function(row) column.FormatValue(row).IndexOf(text, comparison) >= 0)
            Next
            If SortExpression IsNot Nothing Then
                Dim key As Func(Of Object, Object) =
                    Function(row)
                        Dim value = DataBinder.GetPropertyValue(row, SortExpression)
                        Return If(IsDBNull(value), Nothing, value)
                    End Function
                rows = If(SortDescending, rows.OrderByDescending(key), rows.OrderBy(key))
            End If
            Return rows.ToList()
        End Function

        ''' <summary>Binds with the data source set in this request, or raises NeedDataSource first when none was.</summary>
        Public Sub Rebind()
            If DataSource Is Nothing Then RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
            Dim rows = FilterAndSort(RadDataBoundControl.DataRows(DataSource).Cast(Of Object)())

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
                Case "Filter"
                    For Each column In FilterColumns()
                        Dim text = If(Page.Request.Form(FilterBoxName(column)), "")
                        If text <> FilterText(column) Then CurrentPageIndex = 0
                        FilterText(column) = text
                    Next
                Case Else
                    If eventArgument.StartsWith("Sort$") Then
                        Dim expression = eventArgument.Substring("Sort$".Length)
                        ' A header click only toggles between ascending and descending, and a
                        ' click on another column starts it ascending. Unlike Telerik's default
                        ' natural sort, a third click never clears the sort.
                        SortDescending = expression = SortExpression AndAlso Not SortDescending
                        SortExpression = expression
                    End If
            End Select
            Rebind()
        End Sub

        ''' <summary>A grid that has not been bound in this request binds before it renders.</summary>
        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            ' Every request that has not bound by now rebinds here, raising NeedDataSource
            ' whenever DataSource is unset. On a plain postback, Telerik's grid instead restores
            ' its rows from view state without asking for data.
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
                Dim header As New TableHeaderCell()
                header.ApplyStyle(column.HeaderStyle)
                header.RenderBeginTag(writer)
                If AllowSorting AndAlso Not String.IsNullOrEmpty(column.SortExpression) Then
                    RenderPostBackLink(writer, "Sort$" & column.SortExpression, HttpUtility.HtmlEncode(column.HeaderText))
                    If column.SortExpression = SortExpression Then writer.Write(If(SortDescending, " &#9660;", " &#9650;"))
                Else
                    writer.WriteEncodedText(column.HeaderText)
                End If
                header.RenderEndTag(writer)
            Next
            writer.RenderEndTag()
            Dim boxColumns = FilterColumns()
            If boxColumns.Count > 0 Then
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgFilterRow")
                writer.RenderBeginTag(HtmlTextWriterTag.Tr)
                For Each column In Columns.Where(Function(c) c.Visible)
                    writer.RenderBeginTag(HtmlTextWriterTag.Td)
                    If boxColumns.Contains(column) Then
                        writer.AddAttribute(HtmlTextWriterAttribute.Type, "text")
                        writer.AddAttribute(HtmlTextWriterAttribute.Name, FilterBoxName(column))
                        writer.AddAttribute(HtmlTextWriterAttribute.Value, FilterText(column))
                        If Not column.FilterControlWidth.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, column.FilterControlWidth.ToString())
                        ' Without AutoPostBackOnFilter a filter box never posts its text. No
                        ' filter menu button is rendered as in Telerik's grid, and FilterMenu's
                        ' settings are ignored.
                        If column.AutoPostBackOnFilter Then writer.AddAttribute("onchange", Page.ClientScript.GetPostBackEventReference(Me, "Filter"))
                        writer.RenderBeginTag(HtmlTextWriterTag.Input)
                        writer.RenderEndTag()
                    End If
                    writer.RenderEndTag()
                Next
                writer.RenderEndTag()
            End If
            writer.RenderEndTag()
            writer.RenderBeginTag(HtmlTextWriterTag.Tbody)
            If Controls.Count = 0 Then
                writer.Write("<tr class=""rgNoRecords""><td colspan=""" & Columns.Count & """>No records to display.</td></tr>")
            End If
            RenderChildren(writer)
            writer.RenderEndTag()
            writer.RenderEndTag()

            ' The pager is always Prev and Next links around a page count, whatever
            ' PagerStyle.Mode says, so the numeric page links of Telerik's grid never appear.
            If AllowPaging AndAlso _pageCount > 1 Then
                writer.AddAttribute(HtmlTextWriterAttribute.Class, "rgPager")
                writer.RenderBeginTag(HtmlTextWriterTag.Div)
                If CurrentPageIndex > 0 Then RenderPostBackLink(writer, "Page$Prev", "&lt; Prev")
                writer.Write(" Page " & (CurrentPageIndex + 1) & " of " & _pageCount & " ")
                If CurrentPageIndex < _pageCount - 1 Then RenderPostBackLink(writer, "Page$Next", "Next &gt;")
                writer.RenderEndTag()
            End If

            writer.RenderEndTag()
        End Sub

        Private Sub RenderPostBackLink(writer As HtmlTextWriter, argument As String, text As String)
            writer.AddAttribute(HtmlTextWriterAttribute.Href, "javascript:" & Page.ClientScript.GetPostBackEventReference(Me, argument))
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.Write(text)
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
