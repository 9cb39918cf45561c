' Code-behind for an admin page that finds password records and queues them for a bulk password
' reset. Page_Load checks the security-admin role, binds the user autocomplete, and on first load
' fills the site list, date picker culture and saved grid layouts. Searches go through the same
' branch in three places: all records for a site when no user is picked, otherwise records tied to
' the first chosen user. RadGrid1 shows the search results and RadGrid2 shows the reset queue.
' Every add or delete action reloads RadGrid2 so that the queue on screen matches what was stored.
Imports System.Globalization
Imports System.Web.UI
Imports Telerik.Web.UI

Partial Public Class admin_passwords_bulkpasswordresets
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A postback is refused before any data is bound if the current user lacks the "PS
        ' Password Lists" security-admin role, so an event handler never runs for a non-admin.
        If Me.Page.IsPostBack AndAlso Not Passwordstate.SecurityAdmin.QueryIfSecurityAdminRole("PS Password Lists") Then
            Response.Redirect("/error/nonsecurityadmin.aspx", True)
        End If

        ' The autocomplete source is set before the first-load branch, so it is present on every
        ' request, postbacks included.
        UserAccounts.DataSource = Passwordstate.User.QueryAllUsers()
        UserAccounts.Filter = RadAutoCompleteFilter.Contains
        UserAccounts.DataTextField = "DisplayName"
        UserAccounts.DataValueField = "UserID"

        If Not Me.Page.IsPostBack Then

            Passwordstate.Common.QuerySessionStatus(Me.Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()

            Passwordstate.GridSetting.LoadGridSettings("BulkResets", CStr(Session("ScreenResolution")), RadGrid1)
            Passwordstate.GridSetting.LoadGridSettings("BulkResetsQueue", CStr(Session("ScreenResolution")), RadGrid2)

            ' On the first load the role check runs only after the session status and the grid
            ' layouts are loaded.
            If Not Passwordstate.SecurityAdmin.QueryIfSecurityAdminRole("PS Password Lists") Then
                Response.Redirect("/error/nonsecurityadmin.aspx", True)
            End If

            QuerySites()

            RadDatePicker1.SelectedDate = Passwordstate.Common.GetCurrentDateTime()

            ' A non-empty user culture takes priority, and the session's default culture is used
            ' otherwise; the same rule formats the queue's QueuedAt column.
            If Session("UserCultureInfo").ToString() <> "" Then
                Dim UserCulture As New CultureInfo(Session("UserCultureInfo").ToString())
                RadDatePicker1.Culture = UserCulture
            Else
                Dim DefaultCulture As New CultureInfo(Session("CultureInfo").ToString())
                RadDatePicker1.Culture = DefaultCulture
            End If

            ' The user option list stays disabled until a user entry is added to the autocomplete.
            UserOptions.Enabled = False

            ' When the session marks a passive node, the layout combos and the delete-all button
            ' are disabled, and the button's client click returns false so it cannot post back.
            If Session("PassiveNode") = True Then
                GridActionsComboBox1.Enabled = False
                GridActionsComboBox2.Enabled = False
                DeleteQueuedRecordsButton.Enabled = False
                DeleteQueuedRecordsButton.Attributes("OnClick") = "return false;"
                DeleteQueuedRecordsButton.CssClass = "stLink_Disabled"
            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the site dropdown. It passes a one-element array holding an empty string as the site
    ''' ID list, then appends each returned row in order and puts the two fixed entries at the top.
    ''' </summary>
    Public Sub QuerySites()

        ' This code is used to ensure that any Site that doesn't have a SiteID, but is used by a Host or Password Record is always listed in the Active Sites DropDownList
        Dim SiteIDList As String() = {""}

        Dim DT As DataTable = Passwordstate.SiteLocation.QuerySiteLocations(SiteIDList)

        Dim i As Int32 = 0
        For Each dr As DataRow In DT.Rows
            Dim newSiteItem As New RadComboBoxItem()
            newSiteItem.Text = dr("SiteLocation").ToString()
            newSiteItem.Value = CStr(dr("SiteID"))
            ' Inserting at a running index keeps the query's row order.
            Me.Sites.Items.Insert(i, newSiteItem)
            i = i + 1
        Next

        Dim allRecordsItem As New RadComboBoxItem()
        allRecordsItem.Text = "-- All Site Locations --"
        allRecordsItem.Value = ""
        allRecordsItem.Selected = True
        ' These two inserts run after the loop, so they end up at the top. For example, sites A
        ' and B give the order: All Site Locations, Internal, A, B.
        Me.Sites.Items.Insert(0, allRecordsItem)

        Dim InternalItem As New RadComboBoxItem()
        InternalItem.Text = "Internal"
        InternalItem.Value = "0"
        Me.Sites.Items.Insert(1, InternalItem)

        Me.Sites.DataBind()

        DT.Dispose()
    End Sub

    Private Sub NowButton_Click(sender As Object, e As EventArgs) Handles NowButton.Click
        RadDatePicker1.SelectedDate = Passwordstate.Common.GetCurrentDateTime()
    End Sub

    Protected Sub RadMenu1_ItemClick(sender As Object, e As Telerik.Web.UI.RadMenuEventArgs)
        Dim EventData As String = e.Item.Value.ToString()
        ' The menu item value holds fields separated by "¿", and the second field is the queue
        ' record ID. For example, "x¿42" deletes queue entry 42.
        Dim CommandArg As String() = EventData.Split(New Char() {"¿"c})

        Select Case e.Item.Text

            Case "Delete From Queue"
                Passwordstate.ResetTask.DeleteFromQueue(CInt(CommandArg(1)))
                RadGrid2.Rebind()

        End Select

    End Sub

    Protected Sub RadGrid2_NeedDataSource(ByVal sender As Object, ByVal e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid2.NeedDataSource
        QueryResetTasksQueue()
    End Sub

    ''' <summary>
    ''' Binds the queued reset tasks, passing an empty string as the filter. It also builds the
    ''' QueuedAt format from the chosen culture's short date and long time patterns; with en-US this
    ''' gives "{0:M/d/yyyy h:mm:ss tt}".
    ''' </summary>
    Public Sub QueryResetTasksQueue()
        RadGrid2.DataSource = Passwordstate.ResetTask.QueryQueuedResetTasks("")

        Dim Column = CType(RadGrid2.Columns.FindByUniqueName("QueuedAt"), GridBoundColumn)
        If Session("UserCultureInfo").ToString() <> "" Then
            Dim dfi As DateTimeFormatInfo = New CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat
            Column.DataFormatString = "{0:" & dfi.ShortDatePattern & " " & dfi.LongTimePattern & "}"
        Else
            Dim dfi As DateTimeFormatInfo = New CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat
            Column.DataFormatString = "{0:" & dfi.ShortDatePattern & " " & dfi.LongTimePattern & "}"
        End If
    End Sub

    Private Sub RadGrid1_NeedDataSource(sender As Object, e As Telerik.Web.UI.GridNeedDataSourceEventArgs) Handles RadGrid1.NeedDataSource

        Dim DT As DataTable

        ' The same search as SearchButton_Click, so a rebind, sort or page keeps the chosen user.
        If Me.UserAccounts.Entries.Count = 0 Then
            ' An empty site value here means every site, because the "All Site Locations" entry
            ' has the value "".
            DT = Passwordstate.Password.QueryPasswords_AdminBulkReset("", "", Me.Sites.SelectedValue)
        Else
            ' Only the first autocomplete entry is searched, even if more entries are present.
            DT = Passwordstate.User.QueryLastAccessedVSUpdated(Me.UserAccounts.Entries(0).Value.ToString(), Me.UserOptions.SelectedValue, True, Me.Sites.SelectedValue)
        End If

        RadGrid1.DataSource = DT
        ' The total shows the row count of the whole result, not of the current page.
        Me.TotalRecordsLabel.Text = "Total Records: " & CStr(DT.Rows.Count)
        DT.Dispose()
    End Sub

    ''' <summary>
    ''' Picking a user enables the user option list that the user-based search reads; removing the
    ''' entry disables it again.
    ''' </summary>
    Private Sub UserAccounts_EntryAdded(sender As Object, e As AutoCompleteEntryEventArgs) Handles UserAccounts.EntryAdded
        Me.UserOptions.Enabled = True
    End Sub

    Private Sub UserAccounts_EntryRemoved(sender As Object, e As AutoCompleteEntryEventArgs) Handles UserAccounts.EntryRemoved
        Me.UserOptions.Enabled = False
    End Sub

    Private Sub SearchButton_Click(sender As Object, e As EventArgs) Handles SearchButton.Click
        Dim DT As DataTable

        If Me.UserAccounts.Entries.Count = 0 Then
            ' Then the user has searched for everything possible
            DT = Passwordstate.Password.QueryPasswords_AdminBulkReset("", "", Me.Sites.SelectedValue)
        Else
            DT = Passwordstate.User.QueryLastAccessedVSUpdated(Me.UserAccounts.Entries(0).Value.ToString(), Me.UserOptions.SelectedValue, True, Me.Sites.SelectedValue)
        End If

        Me.RadGrid1.DataSource = DT
        Me.TotalRecordsLabel.Text = "Total Records: " & CStr(DT.Rows.Count)

        DT.Dispose()

        ' Rebind makes the grid redraw with the new search instead of waiting for a later request.
        Me.RadGrid1.Rebind()

    End Sub

    ''' <summary>
    ''' Three kinds of choice are handled. "0" turns paging off and saves 0 as the size. "Save"
    ''' keeps the current page size, for example 50, and saves that. Any other value must be
    ''' numeric, for example "25", and becomes the new page size. In each case the layout is saved
    ''' under "BulkResets" for the session's screen resolution, and the grid goes back to page one.
    ''' </summary>
    Protected Sub GridActionsComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox1.SelectedIndexChanged

        Dim SelectedPageSize As String = GridActionsComboBox1.SelectedValue

        If SelectedPageSize = "0" Then
            RadGrid1.AllowPaging = False

        ElseIf SelectedPageSize = "Save" Then
            SelectedPageSize = CStr(RadGrid1.PageSize)

        Else
            RadGrid1.AllowPaging = True
            RadGrid1.PageSize = CInt(SelectedPageSize)

        End If
        Passwordstate.GridSetting.SaveGridSettings("BulkResets", CStr(Session("ScreenResolution")), RadGrid1, CInt(SelectedPageSize))
        RadGrid1.CurrentPageIndex = 0
        RadGrid1.Rebind()

        ' The combo is set back to its prompt value, so choosing the same action again still
        ' raises SelectedIndexChanged.
        GridActionsComboBox1.SelectedValue = "Grid Layout Actions..."

        Dim RunClientJavaScript As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", RunClientJavaScript, True)

    End Sub

    ''' <summary>
    ''' Does the same as the first combo, but for the queue grid and its "BulkResetsQueue" settings
    ''' key.
    ''' </summary>
    Protected Sub GridActionsComboBox2_SelectedIndexChanged(ByVal sender As Object, ByVal e As Telerik.Web.UI.RadComboBoxSelectedIndexChangedEventArgs) Handles GridActionsComboBox2.SelectedIndexChanged

        Dim SelectedPageSize As String = GridActionsComboBox2.SelectedValue

        If SelectedPageSize = "0" Then
            RadGrid2.AllowPaging = False

        ElseIf SelectedPageSize = "Save" Then
            SelectedPageSize = CStr(RadGrid2.PageSize)

        Else
            RadGrid2.AllowPaging = True
            RadGrid2.PageSize = CInt(SelectedPageSize)

        End If
        Passwordstate.GridSetting.SaveGridSettings("BulkResetsQueue", CStr(Session("ScreenResolution")), RadGrid2, CInt(SelectedPageSize))
        RadGrid2.CurrentPageIndex = 0
        RadGrid2.Rebind()

        GridActionsComboBox2.SelectedValue = "Grid Layout Actions..."

        Dim RunClientJavaScript As String = "displayPopupMessage('Grid Settings Successfully Saved.');"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", RunClientJavaScript, True)

    End Sub

    Private Sub RefreshQueuedResetsButton_Click(sender As Object, e As EventArgs) Handles RefreshQueuedResetsButton.Click

        QueryResetTasksQueue()
        RadGrid2.Rebind()

    End Sub

    ''' <summary>
    ''' Clears the whole queue and reapplies the culture-based QueuedAt format before rebinding. It
    ''' then runs the client QueueEmptied script.
    ''' </summary>
    Private Sub DeleteQueuedRecordsButton_Click(sender As Object, e As EventArgs) Handles DeleteQueuedRecordsButton.Click
        Passwordstate.ResetTask.DeleteAllRecordsFromQueue()

        Dim Column = CType(RadGrid2.Columns.FindByUniqueName("QueuedAt"), GridBoundColumn)
        If Session("UserCultureInfo").ToString() <> "" Then
            Dim dfi As DateTimeFormatInfo = New CultureInfo(Session("UserCultureInfo").ToString(), False).DateTimeFormat
            Column.DataFormatString = "{0:" & dfi.ShortDatePattern & " " & dfi.LongTimePattern & "}"
        Else
            Dim dfi As DateTimeFormatInfo = New CultureInfo(Session("CultureInfo").ToString(), False).DateTimeFormat
            Column.DataFormatString = "{0:" & dfi.ShortDatePattern & " " & dfi.LongTimePattern & "}"
        End If

        RadGrid2.Rebind()

        Dim RunClientJavaScript As String = "QueueEmptied();"
        ScriptManager.RegisterStartupScript(Me, Me.GetType(), "runJavaScript", RunClientJavaScript, True)
    End Sub

    Private Sub AddSelectedRecordsButton_Click(sender As Object, e As EventArgs) Handles AddSelectedRecordsButton.Click

        If Me.SelectedIDs.Text <> "" Then

            ' The hidden field holds a comma-separated list of IDs with a trailing comma. For
            ' example, "12,15," becomes "12" and "15", and each is queued with the chosen date.
            Dim TrimmedIDs As String = Me.SelectedIDs.Text.TrimEnd(New Char() {","c})
            Dim SplitIDs As String() = TrimmedIDs.Split(New Char() {","c})

            For Each strID As String In SplitIDs
                Passwordstate.Password.QueuePasswordReset(strID, Me.RadDatePicker1.DbSelectedDate)
            Next

            QueryResetTasksQueue()
            RadGrid2.Rebind()

        Else
            ' An empty selection stops here, so nothing is queued and the queue grid is not
            ' rebound.
            RadAjaxManager1.Alert("You must first chose one or more Password Records to add the queue.")
        End If

    End Sub

    ''' <summary>
    ''' Runs the search again rather than reading the grid, so every row of the result is queued,
    ''' not only the visible page. Each row's PasswordID is queued with the picked date.
    ''' </summary>
    Private Sub AddAllRecordsButton_Click(sender As Object, e As EventArgs) Handles AddAllRecordsButton.Click

        Dim DT As DataTable

        If Me.UserAccounts.Entries.Count = 0 Then
            ' Then the user has searched for everything possible
            DT = Passwordstate.Password.QueryPasswords_AdminBulkReset("", "", Me.Sites.SelectedValue)
        Else
            DT = Passwordstate.User.QueryLastAccessedVSUpdated(Me.UserAccounts.Entries(0).Value.ToString(), Me.UserOptions.SelectedValue, True, Me.Sites.SelectedValue)
        End If

        For Each DR As DataRow In DT.Rows
            Passwordstate.Password.QueuePasswordReset(DR("PasswordID").ToString(), Me.RadDatePicker1.DbSelectedDate)
        Next

        QueryResetTasksQueue()
        RadGrid2.Rebind()

        DT.Dispose()

    End Sub

End Class
