Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    ''' <summary>
    ''' Builds the "Password Last Updated" column. It reads, sorts and uniquely names itself by the
    ''' same LastUpdated field, so renaming the field means changing all three strings. Cells and
    ''' header are 165 px wide and the filter box is 140 px, which leaves 25 px of the column beside
    ''' the filter input.
    ''' </summary>
    Private Function __BuildControl__control77() As Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl As Telerik.Web.UI.GridDateTimeColumn
        __ctrl = New Telerik.Web.UI.GridDateTimeColumn
        __ctrl.DataField = "LastUpdated"
        __ctrl.HeaderText = "Password Last Updated"
        __ctrl.SortExpression = "LastUpdated"
        __ctrl.UniqueName = "LastUpdated"
        ' Declares the bound values as DateTime, the type the grid works with when it sorts and
        ' filters this column.
        __ctrl.DataType = GetType(System.DateTime)
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(165, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(165, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.FilterControlWidth = New System.Web.UI.WebControls.Unit(140, System.Web.UI.WebControls.UnitType.Pixel)
        ' Any change to the filter text posts back at once, so the user never has to open the
        ' filter menu to apply it.
        __ctrl.AutoPostBackOnFilter = True
        ' Contains is the filter function in force when the user types into this column's filter
        ' box.
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        Return __ctrl
    End Function

    ''' <summary>
    ''' Whitespace text that comes first in each Reset Status cell. Literals and controls are added
    ''' to the cell in the order the template builder calls them, so this text sits before the
    ''' image.
    ''' </summary>
    Private Function __BuildControl__control80() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25831, 50, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Creates the per-row reset status icon. Its ID must stay "ResetStatusImage", because the
    ''' tooltip built in __BuildControl__control83 finds it through TargetControlID. CommandName and
    ''' Style go into the Attributes collection, so they render as plain HTML attributes on the img
    ''' tag.
    ''' </summary>
    Private Function __BuildControl__control81() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ResetStatusImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("CommandName") = "FilterAuditing"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        ' The image URL is not known until a row is bound, so it is set from this DataBinding
        ' handler rather than here.
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBinding__control81)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 25881, 188, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Runs once for each row as the grid binds it. Eval reads ResetImage from that row's data
    ''' item. If the field is DBNull, ToString gives an empty string and the image has no URL. If
    ''' Eval returns Nothing, the ToString call throws a NullReferenceException. Convert.ToString of
    ''' a string returns it unchanged.
    ''' </summary>
    Sub __DataBinding__control81(sender As Object, e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)
        __ctrl.ImageUrl = System.Convert.ToString(Eval("ResetImage").ToString(), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Whitespace that separates the image from the tooltip inside the cell.
    ''' </summary>
    Private Function __BuildControl__control82() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                                ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26069, 50, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' A DataBoundLiteralControl sized for one static and one data-bound string. Only data-bound
    ''' slot 0 is filled, by __DataBind__control84, and that text becomes the tooltip body.
    ''' </summary>
    Private Function __BuildControl__control84() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBind__control84)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26308, 36, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Puts the row's ResetTooltip value into slot 0 as it stands. The same DBNull and Nothing
    ''' behaviour as the image handler applies.
    ''' </summary>
    Sub __DataBind__control84(sender As Object, e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)
        __ctrl.SetDataBoundString(0, System.Convert.ToString(Eval("ResetTooltip").ToString(), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Tooltip for the reset status icon. It is anchored to the element and shown at the bottom
    ''' centre, below the icon. Sticky is on, so the tooltip stays open while the pointer moves from
    ''' the icon onto it. Its content is the data-bound literal, not a Text property.
    ''' </summary>
    Private Function __BuildControl__control83() As Telerik.Web.UI.RadToolTip

        Dim __ctrl As Telerik.Web.UI.RadToolTip
        __ctrl = New Telerik.Web.UI.RadToolTip
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ResetRadToolTip"
        __ctrl.TargetControlID = "ResetStatusImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True

        ' Children are added through IParserAccessor.AddParsedSubObject, which lets the tooltip
        ' take child content the same way as content declared inside it in markup.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control84()
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26119, 246, False})
        Return __ctrl

    End Function

    ''' <summary>
    ''' Whitespace that closes the Reset Status cell, after the tooltip.
    ''' </summary>
    Private Function __BuildControl__control85() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26365, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills one Reset Status cell: whitespace, image, whitespace, tooltip, whitespace, in that
    ''' order. The builder runs for each row, so every row gets its own image and tooltip pair with
    ''' the same IDs. Moving the tooltip ahead of the image changes only the rendered order, not
    ''' which control it targets.
    ''' </summary>
    Private Sub __BuildControl__control79(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control80()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image = __BuildControl__control81()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control82()
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As Telerik.Web.UI.RadToolTip = __BuildControl__control83()
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl = __BuildControl__control85()
        __parser.AddParsedSubObject(__ctrl5)

    End Sub

    ''' <summary>
    ''' Template column that shows reset status as an icon with a tooltip. It sorts by ResetStatus,
    ''' but the cell itself renders only ResetImage and ResetTooltip. Filtering is off for this
    ''' column even though the grid allows filtering by column. Header and cells are centred, and
    ''' the header is 85 px wide.
    ''' </summary>
    Private Function __BuildControl__control78() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        ' The template instantiates __BuildControl__control79 for each cell. The Nothing argument
        ' means no method extracts values back out of the template, so the column only displays
        ' data.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control79), Nothing)
        __ctrl.UniqueName = "ResetStatus"
        __ctrl.Visible = True
        __ctrl.SortExpression = "ResetStatus"
        __ctrl.HeaderText = "Reset Status"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(85, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Whitespace that comes first in each Heartbeat Status cell.
    ''' </summary>
    Private Function __BuildControl__control88() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26867, 47, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Per-row heartbeat icon. The ID is "ValidationStatusImage", not a heartbeat name, and the
    ''' tooltip in __BuildControl__control91 targets it by exactly this string.
    ''' </summary>
    Private Function __BuildControl__control89() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image
        __ctrl = New System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ValidationStatusImage"
        __ctrl.BorderWidth = New System.Web.UI.WebControls.Unit(0, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("CommandName") = "FilterAuditing"
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBinding__control89)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 26914, 197, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Sets the icon URL from the row's HeartbeatImage field. DBNull gives an empty URL, and
    ''' Nothing from Eval throws on ToString.
    ''' </summary>
    Sub __DataBinding__control89(sender As Object, e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Image = CType(sender, System.Web.UI.WebControls.Image)
        Dim Container As Telerik.Web.UI.GridItem = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)
        __ctrl.ImageUrl = System.Convert.ToString(Eval("HeartbeatImage").ToString(), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Whitespace between the heartbeat icon and its tooltip.
    ''' </summary>
    Private Function __BuildControl__control90() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                             ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27111, 47, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Holds the heartbeat tooltip text in data-bound slot 0, which __DataBind__control92 fills.
    ''' </summary>
    Private Function __BuildControl__control92() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBind__control92)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27356, 40, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Copies the row's HeartbeatTooltip value into slot 0 without changing it.
    ''' </summary>
    Sub __DataBind__control92(sender As Object, e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)
        __ctrl.SetDataBoundString(0, System.Convert.ToString(Eval("HeartbeatTooltip").ToString(), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Heartbeat tooltip. Its settings match the reset tooltip except for the ID and the target, so
    ''' any styling change needs to be made in both.
    ''' </summary>
    Private Function __BuildControl__control91() As Telerik.Web.UI.RadToolTip

        Dim __ctrl As Telerik.Web.UI.RadToolTip
        __ctrl = New Telerik.Web.UI.RadToolTip
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        ' HeartbeatRadToolTip must not reuse ResetRadToolTip, because both tooltips live in the
        ' same row.
        __ctrl.ID = "HeartbeatRadToolTip"
        __ctrl.TargetControlID = "ValidationStatusImage"
        __ctrl.CssClass = "NotesRadToolTip"
        __ctrl.RelativeTo = Telerik.Web.UI.ToolTipRelativeDisplay.Element
        __ctrl.Position = Telerik.Web.UI.ToolTipPosition.BottomCenter
        __ctrl.Skin = "Silk"
        __ctrl.Sticky = True

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control92()
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27158, 259, False})
        Return __ctrl

    End Function

    ''' <summary>
    ''' Whitespace that closes the Heartbeat Status cell.
    ''' </summary>
    Private Function __BuildControl__control93() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                                        ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27417, 42, True})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills one Heartbeat Status cell in the same five-step order as __BuildControl__control79,
    ''' using the heartbeat icon and tooltip.
    ''' </summary>
    Private Sub __BuildControl__control87(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As System.Web.UI.LiteralControl = __BuildControl__control88()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image = __BuildControl__control89()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl = __BuildControl__control90()
        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As Telerik.Web.UI.RadToolTip = __BuildControl__control91()
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl = __BuildControl__control93()
        __parser.AddParsedSubObject(__ctrl5)

    End Sub

    ''' <summary>
    ''' Heartbeat Status template column. It sorts by HeartbeatStatus, has filtering off and centred
    ''' content, and its header is 115 px wide, 30 px wider than Reset Status.
    ''' </summary>
    Private Function __BuildControl__control86() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control87), Nothing)
        __ctrl.UniqueName = "HeartbeatStatus"
        __ctrl.Visible = True
        __ctrl.SortExpression = "HeartbeatStatus"
        __ctrl.HeaderText = "Heartbeat Status"
        __ctrl.DataType = GetType(String)
        __ctrl.AllowFiltering = False
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(115, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Literal that holds one row's Dependencies text in data-bound slot 0.
    ''' </summary>
    Private Function __BuildControl__control96() As System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl
        __ctrl = New System.Web.UI.DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, New System.EventHandler(AddressOf __DataBind__control96)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 27939, 60, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' The Dependencies value is HTML-encoded before display, so markup characters show as text.
    ''' For example, "a&lt;b &amp; c" renders as "a&amp;lt;b &amp;amp; c".
    ''' </summary>
    Sub __DataBind__control96(sender As Object, e As System.EventArgs)

        Dim __ctrl As System.Web.UI.DataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)
        Dim Container As Telerik.Web.UI.GridItem = CType(__ctrl.BindingContainer, Telerik.Web.UI.GridItem)
        __ctrl.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Eval("Dependencies").ToString()), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The Dependencies cell has a single child, the encoded literal, with no surrounding
    ''' whitespace.
    ''' </summary>
    Private Sub __BuildControl__control95(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl = __BuildControl__control96()
        __parser.AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Dependencies column. Unlike the two status columns it also sets DataField. It is 50 px wide
    ''' with centred content and cannot be filtered.
    ''' </summary>
    Private Function __BuildControl__control94() As Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Telerik.Web.UI.GridTemplateColumn

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control95), Nothing)
        __ctrl.DataField = "Dependencies"
        __ctrl.UniqueName = "Dependencies"
        __ctrl.SortExpression = "Dependencies"
        __ctrl.HeaderText = "Dependencies"
        __ctrl.DataType = GetType(String)
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(50, System.Web.UI.WebControls.UnitType.Pixel)
        ' The grid allows column reordering, so this line stops users from dragging the
        ' Dependencies column to a new place.
        __ctrl.Reorderable = False
        __ctrl.AllowFiltering = False

        Return __ctrl

    End Function

    ''' <summary>
    ''' Adds 13 columns to the master table. The order of the Add calls is the left-to-right order
    ''' on screen: the client select column, eight template columns, the LastUpdated date column,
    ''' then Reset Status, Heartbeat Status and Dependencies.
    ''' </summary>
    Private Sub __BuildControl__control47(ByVal __ctrl As Telerik.Web.UI.GridColumnCollection)

        Dim __ctrl1 As Telerik.Web.UI.GridClientSelectColumn = __BuildControl__control48()
        __ctrl.Add(__ctrl1)

        Dim __ctrl2 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control49()
        __ctrl.Add(__ctrl2)

        Dim __ctrl3 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control53()
        __ctrl.Add(__ctrl3)

        Dim __ctrl4 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control56()
        __ctrl.Add(__ctrl4)

        Dim __ctrl5 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control61()
        __ctrl.Add(__ctrl5)

        Dim __ctrl6 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control64()
        __ctrl.Add(__ctrl6)

        Dim __ctrl7 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control68()
        __ctrl.Add(__ctrl7)

        Dim __ctrl8 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control71()
        __ctrl.Add(__ctrl8)

        Dim __ctrl9 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control74()
        __ctrl.Add(__ctrl9)

        Dim __ctrl10 As Telerik.Web.UI.GridDateTimeColumn = __BuildControl__control77()
        __ctrl.Add(__ctrl10)

        Dim __ctrl11 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control78()
        __ctrl.Add(__ctrl11)

        Dim __ctrl12 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control86()
        __ctrl.Add(__ctrl12)

        Dim __ctrl13 As Telerik.Web.UI.GridTemplateColumn = __BuildControl__control94()
        __ctrl.Add(__ctrl13)

    End Sub

    ''' <summary>
    ''' Configures the master table: data keys, pager mode, then columns.
    ''' </summary>
    Private Sub __BuildControl__control46(ByVal __ctrl As Telerik.Web.UI.GridTableView)

        ' Lists nine data key fields for each row. The server-side list and the client-side list
        ' are identical, so any key the server can read is also available to the client row
        ' events. Keep both arrays in step when adding a field.
        __ctrl.DataKeyNames = New String() {"PasswordID", "Title", "PasswordList", "Description", "UserName", "TreePath", "AccountType", "HostID", "SiteID"}
        __ctrl.ClientDataKeyNames = New String() {"PasswordID", "Title", "PasswordList", "Description", "UserName", "TreePath", "AccountType", "HostID", "SiteID"}
        ' The pager shows only next and previous buttons, with no page number links.
        __ctrl.PagerStyle.Mode = Telerik.Web.UI.GridPagerMode.NextPrev
        __BuildControl__control47(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Comparisons are case-insensitive, so a filter typed as "admin" also matches "Admin".
    ''' </summary>
    Private Sub __BuildControl__control97(ByVal __ctrl As Telerik.Web.UI.GridGroupingSettings)

        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Rows can be selected only through the client select column's checkbox, not by clicking the
    ''' row. Together with AllowMultiRowSelection, this lets a user tick many rows.
    ''' </summary>
    Private Sub __BuildControl__control99(ByVal __ctrl As Telerik.Web.UI.GridSelecting)

        __ctrl.AllowRowSelect = True
        __ctrl.UseClientSelectColumnOnly = True
    End Sub

    ''' <summary>
    ''' Columns can be resized by dragging or fitted to their content. The grid width stays fixed,
    ''' content is not clipped, and the new width is applied when the drag ends rather than during
    ''' it.
    ''' </summary>
    Private Sub __BuildControl__control100(ByVal __ctrl As Telerik.Web.UI.GridResizing)

        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' The names of JavaScript functions the grid calls on the client. Functions with these exact
    ''' names must exist on the page, or the matching grid event will fail in the browser.
    ''' </summary>
    Private Sub __BuildControl__control101(ByVal __ctrl As Telerik.Web.UI.GridClientEvents)

        __ctrl.OnRowCreated = "rowCreated"
        __ctrl.OnRowSelected = "rowSelected"
        __ctrl.OnRowDeselected = "rowDeselected"
    End Sub

    ''' <summary>
    ''' Columns can be reordered. ReorderColumnsOnClient is False, so a reorder goes back to the
    ''' server instead of happening only in the browser. The Reorder method shifts the other columns
    ''' rather than swapping two of them.
    ''' </summary>
    Private Sub __BuildControl__control98(ByVal __ctrl As Telerik.Web.UI.GridClientSettings)

        __ctrl.AllowColumnsReorder = True
        __ctrl.ReorderColumnsOnClient = False
        __ctrl.ColumnsReorderMethod = Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder
        __ctrl.EnableRowHoverStyle = True
        ' Selection, resizing and client events are separate sub-objects of ClientSettings, and
        ' each is set up by its own builder.
        __BuildControl__control99(__ctrl.Selecting)
        __BuildControl__control100(__ctrl.Resizing)
        __BuildControl__control101(__ctrl.ClientEvents)
    End Sub

    ''' <summary>
    ''' The filter menu collapses over 200 ms using the OutQuint easing curve.
    ''' </summary>
    Private Sub __BuildControl__control103(ByVal __ctrl As Telerik.Web.UI.AnimationSettings)

        __ctrl.Type = Telerik.Web.UI.AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    ''' <summary>
    ''' Gives the filter menu the same Metro skin as the grid, and sets its collapse animation.
    ''' </summary>
    Private Sub __BuildControl__control102(ByVal __ctrl As Telerik.Web.UI.GridFilterMenu)

        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        __BuildControl__control103(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' Builds the password grid. It assigns the page's RadGrid1 field before setting any
    ''' properties, so page code reaches the same instance. It then applies the top-level settings
    ''' and configures the master table, grouping, client settings and filter menu, in that order.
    ''' </summary>
    Private Function __BuildControlRadGrid1() As Telerik.Web.UI.RadGrid

        Dim __ctrl As Telerik.Web.UI.RadGrid
        __ctrl = New Telerik.Web.UI.RadGrid
        Me.RadGrid1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadGrid1"
        __ctrl.AllowPaging = True
        __ctrl.AllowSorting = True
        __ctrl.Skin = "Metro"
        __ctrl.AutoGenerateColumns = False
        __ctrl.AllowFilteringByColumn = True
        ' This goes into the Attributes collection, so it renders only as an HTML attribute.
        ' Column resizing itself comes from the Resizing settings in __BuildControl__control100.
        __ctrl.Attributes("AllowColumnResize") = "True"
        __ctrl.ShowStatusBar = True
        ' With LINQ expressions turned off, the grid writes its filter expressions in its non-LINQ
        ' syntax.
        __ctrl.EnableLinqExpressions = False
        __ctrl.AllowMultiRowSelection = True
        __BuildControl__control46(__ctrl.MasterTableView)
        __BuildControl__control97(__ctrl.GroupingSettings)
        __BuildControl__control98(__ctrl.ClientSettings)
        __BuildControl__control102(__ctrl.FilterMenu)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17711, 11548, False})
        Return __ctrl

    End Function

    ''' <summary>
    ''' Whitespace text that follows the grid in the page markup.
    ''' </summary>
    Private Function __BuildControl__control104() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl
        __ctrl = New System.Web.UI.LiteralControl(vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29259, 26, True})
        Return __ctrl
    End Function

End Class
End Namespace
