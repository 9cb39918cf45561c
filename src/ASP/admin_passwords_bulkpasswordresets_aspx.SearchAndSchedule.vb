Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    ''' <summary>
    ''' Creates the site picker, stores it in the page's Sites field, then configures it. The skin
    ''' is applied before the explicit property assignments below, so those assignments win over any
    ''' matching values from the page's style sheet theme.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSites() As Global.Telerik.Web.UI.RadComboBox
        Dim __ctrl As Global.Telerik.Web.UI.RadComboBox

        __ctrl = New Global.Telerik.Web.UI.RadComboBox()

        ' The field is assigned before any property is set, so the field and the control tree
        ' share this one instance.
        Me.Sites = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Sites"
        __ctrl.Skin = "Metro"
        ' The "!" suffix makes the width a Single literal, as Unit expects. The closed box is 225
        ' px wide, and the drop-down list below opens to 334 px, so long site names have more
        ' room.
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(225.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.MaxHeight = New Global.System.Web.UI.WebControls.Unit(300.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.DropDownWidth = New Global.System.Web.UI.WebControls.Unit(334.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.NoWrap = true
        ' With AutoPostBack each change of selection posts the page back at once. CausesValidation
        ' is false, so that postback runs no validators on the page.
        __ctrl.AutoPostBack = true
        __ctrl.CausesValidation = false
        ' Typing narrows the list to items that contain the typed text anywhere. Because custom
        ' text is refused, the value that posts back is always one of the listed items.
        __ctrl.Filter = Global.Telerik.Web.UI.RadComboBoxFilter.Contains
        __ctrl.AllowCustomText = false
        __ctrl.MarkFirstMatch = false

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 10835, 463, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Plain HTML text that closes one table cell and opens two more. It is not balanced markup on
    ''' its own, so its place among the page's controls decides the layout.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control25() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                        <td style=""width: 10px; vertical-align: top;""></td>" & vbCrLf &
            "                                                        <td>" & vbCrLf &
            "                                                            <br />" & vbCrLf &
            "                                                            "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11298, 364, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Text for the Search link. It is handed to the link as a parsed child below rather than
    ''' assigned to Text.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control26() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "Search"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11763, 6, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Search link and publishes it through the SearchButton field. OnClientClick does
    ''' not return a value, so SearchClicked runs in the browser and the normal postback still
    ''' follows.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSearchButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton

        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()

        Me.SearchButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchButton"
        __ctrl.CssClass = "stLink2"
        __ctrl.OnClientClick = "SearchClicked();"

        Dim ctrl1 As Global.System.Web.UI.LiteralControl

        ctrl1 = Me.__BuildControl__control26()

        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        ' When a LinkButton has no child controls, a parsed LiteralControl becomes its Text, so
        ' the link renders as "Search".
        __parser.AddParsedSubObject(ctrl1)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11662, 124, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the search-criteria table and opens a new one-row table whose first cell holds the
    ''' user-options radio list.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control27() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                    </tr>" & vbCrLf &
            "                                                </table>" & vbCrLf &
            "                                                <table style=""padding: 0px; border: 0px;"">" & vbCrLf &
            "                                                    <tr>" & vbCrLf &
            "                                                        <td>" & vbCrLf &
            "                                                            "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 11786, 454, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' First option, pre-selected, so a page that is first shown searches for recommended resets
    ''' unless the user changes it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control29() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem

        __ctrl = New Global.System.Web.UI.WebControls.ListItem()

        ' The value is the string "True", not a Boolean. Server code that reads the selection gets
        ' text and has to compare or parse it.
        __ctrl.Value = "True"
        __ctrl.Selected = true
        __ctrl.Text = "Recommended resets based on historical user activity"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Second option. Its value, "False", is the counterpart of the recommended option's "True".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control30() As Global.System.Web.UI.WebControls.ListItem
        Dim __ctrl As Global.System.Web.UI.WebControls.ListItem

        __ctrl = New Global.System.Web.UI.WebControls.ListItem()

        __ctrl.Value = "False"
        __ctrl.Text = "All passwords the user has access to"

        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the given item collection in a fixed order: index 0 is the recommended-resets option
    ''' and index 1 is the all-passwords option. Code that selects by index depends on this order.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control28(ByVal __ctrl As Global.System.Web.UI.WebControls.ListItemCollection)

        Dim listItem1 As Global.System.Web.UI.WebControls.ListItem

        listItem1 = Me.__BuildControl__control29()

        __ctrl.Add(listItem1)

        Dim listItem2 As Global.System.Web.UI.WebControls.ListItem

        listItem2 = Me.__BuildControl__control30()

        __ctrl.Add(listItem2)

    End Sub

    ''' <summary>
    ''' Builds the two-choice radio list and stores it in the UserOptions field. The items are added
    ''' after the other properties are set, through the collection filler above.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUserOptions() As Global.System.Web.UI.WebControls.RadioButtonList
        Dim __ctrl As Global.System.Web.UI.WebControls.RadioButtonList

        __ctrl = New Global.System.Web.UI.WebControls.RadioButtonList()

        Me.UserOptions = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "UserOptions"
        ' Horizontal repeat places both choices on one line inside the table cell.
        __ctrl.RepeatDirection = Global.System.Web.UI.WebControls.RepeatDirection.Horizontal
        ' The style goes in as a raw attribute through IAttributeAccessor and renders unchanged on
        ' the list's outer element. The negative margin pulls the list 5 px to the left.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-left: -5px;")
        Me.__BuildControl__control28(__ctrl.Items)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12240, 515, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Ends the radio-list cell and opens the cell that holds the first loading image.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control31() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                        <td>"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12755, 125, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the first progress image and keeps it in the SearchLoadingImage field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSearchLoadingImage() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image()

        Me.SearchLoadingImage = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchLoadingImage"
        __ctrl.ImageUrl = "~/images/progress.gif"
        __ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        ' The image is hidden with CSS rather than with Visible = False. The img element is
        ' therefore still sent to the browser and can be shown there without a postback.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none; padding-top: 5px; padding-left: 5px;")

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 12880, 167, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Large static block that closes the search fieldset. It then starts the "Reset Schedule"
    ''' fieldset, opening the table cell that holds the date-time picker under the "Schedule At"
    ''' heading.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control32() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "</td>" & vbCrLf &
            "                                                    </tr>" & vbCrLf &
            "                                                </table>        " & vbCrLf &
            "                                            </div>" & vbCrLf &
            "                                        </fieldset>" & vbCrLf &
            "                                    </td>" & vbCrLf &
            "                                    <td style=""vertical-align: top; width: 10px;"">&nbsp;</td>" & vbCrLf &
            "                                    <td style=""vertical-align: top; width: 500px"">" & vbCrLf &
            "                                        <fieldset>" & vbCrLf &
            "                                            <legend>Reset Schedule</legend>" & vbCrLf &
            "                                            <div style=""padding-top: 15px; padding-left: 5px; height: 83px;"">" & vbCrLf & vbCrLf &
            "                                                   <table>" & vbCrLf &
            "                                                    <tr>" & vbCrLf &
            "                                                        <td style=""vertical-align: top; width: 100px;"">" & vbCrLf &
            "                                                            <div style=""padding-bottom: 3px; font-weight: bold;"">Schedule At</div>" & vbCrLf &
            "                                                            "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 13047, 1116, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Receives the picker's existing DateInput child and only sets its ID, so no second input
    ''' control is created.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control33(ByVal __ctrl As Global.Telerik.Web.UI.RadDateInput)

        __ctrl.ID = "DateInput1"

    End Sub

    ''' <summary>
    ''' Builds the schedule picker and stores it in the RadDatePicker1 field. Despite the field
    ''' name, the instance is a RadDateTimePicker, so both a date and a time are picked.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlRadDatePicker1() As Global.Telerik.Web.UI.RadDateTimePicker
        Dim __ctrl As Global.Telerik.Web.UI.RadDateTimePicker

        __ctrl = New Global.Telerik.Web.UI.RadDateTimePicker()

        Me.RadDatePicker1 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "RadDatePicker1"
        __ctrl.Width = New Global.System.Web.UI.WebControls.Unit(200.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Skin = "Metro"

        Dim ctrl1 As Global.Telerik.Web.UI.RadDateInput

        ' DateInput is read from the picker itself. The ID is then assigned to that same object,
        ' so it keeps its place in the picker's own structure.
        ctrl1 = __ctrl.DateInput

        Me.__BuildControl__control33(ctrl1)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14163, 299, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the picker cell and opens a bottom-aligned cell, so the Now link lines up with the
    ''' bottom of the picker rather than its top.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control34() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "                                                            " & vbCrLf &
            "                                                         </td>" & vbCrLf &
            "                                                        <td style=""vertical-align: bottom;"">"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14462, 218, true)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control35() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "Now"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14745, 3, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the Now link and keeps it in the NowButton field. It has no OnClientClick, so a click
    ''' always goes straight to a server postback with no browser-side check.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlNowButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton

        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()

        Me.NowButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "NowButton"
        __ctrl.CssClass = "stLink2"

        Dim ctrl1 As Global.System.Web.UI.LiteralControl

        ' The literal "Now" becomes the link's Text through AddParsedSubObject, in the same way as
        ' the Search link.
        ctrl1 = Me.__BuildControl__control35()

        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(ctrl1)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14680, 85, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Adds a 2 px spacer cell and opens a top-aligned cell whose bold div holds the
    ''' selected-record count.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control36() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "</td>" & vbCrLf &
            "                                                        <td style=""width: 2px; vertical-align: top;""></td>" & vbCrLf &
            "                                                        <td style=""vertical-align: top;"">" & vbCrLf &
            "                                                            <div style=""padding-bottom: 8px; font-weight: bold;"">"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 14765, 319, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Label for the count of selected rows, kept in the SelectedRecordCount field. Its text starts
    ''' at "Selected Records: 0", and that is what shows until something else rewrites it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSelectedRecordCount() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label()

        Me.SelectedRecordCount = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SelectedRecordCount"
        __ctrl.Text = "Selected Records: 0"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15084, 90, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the bold count div. The queue link for selected records follows it in the same cell.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control37() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "</div>" & vbCrLf &
            "                                                            "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15174, 68, true)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control38() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "Add Selected Records to Queue"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15371, 29, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the link that queues the selected rows and keeps it in the AddSelectedRecordsButton
    ''' field. Because the click script returns the result of confirmSelectedRecords, a false result
    ''' cancels the postback and nothing reaches the server.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAddSelectedRecordsButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton

        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()

        Me.AddSelectedRecordsButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "AddSelectedRecordsButton"
        __ctrl.CssClass = "stLink2"
        __ctrl.OnClientClick = "return confirmSelectedRecords();"

        Dim ctrl1 As Global.System.Web.UI.LiteralControl

        ' The literal "Add Selected Records to Queue" is taken as the link's Text.
        ctrl1 = Me.__BuildControl__control38()

        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(ctrl1)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15242, 175, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Same spacer-and-bold-div pattern as the selected-count cell, this time opening the cell for
    ''' the total-record count.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control39() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                        <td style=""width: 2px; vertical-align: top;""></td>" & vbCrLf &
            "                                                        <td style=""vertical-align: top;"">" & vbCrLf &
            "                                                            <div style=""padding-bottom: 8px; font-weight: bold;"">"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15417, 377, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Label for the total number of rows, kept in the TotalRecordsLabel field. Its text starts at
    ''' "Total Records: 0".
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlTotalRecordsLabel() As Global.System.Web.UI.WebControls.Label
        Dim __ctrl As Global.System.Web.UI.WebControls.Label

        __ctrl = New Global.System.Web.UI.WebControls.Label()

        Me.TotalRecordsLabel = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "TotalRecordsLabel"
        __ctrl.Text = "Total Records: 0"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15794, 85, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the total-count div. The all-records link follows it in the same cell.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control40() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "</div>" & vbCrLf &
            "                                                            "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15879, 68, true)

        Return __ctrl
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control41() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "Add All Records to Queue"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 16066, 24, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Builds the link that queues every row and keeps it in the AddAllRecordsButton field. As with
    ''' the selected-records link, a false return from confirmAllRecords stops the postback.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlAddAllRecordsButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim __ctrl As Global.System.Web.UI.WebControls.LinkButton

        __ctrl = New Global.System.Web.UI.WebControls.LinkButton()

        Me.AddAllRecordsButton = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "AddAllRecordsButton"
        __ctrl.CssClass = "stLink2"
        __ctrl.OnClientClick = "return confirmAllRecords();"

        Dim ctrl1 As Global.System.Web.UI.LiteralControl

        ctrl1 = Me.__BuildControl__control41()

        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(ctrl1)

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 15947, 160, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Ends the schedule table and starts a second row of static text. The text tells the user that
    ''' internal sites start within a minute and remote sites at the next agent poll. It then opens
    ''' the cell that holds the second loading image.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control42() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                    </tr>                                                  " & vbCrLf &
            "                                                </table>" & vbCrLf &
            "                                                <table style=""padding-top: 6px; border: 0px;"">" & vbCrLf &
            "                                                    <tr>" & vbCrLf &
            "                                                        <td>" & vbCrLf &
            "                                                            Internal Sites will start processing within a minute, and Remote Sites during the next agent poll." & vbCrLf &
            "                                                        </td>" & vbCrLf &
            "                                                        <td>"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 16107, 731, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Second progress image with its own ID and field, SearchLoadingImage2. Like the first, it
    ''' starts hidden by inline CSS but is still rendered to the browser.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlSearchLoadingImage2() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image()

        Me.SearchLoadingImage2 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "SearchLoadingImage2"
        __ctrl.ImageUrl = "~/images/progress.gif"
        __ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none; padding-top: 5px; padding-left: 5px;")

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 16838, 168, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Closes the schedule fieldset and the outer layout table and div. It then opens the "title"
    ''' div that heads the search-results section.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control43() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "</td>" & vbCrLf &
            "                                                    </tr>" & vbCrLf &
            "                                                </table>  " & vbCrLf &
            "                                            </div>" & vbCrLf &
            "                                        </fieldset>" & vbCrLf &
            "                                    </td>" & vbCrLf &
            "                                </tr>" & vbCrLf &
            "                            </table>" & vbCrLf &
            "                        </div>" & vbCrLf & vbCrLf &
            "                        <br />" & vbCrLf & vbCrLf &
            "                        <div class=""title"">"

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 17006, 462, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Search icon shown at the start of the results heading, kept in the Image3 field.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlImage3() As Global.System.Web.UI.WebControls.Image
        Dim __ctrl As Global.System.Web.UI.WebControls.Image

        __ctrl = New Global.System.Web.UI.WebControls.Image()

        Me.Image3 = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Image3"
        __ctrl.ImageUrl = "~/images/black-search-16.png"
        __ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 17468, 102, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Finishes the heading: two non-breaking spaces separate the icon from the "Search Results"
    ''' text.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control44() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = "&nbsp;&nbsp;Search Results</div>" & vbCrLf &
            "                        "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 17570, 58, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Whitespace text that sits between the results heading and whatever control follows it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control45() As Global.System.Web.UI.LiteralControl
        Dim __ctrl As Global.System.Web.UI.LiteralControl

        __ctrl = New Global.System.Web.UI.LiteralControl()

        __ctrl.Text = vbCrLf &
            "                        "

        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 17685, 26, true)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Checkbox column for selecting grid rows in the browser. The header and the cells are both
    ''' fixed at 30 px and centred, so the header checkbox lines up with the row checkboxes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control48() As Global.Telerik.Web.UI.GridClientSelectColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridClientSelectColumn

        __ctrl = New Global.Telerik.Web.UI.GridClientSelectColumn()

        __ctrl.UniqueName = "ClientSelectColumn"
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(30.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.ItemStyle.Width = New Global.System.Web.UI.WebControls.Unit(30.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.Display = true

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal with one static part and one data-bound part. When rendered it writes static string
    ''' 0 (a line break and indentation) and then bound string 0 (the row's PasswordID).
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control51() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl.TemplateControl = Me

        __ctrl.SetStaticString(0, vbCrLf & "                                            ")
        ' The bound part is filled only when this control's DataBinding event runs, that is, when
        ' its grid row is data-bound. Before that it renders only the static part.
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control51
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 18925, 69, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Runs once for each row that binds the PasswordID template. Me.Eval reads the current data
    ''' item that the binding in progress has exposed, so each row shows its own record's ID.
    ''' </summary>
    Public Sub __DataBind__control51(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' Convert.ToString with CurrentCulture gives an Integer such as 1234 as "1234". A DBNull
        ' value becomes an empty string, so the cell renders blank instead of throwing.
        __ctrl.SetDataBoundString(0, Global.System.Convert.ToString(Me.Eval("PasswordID"), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template build method. It is invoked each time a grid row instantiates the item template,
    ''' and it adds a fresh PasswordID literal into that row's cell container, so rows never share a
    ''' literal instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control50(ByVal __ctrl As Global.System.Web.UI.Control)

        Dim databoundliteralcontrol1 As Global.System.Web.UI.DataBoundLiteralControl

        databoundliteralcontrol1 = Me.__BuildControl__control51()

        Dim __parser As Global.System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(databoundliteralcontrol1)

    End Sub

    ''' <summary>
    ''' Receives the PasswordID column's ItemStyle and sets nothing on it. The centre alignment
    ''' already assigned by the caller stays in effect.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control52(ByVal __ctrl As Global.System.Web.UI.WebControls.TableItemStyle)

    End Sub

    ''' <summary>
    ''' Builds the PasswordID column. Passing Nothing as the extract-values method makes the
    ''' template one-way: values are shown but not read back from the cells.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control49() As Global.Telerik.Web.UI.GridTemplateColumn
        Dim __ctrl As Global.Telerik.Web.UI.GridTemplateColumn

        __ctrl = New Global.Telerik.Web.UI.GridTemplateColumn()

        __ctrl.ItemTemplate = New Global.System.Web.UI.CompiledBindableTemplateBuilder(New Global.System.Web.UI.BuildTemplateMethod(AddressOf Me.__BuildControl__control50), Nothing)
        ' DataField, UniqueName and SortExpression all use "PasswordID". The column can therefore
        ' be found by that name, and sorting on it sorts by that field.
        __ctrl.DataField = "PasswordID"
        __ctrl.UniqueName = "PasswordID"
        __ctrl.SortExpression = "PasswordID"
        __ctrl.HeaderText = "PasswordID"
        ' Declares the column's data type to the grid as Integer.
        __ctrl.DataType = GetType(Integer)
        __ctrl.HeaderStyle.Width = New Global.System.Web.UI.WebControls.Unit(50.0!, Global.System.Web.UI.WebControls.UnitType.Pixel)
        __ctrl.HeaderStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.ItemStyle.HorizontalAlign = Global.System.Web.UI.WebControls.HorizontalAlign.Center
        __ctrl.Visible = true
        Me.__BuildControl__control52(__ctrl.ItemStyle)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Literal for the Title column. Unlike the PasswordID literal it has no static string set, so
    ''' it renders only the bound title text.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control55() As Global.System.Web.UI.DataBoundLiteralControl
        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = New Global.System.Web.UI.DataBoundLiteralControl(1, 1)

        __ctrl.TemplateControl = Me
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control55
        Me.__PageInspector_SetTraceData(__ctrl, Nothing, 19420, 53, false)

        Return __ctrl
    End Function

    ''' <summary>
    ''' Fills the row's title when the row binds, using the same Eval lookup against the current
    ''' data item as the PasswordID handler.
    ''' </summary>
    Public Sub __DataBind__control55(ByVal sender As Object, ByVal e As Global.System.EventArgs)

        Dim __ctrl As Global.System.Web.UI.DataBoundLiteralControl

        __ctrl = CType(sender, Global.System.Web.UI.DataBoundLiteralControl)

        Dim Container As Global.Telerik.Web.UI.GridItem
        Container = CType(__ctrl.BindingContainer, Global.Telerik.Web.UI.GridItem)
        ' The title is HTML-encoded before it is placed in the literal, so a title such as
        ' "<b>x</b>" shows as that literal text ("&lt;b&gt;x&lt;/b&gt;" in the markup) instead of
        ' becoming markup. A DBNull title gives an empty string.
        __ctrl.SetDataBoundString(0, Global.System.Convert.ToString(Global.System.Web.HttpUtility.HtmlEncode(Me.Eval("Title").ToString()), Global.System.Globalization.CultureInfo.CurrentCulture))
    End Sub

End Class
End Namespace
