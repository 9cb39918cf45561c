Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    '''<summary>
    '''__BuildControlPasswordsPanel building control PasswordsPanel.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlPasswordsPanel() As Global.Telerik.Web.UI.RadAjaxPanel

        ' These two literals wrap the grid: textLiteral is the panel's first child and
        ' closingLiteral its last.
        Dim textLiteral As Global.System.Web.UI.LiteralControl
        Dim closingLiteral As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        __ctrl = New Global.Telerik.Web.UI.RadAjaxPanel()
        ' The panel is stored in the page's PasswordsPanel member before any child is added, so
        ' the member and the object that receives the grid are the same instance.
        Me.PasswordsPanel = __ctrl
        ' The page's style sheet skin is applied before ID and any other property, so values set
        ' after this call take precedence over the skin.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "PasswordsPanel"

        textLiteral = __BuildControl__control45()
        ' Children go through the parser accessor in the order they render: text, then the grid,
        ' then the closing text.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(textLiteral)


        Dim grid As Global.Telerik.Web.UI.RadGrid
        grid = __BuildControlRadGrid1()
        ' The grid is the panel's only child that is not a literal.
        __parser.AddParsedSubObject(grid)


        closingLiteral = __BuildControl__control104()
        __parser.AddParsedSubObject(closingLiteral)


        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 17628, 11680, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control105 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control105() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Opens a div with an 8px top margin ahead of the GridActions block;
        ' __BuildControl__control116 closes it, so the two fragments must stay paired.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                        <div style=""margin-top: 8px;"">" & vbCrLf & vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29308, 90, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control106 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control106() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Whitespace that begins the GridActions div, ahead of the combo box.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29460, 34, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control108 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control108() As Global.Telerik.Web.UI.RadComboBoxItem

        ' First entry of GridActionsComboBox1: italic heading text, with no Value set, unlike the
        ' six size items after it.
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Grid Layout Actions..."
        __ctrl.Font.Italic = True

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29747, 76, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control109 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control109() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Each "Reset to N Records" item pairs its text with N as a string Value and a bar icon of
        ' the same number; here N is 10.
        __ctrl.Text = "Reset to 10 Records"
        __ctrl.Value = "10"
        __ctrl.ImageUrl = "/images/black-bars-10-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29865, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control110 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control110() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Same pattern with N = 20.
        __ctrl.Text = "Reset to 20 Records"
        __ctrl.Value = "20"
        __ctrl.ImageUrl = "/images/black-bars-20-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30012, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control111 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control111() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Same pattern with N = 30.
        __ctrl.Text = "Reset to 30 Records"
        __ctrl.Value = "30"
        __ctrl.ImageUrl = "/images/black-bars-30-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30159, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control112 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control112() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Same pattern with N = 40.
        __ctrl.Text = "Reset to 40 Records"
        __ctrl.Value = "40"
        __ctrl.ImageUrl = "/images/black-bars-40-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30306, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control113 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control113() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Same pattern with N = 50, the largest explicit size in the list.
        __ctrl.Text = "Reset to 50 Records"
        __ctrl.Value = "50"
        __ctrl.ImageUrl = "/images/black-bars-50-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30453, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control114 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control114() As Global.Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to All Records"
        ' The All item carries Value "0", not a count, so in this list 0 stands for all records
        ' rather than a page of zero rows.
        __ctrl.Value = "0"
        __ctrl.ImageUrl = "/images/black-bars-all-16.png"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30600, 106, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control107 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control107(ByVal __ctrl As Global.Telerik.Web.UI.RadComboBoxItemCollection)

        ' Seven items are added in display order: the italic heading, then 10, 20, 30, 40 and 50,
        ' and All last.
        Dim item As Global.Telerik.Web.UI.RadComboBoxItem

        item = __BuildControl__control108()
        __ctrl.Add(item)

        item = __BuildControl__control109()
        __ctrl.Add(item)

        item = __BuildControl__control110()
        __ctrl.Add(item)

        item = __BuildControl__control111()
        __ctrl.Add(item)

        item = __BuildControl__control112()
        __ctrl.Add(item)

        item = __BuildControl__control113()
        __ctrl.Add(item)

        item = __BuildControl__control114()
        __ctrl.Add(item)

    End Sub

    '''<summary>
    '''__BuildControlGridActionsComboBox1 building control GridActionsComboBox1.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlGridActionsComboBox1() As Global.Telerik.Web.UI.RadComboBox

        Dim __ctrl As Global.Telerik.Web.UI.RadComboBox
        __ctrl = New Global.Telerik.Web.UI.RadComboBox()
        ' Stored in the page's GridActionsComboBox1 member before the skin and properties are
        ' applied.
        Me.GridActionsComboBox1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "GridActionsComboBox1"

        __ctrl.Skin = "Metro"
        ' Fixed at 160 pixels, wide enough for the longest text, "Reset to All Records".
        __ctrl.Width = New System.Web.UI.WebControls.Unit(160.0R, System.Web.UI.WebControls.UnitType.Pixel)
        ' Changing the selection posts the page back at once, with no separate submit button.
        __ctrl.AutoPostBack = True
        ' GridActionsIndexChanging runs in the browser before the new selection takes effect; as a
        ' Telerik "changing" handler it can cancel the change and with it the postback.
        __ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"

        ' Items are filled only after the combo's own properties are set; the list is the
        ' seven-item set built by __BuildControl__control107.
        __BuildControl__control107(__ctrl.Items)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29494, 1314, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control115 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control115() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                            ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30808, 30, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlGridActions building control GridActions.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlGridActions() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' In render order: leading whitespace (c1), the combo box (c2), trailing whitespace (c3).
        Dim c1 As Global.System.Web.UI.LiteralControl
        Dim c2 As Global.Telerik.Web.UI.RadComboBox
        Dim c3 As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ' A div is rendered as a server control so the page can reach it through the GridActions
        ' member.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.GridActions = __ctrl
        __ctrl.ID = "GridActions"

        ' Written through IAttributeAccessor into the rendered attributes; display inline keeps
        ' the combo on the same line as the content around it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: inline;")


        c1 = __BuildControl__control106()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(c1)


        c2 = __BuildControlGridActionsComboBox1()
        __parser.AddParsedSubObject(c2)


        c3 = __BuildControl__control115()
        __parser.AddParsedSubObject(c3)


        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 29398, 1446, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control116 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control116() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Closes the 8px div opened by __BuildControl__control105, adds a line break, then opens
        ' the title div that __BuildControl__control117 closes after the icon.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & vbCrLf & "                        <br />" & vbCrLf & "                        " & vbCrLf & "                        <div class=""title"">")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30844, 137, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlImage1 building control Image1.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlImage1() As Global.System.Web.UI.WebControls.Image

        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image()
        Me.Image1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "Image1"
        ' The "~/" prefix resolves against the application root at render time, and Baseline
        ' alignment lines the icon up with the heading text.
        __ctrl.ImageUrl = "~/images/black-auditing-16.png"
        __ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 30981, 104, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control117 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control117() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' The heading text closes the title div; the two non-breaking spaces put a gap between the
        ' icon and the words.
        __ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;&nbsp;Password Reset Queue</div>" & vbCrLf & "                        ")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 31085, 64, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control122 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control122() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")

        ' This literal belongs to the Actions column template and is built again for each row;
        ' TemplateControl ties each copy to this page.
        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 31964, 46, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control127 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control127() As Global.Telerik.Web.UI.RadMenuItem

        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem
        ' The only child of the root menu item; it shows text and an icon, where the root shows an
        ' icon only.
        __ctrl = New Global.Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.FocusedCssClass = "BaseColor"
        __ctrl.Text = "Delete From Queue"
        __ctrl.ImageUrl = "~/images/black-delete-16.png"

        ' Adds a pointer cursor through the item's raw attributes, beside the FocusedCssClass set
        ' above.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "cursor: pointer;")

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 32865, 141, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control126 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control126(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)

        Dim item As Global.Telerik.Web.UI.RadMenuItem

        ' The root's submenu has a single entry.
        item = __BuildControl__control127()
        __ctrl.Add(item)

    End Sub

    '''<summary>
    '''__BuildControl__control125 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control125() As Global.Telerik.Web.UI.RadMenuItem

        Dim __ctrl As Global.Telerik.Web.UI.RadMenuItem
        ' The root item has no text, only state images; with PostBack False, clicking it does not
        ' post the page, which leaves opening the submenu as its only effect.
        __ctrl = New Global.Telerik.Web.UI.RadMenuItem()
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' The submenu opens 1px to the right of and 2px below where it would otherwise sit.
        __ctrl.GroupSettings.OffsetY = 2
        __ctrl.GroupSettings.OffsetX = 1
        __ctrl.PostBack = False

        ' The inline style fixes the root at 18px high and raises it 2px to sit level with the row
        ' text.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "height: 18px; margin-top: -2px; cursor: pointer;")

        ' Three images cover the normal, hovered and expanded states, so the icon changes while
        ' the submenu is open.
        __ctrl.ImageUrl = "~/images/action3.png"
        __ctrl.HoveredImageUrl = "~/images/action3_hover.png"
        __ctrl.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' The root gets the Value "RootMenu"; the Delete item sets no Value, so Value is one way
        ' to tell the two apart.
        __ctrl.Value = "RootMenu"

        __BuildControl__control126(__ctrl.Items)

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 32448, 700, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control124 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control124(ByVal __ctrl As Global.Telerik.Web.UI.RadMenuItemCollection)

        Dim item As Global.Telerik.Web.UI.RadMenuItem

        ' The menu has one top-level item, the icon-only root.
        item = __BuildControl__control125()
        __ctrl.Add(item)

    End Sub

    '''<summary>
    '''__BuildControl__control123 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control123() As Global.Telerik.Web.UI.RadMenu

        Dim __ctrl As Global.Telerik.Web.UI.RadMenu
        ' Built inside the Actions column template, so each grid row gets its own menu, each with
        ' the ID "RadMenu1".
        __ctrl = New Global.Telerik.Web.UI.RadMenu()
        ' TemplateControl is set before the other properties so that "~/" image URLs and the
        ' ItemClick handler bind to this page.
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "RadMenu1"

        __ctrl.Skin = "Metro"
        ' z-index 10 lifts the opened submenu above neighbouring cells; together with the three
        ' transparent colours below, only the root icon is visible in the row.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "padding-left: 15px; z-index: 10;")
        ' onGridMenuClicked runs in the browser when an item is clicked, before the server-side
        ' ItemClick.
        __ctrl.OnClientItemClicking = "onGridMenuClicked"
        __ctrl.BorderColor = System.Drawing.Color.Transparent
        __ctrl.BackColor = System.Drawing.Color.Transparent
        __ctrl.ForeColor = System.Drawing.Color.Transparent
        ' The submenu opens on click rather than on hover.
        __ctrl.ClickToOpen = True
        ' Expand and collapse animations last 1 ms, so the submenu appears and disappears
        ' effectively at once.
        __ctrl.ExpandAnimation.Duration = 1
        __ctrl.CollapseAnimation.Duration = 1

        __BuildControl__control124(__ctrl.Items)

        ' Every row's menu is wired to the same RadMenu1_ItemClick handler. Because the root item
        ' sets PostBack False, clicking the root never raises it.
        AddHandler __ctrl.ItemClick, AddressOf Me.RadMenu1_ItemClick

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 32010, 1260, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control128 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control128() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                        ")

        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 33270, 42, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control121 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control121(ByVal __ctrl As Global.System.Web.UI.Control)

        ' Template body for the Actions column, run once per row into that row's container:
        ' whitespace, the menu, whitespace.
        Dim c1 As Global.System.Web.UI.LiteralControl
        Dim c2 As Global.Telerik.Web.UI.RadMenu
        Dim c3 As Global.System.Web.UI.LiteralControl

        c1 = __BuildControl__control122()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(c1)

        c2 = __BuildControl__control123()
        __parser.AddParsedSubObject(c2)

        c3 = __BuildControl__control128()
        __parser.AddParsedSubObject(c3)

    End Sub

    '''<summary>
    '''__BuildControl__control120 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control120() As Global.Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        ' The grid calls __BuildControl__control121 to fill each row's cell; passing Nothing as
        ' the second argument means the template has no extract method, so it only displays data
        ' and reads nothing back.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control121), Nothing)
        ' UniqueName "ActionsColumn" is the key other code uses to look up this column; the header
        ' shows "Actions".
        __ctrl.UniqueName = "ActionsColumn"
        __ctrl.HeaderText = "Actions"
        ' No filter box for this column, since it has no DataField to filter on.
        __ctrl.AllowFiltering = False
        ' The header is centred and the cells are left-aligned; both are 60px wide, so header and
        ' cells stay the same width.
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(60.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(60.0R, System.Web.UI.WebControls.UnitType.Pixel)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control129 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control129() As Global.Telerik.Web.UI.GridDateTimeColumn

        Dim __ctrl As Global.Telerik.Web.UI.GridDateTimeColumn
        __ctrl = New Global.Telerik.Web.UI.GridDateTimeColumn()
        ' DataField, SortExpression and UniqueName are all "QueuedAt", so display, sorting and
        ' lookup use the same name.
        __ctrl.DataField = "QueuedAt"
        __ctrl.HeaderText = "Queued At"
        __ctrl.SortExpression = "QueuedAt"
        __ctrl.UniqueName = "QueuedAt"
        ' A Date type makes the column's filter compare values as dates rather than as text.
        __ctrl.DataType = GetType(Date)
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left
        ' Header and cells share a 140px width, and Wrap False below keeps each timestamp on one
        ' line.
        __ctrl.ItemStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(140.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Wrap = False

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control132 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control132() As Global.System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Two static slots and one bound slot render as static 0, bound 0, static 1. For
        ' PasswordID 42 the output is a newline plus indent, then "42", then a newline plus
        ' indent.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)

        __ctrl.TemplateControl = Me

        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        ' The bound string is filled during each row's DataBinding event, not when the control is
        ' built.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control132

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34145, 69, False})
        Return __ctrl
    End Function

    ''' <summary>
    ''' Runs while a grid row binds. Me.Eval reads PasswordID from the data item currently being
    ''' bound, which is that row's record.
    ''' </summary>
    Public Sub __DataBind__control132(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dataBoundLiteralControl As System.Web.UI.DataBoundLiteralControl
        dataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim container As Global.Telerik.Web.UI.GridItem
        container = CType(dataBoundLiteralControl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Convert.ToString with CurrentCulture turns the value into text for slot 0; an Integer
        ' such as 1234 becomes "1234".
        dataBoundLiteralControl.SetDataBoundString(0, System.Convert.ToString(Me.Eval("PasswordID"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control131 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control131(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim c1 As Global.System.Web.UI.DataBoundLiteralControl

        c1 = __BuildControl__control132()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(c1)
    End Sub

    '''<summary>
    '''__BuildControl__control133 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control133(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

    End Sub

    '''<summary>
    '''__BuildControl__control130 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control130() As Global.Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        ' Although a template draws the cell, DataField, SortExpression and UniqueName are set so
        ' that sorting and filtering still work on PasswordID.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control131), Nothing)
        __ctrl.DataField = "PasswordID"
        __ctrl.UniqueName = "PasswordID"
        __ctrl.SortExpression = "PasswordID"
        __ctrl.HeaderText = "PasswordID"
        ' An Integer type makes the filter compare numerically, so 9 sorts before 10.
        __ctrl.DataType = GetType(Integer)
        ' The header is a narrow 50px, and header and cells are both centred.
        __ctrl.HeaderStyle.Width = New System.Web.UI.WebControls.Unit(50.0R, System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.Visible = True

        __BuildControl__control133(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control136 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control136() As Global.System.Web.UI.DataBoundLiteralControl

        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' One static slot and one bound slot; the static slot is never set, so only the title text
        ' renders.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl.TemplateControl = Me

        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control136

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 34644, 42, False})
        Return __ctrl
    End Function

    Public Sub __DataBind__control136(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim dataBoundLiteralControl As System.Web.UI.DataBoundLiteralControl
        dataBoundLiteralControl = CType(sender, System.Web.UI.DataBoundLiteralControl)

        Dim container As Global.Telerik.Web.UI.GridItem
        container = CType(dataBoundLiteralControl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' HtmlEncode runs before Convert.ToString, so a Title of "A&B" is written as "A&amp;B" and
        ' the browser shows A&B instead of treating it as markup.
        dataBoundLiteralControl.SetDataBoundString(0, System.Convert.ToString(System.Web.HttpUtility.HtmlEncode(Me.Eval("Title")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    '''<summary>
    '''__BuildControl__control135 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control135(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim c1 As Global.System.Web.UI.DataBoundLiteralControl

        c1 = __BuildControl__control136()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(c1)
    End Sub

    '''<summary>
    '''__BuildControl__control137 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control137(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

    End Sub

    '''<summary>
    '''__BuildControl__control134 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control134() As Global.Telerik.Web.UI.GridTemplateColumn

        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()
        ' Template column for Title: typed String for filtering, with Wrap False so long titles
        ' stay on one line.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control135), Nothing)
        __ctrl.DataField = "Title"
        __ctrl.UniqueName = "Title"
        __ctrl.SortExpression = "Title"
        __ctrl.HeaderText = "Title"
        __ctrl.DataType = GetType(String)
        __ctrl.ItemStyle.Wrap = False

        __BuildControl__control137(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control140 building control .
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control140() As Global.System.Web.UI.LiteralControl

        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Leading whitespace for another per-row template; like the other template literals, it is
        ' tied to this page through TemplateControl.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")

        __ctrl.TemplateControl = Me

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35185, 46, True})
        Return __ctrl
    End Function

End Class
End Namespace
