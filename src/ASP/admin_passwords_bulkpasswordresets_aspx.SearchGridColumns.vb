Imports System.Web.UI

Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    ''' <summary>
    ''' Builds the per-row cell templates for a Telerik grid's columns showing title, domain or
    ''' host, user name, account type, description, tree path and site location. Each column
    ''' function creates a GridTemplateColumn, points its ItemTemplate at a build method that adds
    ''' literal and image controls to the cell, and sets data field, sorting and a "contains"
    ''' filter. When the grid binds a row, the DataBinding handlers read fields from the row's
    ''' DataItem, HTML-encode them and write them into those controls. The account-type cell adds a
    ''' render delegate that reaches its children by index, so their add order matters, and shows
    ''' the text part only when a session flag is set.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control54(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        ' The cell holds a single data-bound literal, so the whole cell content comes from that
        ' literal's binding handler.
        __ctrl1 = Me.__BuildControl__control55

        ' Adding through IParserAccessor places the literal in the cell's child controls, so it
        ' takes part in data binding and rendering.
        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Builds the Title column, whose cells get their content from the template build method above.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control53() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        ' The template builder calls the build method once for each row cell the grid creates, so
        ' every row gets its own fresh set of controls and binding handlers.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control54),Nothing)
        ' DataField is the field the column filters on, and SortExpression is the one it sorts on;
        ' both name the same field so the filter and the sort act on the value the cell shows.
        __ctrl.DataField = "Title"
        __ctrl.UniqueName = "Title"
        __ctrl.SortExpression = "Title"
        __ctrl.HeaderText = "Title"
        __ctrl.DataType = GetType(String)
        ' With AutoPostBackOnFilter the grid posts back as soon as the filter text changes, and
        ' the Contains function matches rows whose Title includes the typed text anywhere, so "ad"
        ' matches "Admin" and "Load".
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control58 control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control58() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        ' Whitespace between markup tags, kept so the rendered HTML keeps its layout; it has no
        ' data binding.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            ")
        ' Setting TemplateControl lets the control resolve paths and bindings against this page.
        __ctrl.TemplateControl = Me
        ' Passes the new control to the page's inspector tracing hook before it is returned.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19939, 46, true})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control59 control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control59() As Global.System.Web.UI.WebControls.Image
        ' Icon shown before the domain or host name; the binding handler below chooses its picture
        ' and whether it is shown.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image()
        __ctrl.TemplateControl = Me
        ' Applies any theme skin from the page before the explicit settings below, so the size and
        ' border set here take precedence over the skin.
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "DomainHostImage"
        ' A zero border and a fixed 14 by 14 pixel size keep the icon in line with the text beside
        ' it whatever picture is chosen.
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(14.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("style") = "vertical-align: top;"
        ' The picture is only decided at binding time, when the row's data is available.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control59
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 19985, 497, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control59 control.
    '''</summary>
    Public Sub __DataBinding__control59(sender As Object, e As System.EventArgs)
        ' Container is the grid row the image belongs to; its DataItem is the record being bound.
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.WebControls.Image

        target = CType(sender,Global.System.Web.UI.WebControls.Image)
        ' The cast assumes the template is used inside Telerik grid rows; under any other binding
        ' container it throws InvalidCastException.
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' An empty ADDomainID picks the hosts icon and any other value picks the Active Directory
        ' icon; a DBNull field turns into "" through ToString, so a null ID also gives the hosts
        ' icon. Encoding never makes a non-empty value empty, so the test acts on the raw field.
        target.ImageUrl = Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"ADDomainID").ToString()) = "", "~/images/black-hosts-16.png", "~/images/black-active-directory-16.png"),Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The icon is hidden when DomainOrHost is empty, so a row with no domain or host shows no
        ' icon at all, whichever picture was chosen.
        target.Visible = Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"DomainOrHost").ToString()) = "", False, True)
    End Sub

    ''' <summary>
    ''' Literal that holds the domain or host text after the icon and closes the div that wraps the
    ''' cell content.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control60() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' Two static strings and one bound string: the bound value is written between static
        ' string 0 and static string 1.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2,1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                                ")
        ' Static string 1 ends the cell with a closing div tag after the bound text.
        __ctrl.SetStaticString(1, vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        ' The bound string stays unset until the grid binds the row and this handler fills it.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control60
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 20482, 221, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control60 control.
    '''</summary>
    Public Sub __DataBind__control60(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        ' Like the image handler, this needs a Telerik GridItem as binding container.
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' An empty DomainOrHost writes a non-breaking space so the cell keeps its height;
        ' otherwise the HTML-encoded value is written. For example "db01 & web" becomes "db01
        ' &amp; web".
        target.SetDataBoundString(0, Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"DomainOrHost").ToString()) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Eval("DomainOrHost").ToString())),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Fills the domain or host cell with whitespace, the icon, then the text literal, in that
    ''' order, which is the order they render in.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control57(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.LiteralControl
        Dim __ctrl2 As System.Web.UI.WebControls.Image
        Dim __ctrl3 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control58

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)

        __ctrl2 = Me.__BuildControl__control59

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl2)

        __ctrl3 = Me.__BuildControl__control60

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl3)
    End Sub

    ''' <summary>
    ''' Builds the "Domain or Host" column, which uses the icon and text template above.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control56() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control57),Nothing)
        __ctrl.UniqueName = "DomainOrHost"
        __ctrl.DataField = "DomainOrHost"
        __ctrl.SortExpression = "DomainOrHost"
        __ctrl.HeaderText = "Domain or Host"
        ' Header and cells are both aligned left so the text lines up under the header.
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        ' Filtering is turned on explicitly for this column, with the same contains-match and
        ' post-back on change as the other columns.
        __ctrl.AllowFiltering = true

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal for the user name, wrapped in a floated div with a right margin so text that follows
    ''' sits beside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control63() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2,1)
        __ctrl.TemplateControl = Me
        ' The opening div is static text before the bound value, and static string 1 closes it.
        __ctrl.SetStaticString(0, vbCrLf & "                                            <div style=""margin-right: 16px; float: left;"">" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(1, vbCrLf & "                                            </div>" & vbCrLf & "                                        ")
        ' The user name is filled in only when the row is bound.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control63
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 21224, 305, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control63 control.
    '''</summary>
    Public Sub __DataBind__control63(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' An empty UserName writes a non-breaking space, otherwise the HTML-encoded user name, so
        ' markup in a stored name is shown as text.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"UserName").ToString()) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Eval("UserName").ToString())),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The user name cell holds only this one literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control62(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control63

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Builds the "User Name" column, filtering and sorting on UserName.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control61() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control62),Nothing)
        __ctrl.UniqueName = "UserName"
        __ctrl.DataField = "UserName"
        __ctrl.SortExpression = "UserName"
        __ctrl.HeaderText = "User Name"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control66 control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control66() As Global.System.Web.UI.WebControls.Image
        ' Icon for the account type, shown before the account type text.
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image()
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Unlike the domain icon, no width or height is set, so the picture keeps its own size.
        __ctrl.ID = "AccountTypeImage"
        __ctrl.BorderWidth = New Global.System.Web.UI.WebControls.Unit(0.0R, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Attributes("Style") = "vertical-align: text-top;"
        ' The picture and tooltip are decided at binding time from the row's fields.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control66
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22205, 563, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBinding__control66 control.
    '''</summary>
    Public Sub __DataBinding__control66(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.WebControls.Image

        target = CType(sender,Global.System.Web.UI.WebControls.Image)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' An empty ImageFileName points at the spacer image so the layout keeps its place;
        ' otherwise the encoded file name is appended to the lookup images folder, e.g. "key.png"
        ' gives "~/images/LookupImages/key.png".
        target.ImageUrl = Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"ImageFileName").ToString()) = "", "~/images/spacer.gif", "~/images/LookupImages/"+ Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"ImageFileName").ToString())),Global.System.Globalization.CultureInfo.CurrentCulture)
        ' The encoded account type becomes the icon's title, so hovering shows the type even when
        ' the text label is not rendered.
        target.Attributes("title") = Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()),Global.System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Literal for the account type text; the render delegate of the cell decides whether it is
    ''' written at all.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control67() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2,1)
        __ctrl.TemplateControl = Me
        ' Only static string 1 is set here, trailing whitespace after the bound text.
        __ctrl.SetStaticString(1, " " & vbCrLf & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control67
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 22911, 264, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control67 control.
    '''</summary>
    Public Sub __DataBind__control67(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' Writes a non-breaking space when AccountType is empty and the HTML-encoded account type
        ' otherwise.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()) Is System.DBNull.Value or Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"AccountType").ToString()) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Eval("AccountType"))),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The image is added first and the literal second, and the render method below reaches them as
    ''' Controls(0) and Controls(1), so reordering these adds would swap or break what it renders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control65(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.WebControls.Image
        Dim __ctrl2 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control66

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)

        __ctrl2 = Me.__BuildControl__control67

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl2)

        ' With a render delegate set, the cell's output comes from that method instead of the
        ' normal rendering of its children in turn.
        __ctrl.SetRenderMethodDelegate(New System.Web.UI.RenderMethod(AddressOf Me.__Render__control65))
    End Sub

    ''' <summary>
    ''' Writes the account-type cell: whitespace, the icon, whitespace, then the text only when the
    ''' session flag allows it; the begin and end tracing calls bracket each piece of written
    ''' output.
    ''' </summary>
    Private Sub __Render__control65(ByVal __w As System.Web.UI.HtmlTextWriter, ByVal parameterContainer As System.Web.UI.Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 22159, 46, true})
        __w.Write(vbCrLf & "                                            ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        ' Controls(0) is the account-type icon, which is always rendered.
        parameterContainer.Controls(0).RenderControl(__w)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 22768, 46, true})
        __w.Write(vbCrLf & "                                            ")
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 22814, 47, false})
        ' The account-type text depends on a session value, so the same grid can show icon-only or
        ' icon-and-text cells for different users; the literal is still bound either way.
        If Session("ShowAccountTypeLabel") = True Then
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        ' Controls(1) is the account-type text literal.
        parameterContainer.Controls(1).RenderControl(__w)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 23222, 12, false})
        End If
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    ''' <summary>
    ''' Builds the "Account Type" column, whose cell uses the render delegate to show the icon and,
    ''' optionally, the text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control64() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        ' Filtering and sorting use the AccountType field even when only the icon is visible.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control65),Nothing)
        __ctrl.DataField = "AccountType"
        __ctrl.UniqueName = "AccountType"
        __ctrl.SortExpression = "AccountType"
        __ctrl.HeaderText = "Account Type"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal for the description text, surrounded by whitespace strings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control70() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(2,1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ' The trailing static string keeps the rendered markup indented.
        __ctrl.SetStaticString(1, "                                            " & vbCrLf & "                                        ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control70
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 23680, 310, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control70 control.
    '''</summary>
    Public Sub __DataBind__control70(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' An empty Description writes a non-breaking space so the cell does not collapse;
        ' otherwise the HTML-encoded description is written.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Iif(Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"Description").ToString()) Is System.DBNull.Value or Global.System.Web.HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem,"Description").ToString()) = "", "&nbsp;", Global.System.Web.HttpUtility.HtmlEncode(Eval("Description"))),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The description cell holds only this one literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control69(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control70

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Builds the Description column, filtering with contains-match and sorting on the Description
    ''' field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control68() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        ' Each row's description cell is produced by the build method above.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control69),Nothing)
        __ctrl.DataField = "Description"
        __ctrl.UniqueName = "Description"
        __ctrl.SortExpression = "Description"
        __ctrl.HeaderText = "Description"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal with one static and one bound string for the tree path.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control73() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' No static string is set, so the rendered cell content is just the bound value.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1,1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control73
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24496, 56, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control73 control.
    '''</summary>
    Public Sub __DataBind__control73(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' The encoded TreePath is written as it is with no non-breaking-space fallback, so an
        ' empty path gives an empty cell.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Eval("TreePath").ToString()),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The tree path cell holds only this one literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control72(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control73

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Builds the TreePath column; header, field, sort and unique name all use the same TreePath
    ''' name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control71() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        ' Each row's tree path cell is produced by the build method above.
        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control72),Nothing)
        __ctrl.DataField = "TreePath"
        __ctrl.UniqueName = "TreePath"
        __ctrl.SortExpression = "TreePath"
        __ctrl.HeaderText = "TreePath"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal with one static and one bound string for the site location.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control76() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        ' As with the tree path, no static string is set, so only the bound value appears.
        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1,1)
        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control76
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24951, 60, false})
        Return __ctrl
    End Function

    '''<summary>
    '''__DataBind__control76 control.
    '''</summary>
    Public Sub __DataBind__control76(sender As Object, e As System.EventArgs)
        Dim Container As Global.Telerik.Web.UI.GridItem
        Dim target as Global.System.Web.UI.DataBoundLiteralControl

        target = CType(sender,Global.System.Web.UI.DataBoundLiteralControl)
        Container = CType(target.BindingContainer,Global.Telerik.Web.UI.GridItem)
        ' The encoded SiteLocation is written as it is, with no fallback for an empty value.
        target.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Eval("SiteLocation").ToString()),Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' The site location cell holds only this one literal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control75(ByVal __ctrl As System.Web.UI.Control)
        Dim __ctrl1 As System.Web.UI.DataBoundLiteralControl

        __ctrl1 = Me.__BuildControl__control76

        CType(__ctrl,System.Web.UI.IParserAccessor).AddParsedSubObject(__ctrl1)
    End Sub

    ''' <summary>
    ''' Builds the SiteLocation column, filtering with contains-match on the SiteLocation field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Function __BuildControl__control74() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control75),Nothing)
        __ctrl.DataField = "SiteLocation"
        __ctrl.UniqueName = "SiteLocation"
        __ctrl.SortExpression = "SiteLocation"
        ' The header text is the raw field name, without spaces.
        __ctrl.HeaderText = "SiteLocation"
        __ctrl.DataType = GetType(String)
        __ctrl.AutoPostBackOnFilter = true
        __ctrl.CurrentFilterFunction = Telerik.Web.UI.GridKnownFunction.Contains

        Return __ctrl
    End Function

End Class
End Namespace
