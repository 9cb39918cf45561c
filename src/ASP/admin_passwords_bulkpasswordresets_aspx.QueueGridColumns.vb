Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    '''<summary>
    '''__BuildControl__control141 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control141() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image
        ' Assigning the page as TemplateControl makes the page the owner used when this image
        ' resolves the "~/" paths that __DataBinding__control141 assigns during binding.
        __ctrl.TemplateControl = Me
        ' The theme skin is applied before any explicit property is set, so the ID, border, size
        ' and style set below override anything the skin supplies for images.
        __ctrl.ApplyStyleSheetSkin(Me)
        ' Every grid row gets its own copy of this image with the same ID; the row is the naming
        ' container, so the ID only needs to be unique within one row's template.
        __ctrl.ID = "DomainHostImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The icon is fixed at 14 by 14 pixels whatever the size of the file that is chosen at
        ' bind time, and the inline style below aligns it with the top of the cell text.
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("Style") = "vertical-align: top;"
        ' The ImageUrl and Visible values are not known when the control is built; they are filled
        ' in per row when the grid binds the row and raises DataBinding on this image.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control141
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35231, 501, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control141 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control141(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.WebControls.Image
        ' The sender is the Image built by __BuildControl__control141, which is where this handler
        ' is attached, so the direct cast matches the control that raised the event.
        target = CType(sender, Global.System.Web.UI.WebControls.Image)

        Dim Container As Global.Telerik.Web.UI.GridItem
        ' BindingContainer is the grid row that instantiated the template, and its DataItem is the
        ' record for that row; the cast fails with InvalidCastException if the image is placed
        ' under a container that is not a Telerik GridItem.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' ADAccount is turned into text and compared with "False"; a Boolean false gives "False"
        ' and selects the hosts icon, while "True", a DBNull (which becomes "") or any other text
        ' selects the Active Directory icon. For example, a row with ADAccount = False shows
        ' black-hosts-16.png. HtmlEncode leaves "False" unchanged, so the encoding does not affect
        ' the test. IIf returns Object, so the result goes back through Convert.ToString.
        target.ImageUrl = Global.System.Convert.ToString(IIf(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "ADAccount").ToString) = "False", "~/images/black-hosts-16.png", "~/images/black-active-directory-16.png"), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The icon is hidden when DomainOrHost is empty. DBNull gives "" through ToString, and
        ' encoding "" still gives "", so a database null hides the icon as well. In that case
        ' __DataBind__control142 writes a non-breaking space in place of the name.
        target.Visible = IIf(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "DomainOrHost").ToString) = "", False, True)

    End Sub

    '''<summary>
    '''__BuildControl__control142 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control142() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' The two counts mean two static strings and one data-bound slot, rendered as static 0,
        ' then bound value 0, then static 1, so the bound text sits between the leading whitespace
        ' and the trailing markup.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        ' Static text is fixed at build time and only carries layout whitespace; the row-specific
        ' part goes into the data-bound slot.
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ' The second static string carries a closing div tag, so each row's bound text is emitted
        ' before that tag, and the tag is written whether or not the value is empty.
        __ctrl.SetStaticString(1, vbCrLf & "                                    </div>" & vbCrLf & "                                        ")
        ' The handler wired here fills the single bound slot once per row when the literal
        ' receives DataBinding.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control142
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35732, 217, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control142 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control142(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        ' Same container lookup as the image handler: the row's GridItem supplies DataItem for the
        ' emptiness test below.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' When DomainOrHost is empty or DBNull, the raw "&nbsp;" entity is written so the cell
        ' still holds a visible space; otherwise the HTML-encoded value is written. For example,
        ' "srv01" renders as srv01, and "a<b" renders as a&lt;b. IIf evaluates both branches, so
        ' Me.Eval("DomainOrHost") runs for every row, even rows whose value is empty.
        target.SetDataBoundString(0, Global.System.Convert.ToString(IIf(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "DomainOrHost").ToString) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("DomainOrHost").ToString)), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control139 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control139(ByVal __ctrl As Global.System.Web.UI.Control)

        ' This is the item template body for the DomainOrHost column. The grid calls it with a
        ' fresh container for each row, and AddParsedSubObject appends each child to that
        ' container, so the order of the calls below is the render order.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        ' The leading literal is added first, so it renders before the icon.
        __ctrl1 = Me.__BuildControl__control140()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        ' The icon comes second, so in each cell it renders ahead of the host text.
        __ctrl2 = Me.__BuildControl__control141()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.DataBoundLiteralControl
        ' The bound literal comes last, so the text and the closing div tag follow the icon.
        __ctrl3 = Me.__BuildControl__control142()
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    '''<summary>
    '''__BuildControl__control138 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control138() As Global.Telerik.Web.UI.GridTemplateColumn
        ' Builds the "Domain or Host" grid column; each cell combines the icon and the text from
        ' the template built by __BuildControl__control139.
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' The grid runs __BuildControl__control139 once per row through this builder; passing
        ' Nothing as the second argument supplies no method for reading values back out of the
        ' template, so the column only displays data.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control139), Nothing)
        __ctrl.UniqueName = "DomainOrHost"
        ' DataField names the record field the column filters on; the template renders its cells
        ' itself, so DataField does not affect what is shown.
        __ctrl.DataField = "DomainOrHost"
        ' Clicking the header sorts by this expression, which must name a field in the grid's data
        ' source for sorting to work.
        __ctrl.SortExpression = "DomainOrHost"
        __ctrl.HeaderText = "Domain or Host"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        ' With AutoPostBackOnFilter, typing in the column's filter box and leaving it posts back
        ' right away; combined with Contains, "srv" matches "srv01" and "web-srv".
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control145 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control145() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        ' As with every bound literal here, the page is set as the template owner before the
        ' DataBinding handler is wired.
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ' In this cell the bound value sits between two whitespace strings, with no markup around
        ' it.
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        ' The handler wired here fills the UserName slot once per row at bind time.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control145
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36379, 91, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control145 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control145(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        ' The container is fetched the same way as in the other handlers, although the value below
        ' comes from Me.Eval and not from Container.DataItem.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' UserName is passed to HtmlEncode as an object with no ToString call, and
        ' Convert.ToString turns the encoded result into the slot text, so a Nothing or DBNull
        ' value renders as an empty cell. There is no non-breaking-space fallback, unlike the
        ' DomainOrHost and AccountType cells.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("UserName")), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control144 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control144(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The UserName template has a single child, so its cell content is exactly that bound
        ' literal.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control145()
        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control146 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control146(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)


    End Sub

    '''<summary>
    '''__BuildControl__control143 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control143() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' Each row's UserName cell comes from __BuildControl__control144 through this builder.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control144), Nothing)
        __ctrl.DataField = "UserName"
        __ctrl.UniqueName = "UserName"
        __ctrl.SortExpression = "UserName"
        __ctrl.HeaderText = "UserName"
        ' Declaring the data type as String lets the grid treat the filter value as text when it
        ' builds the filter for this column.
        __ctrl.DataType = GetType(String)
        ' Filtering is enabled, but no filter function or auto postback is set, so both stay at
        ' the column defaults, unlike the DomainOrHost and Account Type columns.
        __ctrl.AllowFiltering = True
        Me.__BuildControl__control146(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control149 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control149() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' A plain literal holding only line-break and indentation whitespace; it has no binding
        ' handler because its text never changes per row.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        __ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37031, 46, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control150 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control150() As Global.System.Web.UI.WebControls.Image
        ' Builds the account-type icon for each row; its source file and tooltip are set per row
        ' by __DataBinding__control150.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image
        __ctrl = New Global.System.Web.UI.WebControls.Image
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "AccountTypeImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' No Width or Height is set here, unlike the domain icon, so the icon shows at the file's
        ' own size, aligned to the text top.
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        ' The image URL and title depend on the row's ImageFileName and AccountType, so they can
        ' only be set at bind time.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control150
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37077, 517, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control150 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBinding__control150(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.WebControls.Image
        target = CType(sender, Global.System.Web.UI.WebControls.Image)

        Dim Container As Global.Telerik.Web.UI.GridItem
        ' The record for the row comes from the GridItem container, as in the other image handler.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' An empty or DBNull ImageFileName falls back to spacer.gif, so the image element always
        ' has a source. Otherwise the encoded file name is appended to the LookupImages folder;
        ' for example, "admin.png" gives "~/images/LookupImages/admin.png". The field is read
        ' twice, once for the test and once for the path.
        target.ImageUrl = Global.System.Convert.ToString(IIf(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "ImageFileName").ToString) = "", "~/images/spacer.gif", "~/images/LookupImages/" & Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "ImageFileName").ToString)), Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The title attribute makes the AccountType text appear as a tooltip on the icon; an empty
        ' AccountType gives an empty title.
        target.Attributes("title") = Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "AccountType").ToString), Global.System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    '''<summary>
    '''__BuildControl__control151 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control151() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Two static strings and one bound slot: whitespace, then the account type text, then
        ' whitespace.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        ' This literal follows the icon in the template, so the text renders after the icon in the
        ' Account Type cell.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control151
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37594, 310, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control151 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control151(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        ' The container cast supplies DataItem for the emptiness test; the displayed text itself
        ' comes from Me.Eval.
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' Both operands of the VB Or are evaluated, and IIf evaluates both branches, so
        ' AccountType is read four times for each row. If the encoded text is empty (an empty
        ' string or a DBNull turned into ""), the raw "&nbsp;" is written; otherwise the encoded
        ' AccountType, for example "Service" stays Service.
        target.SetDataBoundString(0, Global.System.Convert.ToString(IIf(CObj(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "AccountType").ToString)) Is Global.System.DBNull.Value Or Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "AccountType").ToString) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("AccountType"))), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control148 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control148(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The Account Type template adds the whitespace literal, the icon and the bound text, in
        ' that order, to each row's container.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        ' The leading whitespace literal is added first, so it renders before the icon.
        __ctrl1 = Me.__BuildControl__control149()
        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        ' The icon is added second, so it always precedes the account type text.
        __ctrl2 = Me.__BuildControl__control150()
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As Global.System.Web.UI.DataBoundLiteralControl
        ' The bound text is added last, so it renders after the icon in each cell.
        __ctrl3 = Me.__BuildControl__control151()
        __parser.AddParsedSubObject(__ctrl3)

    End Sub

    '''<summary>
    '''__BuildControl__control147 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control147() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' Each Account Type cell is rendered from __BuildControl__control148 for its row.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control148), Nothing)
        __ctrl.DataField = "AccountType"
        __ctrl.UniqueName = "AccountType"
        __ctrl.SortExpression = "AccountType"
        __ctrl.HeaderText = "Account Type"
        __ctrl.DataType = GetType(String)
        ' As in the DomainOrHost column, filtering posts back as soon as the filter text changes
        ' and matches values that contain the typed text anywhere.
        __ctrl.AutoPostBackOnFilter = True
        __ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains
        ' Header and cells are both left-aligned, so the icon and text line up under the header
        ' text.
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control154 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control154() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Same layout as the other two-string literals: whitespace, then the Description text,
        ' then whitespace.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        ' The Description slot is filled per row by __DataBind__control154.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control154
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38341, 310, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control154 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control154(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' The same empty test as the Account Type text, applied to Description: an empty or DBNull
        ' value writes "&nbsp;", and anything else is written HTML-encoded, so "Svc <legacy>"
        ' renders as Svc &lt;legacy&gt;.
        target.SetDataBoundString(0, Global.System.Convert.ToString(IIf(CObj(Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Description").ToString)) Is Global.System.DBNull.Value Or Global.System.Web.HttpUtility.HtmlEncode(Global.System.Web.UI.DataBinder.Eval(Container.DataItem, "Description").ToString) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("Description"))), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control153 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control153(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The Description template holds just the one bound literal.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control154()
        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control152 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control152() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' Description cells are built per row by __BuildControl__control153.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control153), Nothing)
        __ctrl.DataField = "Description"
        __ctrl.UniqueName = "Description"
        __ctrl.SortExpression = "Description"
        __ctrl.HeaderText = "Description"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        ' No alignment is set, so Description cells keep the grid's default alignment, unlike the
        ' left-aligned DomainOrHost and Account Type columns.
        __ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control157 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control157() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' One static string and one bound slot, but no static text is assigned, so only the bound
        ' TreePath value renders, with no surrounding whitespace.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        ' TreePath is written into the slot at bind time by __DataBind__control157.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control157
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39077, 56, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control157 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control157(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' ToString runs before encoding, so a DBNull TreePath becomes "" and the cell is empty;
        ' there is no "&nbsp;" fallback here.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("TreePath").ToString), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control156 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control156(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The TreePath template has a single child, the bound literal, so the cell holds only the
        ' encoded path.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control157()
        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control155 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control155() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' TreePath cells are built per row by __BuildControl__control156.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control156), Nothing)
        __ctrl.DataField = "TreePath"
        __ctrl.UniqueName = "TreePath"
        __ctrl.SortExpression = "TreePath"
        __ctrl.HeaderText = "TreePath"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = True
        ' The filter keeps rows whose TreePath contains the typed text, posting back as soon as
        ' the filter box changes.
        __ctrl.CurrentFilterFunction = Global.Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control160 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control160() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' Two static whitespace strings surround the single SiteLocation slot.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        ")
        ' __DataBind__control160 supplies the SiteLocation value for each row.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control160
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39495, 95, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control160 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control160(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' SiteLocation is encoded as an object, as UserName is, so a null or DBNull value produces
        ' an empty cell and not a non-breaking space.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("SiteLocation")), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control159 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control159(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The SiteLocation template holds just the one bound literal.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control160()
        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control161 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control161(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)


    End Sub

    '''<summary>
    '''__BuildControl__control158 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control158() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' Site Location cells are built per row by __BuildControl__control159.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control159), Nothing)
        __ctrl.DataField = "SiteLocation"
        __ctrl.UniqueName = "SiteLocation"
        __ctrl.SortExpression = "SiteLocation"
        __ctrl.HeaderText = "Site Location"
        __ctrl.DataType = GetType(String)
        ' Filtering is allowed, but as in the UserName column, no filter function or auto postback
        ' is set, so the column defaults apply.
        __ctrl.AllowFiltering = True
        Me.__BuildControl__control161(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control164 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control164() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl
        ' One static string with no text assigned and one bound slot, so each cell renders only
        ' the Dependencies value.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)
        __ctrl.TemplateControl = Me
        ' The Dependencies value is bound per row by __DataBind__control164.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control164
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 40141, 49, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control164 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control164(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim target As Global.System.Web.UI.DataBoundLiteralControl
        target = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(target.BindingContainer, Global.Telerik.Web.UI.GridItem)

        ' Dependencies is encoded without a ToString call first; Convert.ToString turns the result
        ' into text, so a Nothing or DBNull value renders as an empty cell.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("Dependencies")), Global.System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    '''<summary>
    '''__BuildControl__control163 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control163(ByVal __ctrl As Global.System.Web.UI.Control)

        ' The Dependencies template holds only the bound literal.
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        Dim __ctrl1 As Global.System.Web.UI.DataBoundLiteralControl
        __ctrl1 = Me.__BuildControl__control164()
        __parser.AddParsedSubObject(__ctrl1)

    End Sub

    '''<summary>
    '''__BuildControl__control165 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub __BuildControl__control165(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)


    End Sub

    '''<summary>
    '''__BuildControl__control162 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control162() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn
        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn
        ' Dependencies cells are built per row by __BuildControl__control163.
        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control163), Nothing)
        __ctrl.DataField = "Dependencies"
        __ctrl.UniqueName = "Dependencies"
        __ctrl.SortExpression = "Dependencies"
        __ctrl.HeaderText = "Dependencies"
        __ctrl.DataType = GetType(String)
        ' Header and item widths are both set to 80 pixels, so the header and cells share one
        ' column width.
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(80, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(80, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Header and cell content are centered, unlike the left-aligned DomainOrHost and Account
        ' Type columns.
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        Me.__BuildControl__control165(__ctrl.ItemStyle)

        Return __ctrl
    End Function

End Class
End Namespace
