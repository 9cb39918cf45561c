Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    '''<summary>
    '''__BuildControlRadGrid2 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid2() As Global.Telerik.Web.UI.RadGrid
        ' Builds the Password Reset Queue grid and stores it in the page's RadGrid2 member before
        ' applying the skin and settings.
        Dim __ctrl As Global.Telerik.Web.UI.RadGrid
        __ctrl = New Global.Telerik.Web.UI.RadGrid
        Me.RadGrid2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "RadGrid2"
        ' Paging and sorting are on. Because AutoGenerateColumns is False, only the columns added
        ' by __BuildControl__control119 appear.
        __ctrl.AllowPaging = True
        __ctrl.AllowSorting = True
        __ctrl.Skin = "Metro"
        __ctrl.AutoGenerateColumns = False
        ' Goes into the grid's rendered HTML attributes; column resizing itself is configured in
        ' __BuildControl__control169.
        __ctrl.Attributes("AllowColumnResize") = "True"
        ' The grid starts at 10 rows per page, which matches the first numeric option of the size
        ' combo boxes.
        __ctrl.PageSize = 10
        __ctrl.ShowStatusBar = True
        ' A filter row appears above every column except ActionsColumn, which turns filtering off.
        __ctrl.AllowFilteringByColumn = True
        ' With this False, the grid does not produce its filter expressions as LINQ expressions.
        __ctrl.EnableLinqExpressions = False
        ' AllowMultiRowSelection False, together with AllowRowSelect False in
        ' __BuildControl__control168, leaves this grid with no row selection at all.
        __ctrl.AllowMultiRowSelection = False
        ' Each helper receives a settings object that the grid already owns and sets properties on
        ' it; none of them replaces the object.
        Me.__BuildControl__control118(__ctrl.MasterTableView)
        Me.__BuildControl__control166(__ctrl.GroupingSettings)
        Me.__BuildControl__control167(__ctrl.ClientSettings)
        Me.__BuildControl__control170(__ctrl.FilterMenu)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 31149, 10111, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control118 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control118(ByVal __ctrl As Global.Telerik.Web.UI.GridTableView)
        ' Every row is keyed by both PasswordID and ResetTaskQueueID, so a queue entry can be told
        ' apart even when one password appears in several entries.
        __ctrl.DataKeyNames = New String() {"PasswordID", "ResetTaskQueueID"}
        ' The same two keys are exposed to browser script, so client code can read them per row
        ' without a postback.
        __ctrl.ClientDataKeyNames = New String() {"PasswordID", "ResetTaskQueueID"}
        ' The Advanced pager adds page-size and go-to-page controls to the basic page links.
        __ctrl.PagerStyle.Mode = Global.Telerik.Web.UI.GridPagerMode.Advanced
        Me.__BuildControl__control119(__ctrl.Columns)
    End Sub

    '''<summary>
    '''__BuildControl__control166 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control166(ByVal __ctrl As Global.Telerik.Web.UI.GridGroupingSettings)
        ' Grid comparisons that use these grouping settings, such as filtering, ignore case.
        __ctrl.CaseSensitive = False
    End Sub

    '''<summary>
    '''__BuildControl__control167 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control167(ByVal __ctrl As Global.Telerik.Web.UI.GridClientSettings)
        ' Columns can be dragged to a new order. Because ReorderColumnsOnClient is False, the
        ' reorder goes through the server, and the Reorder method moves the column instead of
        ' swapping two.
        __ctrl.AllowColumnsReorder = True
        __ctrl.ReorderColumnsOnClient = False
        __ctrl.ColumnsReorderMethod = Global.Telerik.Web.UI.GridClientSettings.GridColumnsReorderMethod.Reorder
        ' Rows are highlighted while the pointer is over them.
        __ctrl.EnableRowHoverStyle = True
        Me.__BuildControl__control168(__ctrl.Selecting)
        Me.__BuildControl__control169(__ctrl.Resizing)
    End Sub

    '''<summary>
    '''__BuildControl__control170 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control170(ByVal __ctrl As Global.Telerik.Web.UI.GridFilterMenu)
        ' The filter menu uses the same Metro skin as the grid.
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        Me.__BuildControl__control171(__ctrl.CollapseAnimation)
    End Sub

    '''<summary>
    '''__BuildControl__control168 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control168(ByVal __ctrl As Global.Telerik.Web.UI.GridSelecting)
        ' Clicking a row does not select it.
        __ctrl.AllowRowSelect = False
    End Sub

    '''<summary>
    '''__BuildControl__control169 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control169(ByVal __ctrl As Global.Telerik.Web.UI.GridResizing)
        ' Columns can be resized by dragging or fitted to their content; rows cannot be resized.
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        ' Resizing a column leaves the grid's overall width and the cell contents unchanged.
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        ' Column width updates once the drag ends, not continuously while dragging.
        __ctrl.EnableRealTimeResize = False
    End Sub

    '''<summary>
    '''__BuildControl__control171 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control171(ByVal __ctrl As Global.Telerik.Web.UI.AnimationSettings)
        ' The filter menu closes with an OutQuint easing over 200 ms.
        __ctrl.Type = Global.Telerik.Web.UI.AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    '''<summary>
    '''__BuildControlRefreshQueuedResetsButton builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRefreshQueuedResetsButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton
        ' Stored in the page's RefreshQueuedResetsButton member; its link text comes from
        ' __BuildControl__control173.
        Me.RefreshQueuedResetsButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "RefreshQueuedResetsButton"
        __ctrl.CssClass = "stLink"
        ' Clicking this button skips page validators, so it works even when other inputs on the
        ' page are invalid.
        __ctrl.CausesValidation = False
        ' RefreshGrid() runs first; the script returns nothing, so the postback still follows.
        __ctrl.OnClientClick = "RefreshGrid();"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        __ctrl1 = Me.__BuildControl__control173()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41352, 165, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlDeleteQueuedRecordsButton builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDeleteQueuedRecordsButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton
        __ctrl = New Global.System.Web.UI.WebControls.LinkButton
        Me.DeleteQueuedRecordsButton = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "DeleteQueuedRecordsButton"
        __ctrl.CssClass = "stLink"
        __ctrl.CausesValidation = False
        ' The "return" makes the click depend on the confirm function: if it returns false, the
        ' postback is cancelled and nothing is deleted.
        __ctrl.OnClientClick = "return confirmDeleteAllQueued();"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        __ctrl1 = Me.__BuildControl__control175()
        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41560, 196, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control119 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control119(ByVal __ctrl As Global.Telerik.Web.UI.GridColumnCollection)
        ' Eleven columns are added in this order, which is their initial left-to-right order:
        ' Actions, QueuedAt, PasswordID and Title first.
        Dim column As Global.Telerik.Web.UI.GridColumn
        column = Me.__BuildControl__control120()
        __ctrl.Add(column)
        column = Me.__BuildControl__control129()
        __ctrl.Add(column)
        column = Me.__BuildControl__control130()
        __ctrl.Add(column)
        column = Me.__BuildControl__control134()
        __ctrl.Add(column)
        column = Me.__BuildControl__control138()
        __ctrl.Add(column)
        column = Me.__BuildControl__control143()
        __ctrl.Add(column)
        column = Me.__BuildControl__control147()
        __ctrl.Add(column)
        column = Me.__BuildControl__control152()
        __ctrl.Add(column)
        column = Me.__BuildControl__control155()
        __ctrl.Add(column)
        column = Me.__BuildControl__control158()
        __ctrl.Add(column)
        column = Me.__BuildControl__control162()
        __ctrl.Add(column)
    End Sub

    '''<summary>
    '''__BuildControl__control173 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control173() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Visible link text of the refresh button.
        __ctrl = New Global.System.Web.UI.LiteralControl("Refresh Grid")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41488, 12, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control175 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control175() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Visible link text of the delete-all button.
        __ctrl = New Global.System.Web.UI.LiteralControl("Delete All Queued Records")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41714, 25, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control172 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control172() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Opens an 8px-margin div around the Refresh and Delete links and Div1;
        ' __BuildControl__control187 closes it.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "                            <div style=""margin-top: 8px;"">" & vbCrLf & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41260, 92, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control174 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control174() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Pipe separator, padded with non-breaking spaces, between Refresh Grid and Delete All
        ' Queued Records.
        __ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "                            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41517, 43, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control176 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control176() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Second separator, between the delete link and Div1.
        __ctrl = New Global.System.Web.UI.LiteralControl("&nbsp;|&nbsp;" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41756, 19, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control177 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control177() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Leading whitespace inside Div1, before GridActionsComboBox2.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41830, 10, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control179 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control179() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        ' Italic heading with no Value, first in GridActionsComboBox2, the same as in the first
        ' combo's list.
        __ctrl.Text = "Grid Layout Actions..."
        __ctrl.Font.Italic = True
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42045, 76, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control180 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control180() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to 10 Records"
        ' Size 10; the Value is the same number as the text, as a string.
        __ctrl.Value = "10"
        __ctrl.ImageUrl = "/images/black-bars-10-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42139, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control181 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control181() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to 20 Records"
        ' Size 20.
        __ctrl.Value = "20"
        __ctrl.ImageUrl = "/images/black-bars-20-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42262, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control182 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control182() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to 30 Records"
        ' Size 30.
        __ctrl.Value = "30"
        __ctrl.ImageUrl = "/images/black-bars-30-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42385, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control183 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control183() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to 40 Records"
        ' Size 40.
        __ctrl.Value = "40"
        __ctrl.ImageUrl = "/images/black-bars-40-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42508, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control184 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control184() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to 50 Records"
        ' Size 50.
        __ctrl.Value = "50"
        __ctrl.ImageUrl = "/images/black-bars-50-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42631, 105, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control185 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control185() As Global.Telerik.Web.UI.RadComboBoxItem
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl = New Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.Text = "Reset to All Records"
        ' Value "0" again stands for All Records, not zero rows.
        __ctrl.Value = "0"
        __ctrl.ImageUrl = "/images/black-bars-all-16.png"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42754, 106, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control186 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control186() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42914, 6, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlDiv1 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlDiv1() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ' An inline div holding the second size combo, placed after the queue links.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        Me.Div1 = __ctrl
        __ctrl.ID = "Div1"
        ' Set through the Attributes indexer; it renders the same as the IAttributeAccessor call
        ' used for the GridActions div.
        __ctrl.Attributes("style") = "display: inline;"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        Dim __ctrl2 As Global.Telerik.Web.UI.RadComboBox
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor
        __ctrl1 = Me.__BuildControl__control177()
        __parser = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControlGridActionsComboBox2()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control186()
        __parser.AddParsedSubObject(__ctrl3)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41775, 1151, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control178 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control178(ByVal __ctrl As Global.Telerik.Web.UI.RadComboBoxItemCollection)
        ' Same seven items in the same order as the first combo: heading, 10, 20, 30, 40, 50, All.
        Dim __ctrl1 As Global.Telerik.Web.UI.RadComboBoxItem
        __ctrl1 = Me.__BuildControl__control179()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control180()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control181()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control182()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control183()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control184()
        __ctrl.Add(__ctrl1)
        __ctrl1 = Me.__BuildControl__control185()
        __ctrl.Add(__ctrl1)
    End Sub

    '''<summary>
    '''__BuildControlGridActionsComboBox2 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlGridActionsComboBox2() As Global.Telerik.Web.UI.RadComboBox
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBox
        __ctrl = New Global.Telerik.Web.UI.RadComboBox
        ' Stored in the page's GridActionsComboBox2 member.
        Me.GridActionsComboBox2 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "GridActionsComboBox2"
        __ctrl.Skin = "Metro"
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(160, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.AutoPostBack = True
        ' Shares GridActionsIndexChanging with GridActionsComboBox1; the combo that fired is
        ' passed to the handler as its sender.
        __ctrl.OnClientSelectedIndexChanging = "GridActionsIndexChanging"
        Me.__BuildControl__control178(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 41840, 1074, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlMainPanel builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl As Global.Telerik.Web.UI.RadAjaxPanel
        __ctrl = New Global.Telerik.Web.UI.RadAjaxPanel
        ' The page's main AJAX panel, stored in MainPanel; the form builder adds it between
        ' RadAjaxManager1 and the hidden SelectedIDs box.
        Me.MainPanel = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "MainPanel"
        Dim __ctrl1 As Global.System.Web.UI.LiteralControl
        Dim __ctrl2 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl3 As Global.System.Web.UI.LiteralControl
        Dim __ctrl4 As Global.Telerik.Web.UI.RadAutoCompleteBox
        Dim __ctrl5 As Global.System.Web.UI.LiteralControl
        Dim __ctrl6 As Global.Telerik.Web.UI.RadComboBox
        Dim __ctrl7 As Global.System.Web.UI.LiteralControl
        Dim __ctrl8 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl9 As Global.System.Web.UI.LiteralControl
        Dim __ctrl10 As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl11 As Global.System.Web.UI.LiteralControl
        Dim __ctrl12 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl13 As Global.System.Web.UI.LiteralControl
        Dim __ctrl14 As Global.Telerik.Web.UI.RadDateTimePicker
        Dim __ctrl15 As Global.System.Web.UI.LiteralControl
        Dim __ctrl16 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl17 As Global.System.Web.UI.LiteralControl
        Dim __ctrl18 As Global.System.Web.UI.WebControls.Label
        Dim __ctrl19 As Global.System.Web.UI.LiteralControl
        Dim __ctrl20 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl21 As Global.System.Web.UI.LiteralControl
        Dim __ctrl22 As Global.System.Web.UI.WebControls.Label
        Dim __ctrl23 As Global.System.Web.UI.LiteralControl
        Dim __ctrl24 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl25 As Global.System.Web.UI.LiteralControl
        Dim __ctrl26 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl27 As Global.System.Web.UI.LiteralControl
        Dim __ctrl28 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl29 As Global.System.Web.UI.LiteralControl
        Dim __ctrl30 As Global.Telerik.Web.UI.RadAjaxPanel
        Dim __ctrl31 As Global.System.Web.UI.LiteralControl
        Dim __ctrl32 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl33 As Global.System.Web.UI.LiteralControl
        Dim __ctrl34 As Global.System.Web.UI.WebControls.Image
        Dim __ctrl35 As Global.System.Web.UI.LiteralControl
        Dim __ctrl36 As Global.Telerik.Web.UI.RadGrid
        Dim __ctrl37 As Global.System.Web.UI.LiteralControl
        Dim __ctrl38 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl39 As Global.System.Web.UI.LiteralControl
        Dim __ctrl40 As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl41 As Global.System.Web.UI.LiteralControl
        Dim __ctrl42 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim __ctrl43 As Global.System.Web.UI.LiteralControl
        Dim __parser As Global.System.Web.UI.IParserAccessor
        ' The panel fills 100% of its container in both width and height.
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100, Global.System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.Height = New Global.System.Web.UI.WebControls.Unit(100, Global.System.Web.UI.WebControls.UnitType.Percentage)
        __ctrl.CssClass = "mainPanel"
        ' Forty-three children are added, literal fragments alternating with controls, and this is
        ' their render order. The literals open and close divs across several entries, so moving
        ' or removing a control means keeping its neighbouring fragments balanced.
        __ctrl1 = Me.__BuildControl__control20()
        __parser = __ctrl
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControlImage2()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control21()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControlUserAccounts()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControl__control24()
        __parser.AddParsedSubObject(__ctrl5)
        __ctrl6 = Me.__BuildControlSites()
        __parser.AddParsedSubObject(__ctrl6)
        __ctrl7 = Me.__BuildControl__control25()
        __parser.AddParsedSubObject(__ctrl7)
        __ctrl8 = Me.__BuildControlSearchButton()
        __parser.AddParsedSubObject(__ctrl8)
        __ctrl9 = Me.__BuildControl__control27()
        __parser.AddParsedSubObject(__ctrl9)
        __ctrl10 = Me.__BuildControlUserOptions()
        __parser.AddParsedSubObject(__ctrl10)
        __ctrl11 = Me.__BuildControl__control31()
        __parser.AddParsedSubObject(__ctrl11)
        __ctrl12 = Me.__BuildControlSearchLoadingImage()
        __parser.AddParsedSubObject(__ctrl12)
        __ctrl13 = Me.__BuildControl__control32()
        __parser.AddParsedSubObject(__ctrl13)
        __ctrl14 = Me.__BuildControlRadDatePicker1()
        __parser.AddParsedSubObject(__ctrl14)
        __ctrl15 = Me.__BuildControl__control34()
        __parser.AddParsedSubObject(__ctrl15)
        __ctrl16 = Me.__BuildControlNowButton()
        __parser.AddParsedSubObject(__ctrl16)
        __ctrl17 = Me.__BuildControl__control36()
        __parser.AddParsedSubObject(__ctrl17)
        __ctrl18 = Me.__BuildControlSelectedRecordCount()
        __parser.AddParsedSubObject(__ctrl18)
        __ctrl19 = Me.__BuildControl__control37()
        __parser.AddParsedSubObject(__ctrl19)
        __ctrl20 = Me.__BuildControlAddSelectedRecordsButton()
        __parser.AddParsedSubObject(__ctrl20)
        __ctrl21 = Me.__BuildControl__control39()
        __parser.AddParsedSubObject(__ctrl21)
        __ctrl22 = Me.__BuildControlTotalRecordsLabel()
        __parser.AddParsedSubObject(__ctrl22)
        __ctrl23 = Me.__BuildControl__control40()
        __parser.AddParsedSubObject(__ctrl23)
        __ctrl24 = Me.__BuildControlAddAllRecordsButton()
        __parser.AddParsedSubObject(__ctrl24)
        __ctrl25 = Me.__BuildControl__control42()
        __parser.AddParsedSubObject(__ctrl25)
        __ctrl26 = Me.__BuildControlSearchLoadingImage2()
        __parser.AddParsedSubObject(__ctrl26)
        __ctrl27 = Me.__BuildControl__control43()
        __parser.AddParsedSubObject(__ctrl27)
        __ctrl28 = Me.__BuildControlImage3()
        __parser.AddParsedSubObject(__ctrl28)
        __ctrl29 = Me.__BuildControl__control44()
        __parser.AddParsedSubObject(__ctrl29)
        ' The PasswordsPanel AJAX panel sits inside MainPanel, after the search controls and
        ' before the grid-actions block.
        __ctrl30 = Me.__BuildControlPasswordsPanel()
        __parser.AddParsedSubObject(__ctrl30)
        __ctrl31 = Me.__BuildControl__control105()
        __parser.AddParsedSubObject(__ctrl31)
        ' GridActions goes between the fragment that opens the 8px div and the one that closes it
        ' and opens the title div.
        __ctrl32 = Me.__BuildControlGridActions()
        __parser.AddParsedSubObject(__ctrl32)
        __ctrl33 = Me.__BuildControl__control116()
        __parser.AddParsedSubObject(__ctrl33)
        __ctrl34 = Me.__BuildControlImage1()
        __parser.AddParsedSubObject(__ctrl34)
        __ctrl35 = Me.__BuildControl__control117()
        __parser.AddParsedSubObject(__ctrl35)
        ' The queue grid follows the Password Reset Queue heading.
        __ctrl36 = Me.__BuildControlRadGrid2()
        __parser.AddParsedSubObject(__ctrl36)
        __ctrl37 = Me.__BuildControl__control172()
        __parser.AddParsedSubObject(__ctrl37)
        ' Refresh link, separator, delete-all link, separator, then Div1: all inside the div
        ' opened by __BuildControl__control172.
        __ctrl38 = Me.__BuildControlRefreshQueuedResetsButton()
        __parser.AddParsedSubObject(__ctrl38)
        __ctrl39 = Me.__BuildControl__control174()
        __parser.AddParsedSubObject(__ctrl39)
        __ctrl40 = Me.__BuildControlDeleteQueuedRecordsButton()
        __parser.AddParsedSubObject(__ctrl40)
        __ctrl41 = Me.__BuildControl__control176()
        __parser.AddParsedSubObject(__ctrl41)
        __ctrl42 = Me.__BuildControlDiv1()
        __parser.AddParsedSubObject(__ctrl42)
        ' The last fragment closes the div opened by __BuildControl__control172 and two more.
        __ctrl43 = Me.__BuildControl__control187()
        __parser.AddParsedSubObject(__ctrl43)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 7845, 35196, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control187 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control187() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Three closing div tags: the first ends the 8px div around the queue links.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "                </div>" & vbCrLf & "            ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 42926, 92, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control188 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control188() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Closes one more div after MainPanel, before the hidden SelectedIDs box.
        __ctrl = New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 43041, 29, True})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControlSelectedIDs builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlSelectedIDs() As Global.System.Web.UI.WebControls.TextBox
        Dim __ctrl As Global.System.Web.UI.WebControls.TextBox
        __ctrl = New Global.System.Web.UI.WebControls.TextBox
        Me.SelectedIDs = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me.Page)
        __ctrl.ID = "SelectedIDs"
        ' Hidden with display none rather than Visible False, so the box is still rendered and its
        ' value is still posted with the form.
        __ctrl.Attributes("style") = "display: none;"
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 43070, 82, False})
        Return __ctrl
    End Function

    '''<summary>
    '''__BuildControl__control189 builder method.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control189() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl
        ' Final whitespace inside the form, after SelectedIDs.
        __ctrl = New Global.System.Web.UI.LiteralControl("  " & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 43152, 8, True})
        Return __ctrl
    End Function

End Class
End Namespace
