' One test for each job of the page (see DESIGN.md, Jobs 1 to 15), through the page as the host runs it.
<Collection("Site")>
Public Class JobTests
    Private Shared ReadOnly UsCulture As New Globalization.CultureInfo("en-US")
    Private ReadOnly Site As Site

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this restores the shipped data file before
    ''' every test; tests in the same collection share one server and do not run in parallel.
    ''' </summary>
    Public Sub New(site As Site)
        Me.Site = site
        site.ResetData()
    End Sub

    <Fact>
    Public Sub Job01_OpeningShowsSitesUsersScheduleResultsQueueAndTheme()
        ' Each entry is a row in column order: queue entry 1 for password 4, queued at 9:05 AM on
        ' 1 March 2026. It is written before signing in so the first render already lists it.
        Site.Queue({1, 4, New Date(2026, 3, 1, 9, 5, 0)})
        Dim page = New Browser(Site).SignIn()

        ' SignIn follows redirects, so Url holds the path of the last request, and equality shows
        ' the sign-in ended on the page.
        Assert.Equal(Browser.PagePath, page.Url)
        ' The lazy match stops at the first closing select after the Sites list, so options of
        ' other lists are not counted; Singleline lets it cross lines.
        Dim sites = Regex.Match(page.Html, "<select[^>]*id=""Sites"".*?</select>", RegexOptions.Singleline).Value
        Assert.Equal({"-- All Site Locations --", "Internal", "London", "Sydney"}, Regex.Matches(sites, ">([^<]+)</option>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value.Trim()))
        ' The user names are read from a fixed 3000-character window after the list's id, which is
        ' taken to hold all five entries.
        Dim users = page.Html.Substring(page.Html.IndexOf("id=""UserAccounts"""), 3000)
        Assert.Equal({"Anna Brown", "John Smith", "Mary Jones", "Priya Kumar", "Tom Nguyen"}, Regex.Matches(users, "data-text=""([^""]+)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value))
        ' The picker holds the time of rendering, so the check allows two minutes before now
        ' instead of an exact value.
        Dim scheduled = Date.ParseExact(page.ValueOf("RadDatePicker1"), "M/d/yyyy h:mm:ss tt", UsCulture)
        Assert.InRange(scheduled, DateTime.Now.AddMinutes(-2), DateTime.Now)
        ' With no site or user chosen, the search shows all 13 password records, while the queue
        ' grid shows only the seeded password 4.
        Assert.Equal(13, page.TotalRecords())
        Assert.Equal({4}, page.RowKeys("RadGrid2", "PasswordID"))
        Assert.Contains("3/1/2026 9:05:00 AM", page.Grid("RadGrid2"))
        Assert.Matches("(?s)<head.*\.BaseColor \{.*</head>", page.Html)
    End Sub

    <Fact>
    Public Sub Job02_AUserWithoutTheRoleIsRefusedOnOpenAndOnPostback()
        ' User 2 lacks the role, so opening ends on the error page once redirects are followed.
        Assert.Equal("/error/nonsecurityadmin.aspx", New Browser(Site).SignIn("UserID=2").Url)

        ' The form is first rendered for the default user; the same cookie jar then signs in as
        ' user 2 without following, so the page is not opened again as that user.
        Dim page = New Browser(Site).SignIn()
        Dim form = page.Html
        page.Open("/signin.aspx?UserID=2&ReturnUrl=/", follow:=False)
        ' Restoring the saved markup makes PostBack send the fields of the page rendered before
        ' the switch.
        page.Html = form
        ' With follow off, RedirectedTo keeps the first redirect, and the empty queue shows the
        ' add-all command did not run.
        page.PostBack("AddAllRecordsButton", follow:=False)
        Assert.Equal("/error/nonsecurityadmin.aspx", page.RedirectedTo)
        Assert.Empty(Site.QueuedPasswordIDs())
    End Sub

    <Fact>
    Public Sub Job03_AVisitorWithNoSessionIsSentToSignInAndBack()
        Dim page = New Browser(Site)
        ' No sign-in has set a cookie, so the first response is a redirect; ignoreCase covers
        ' percent-escapes written in either case.
        page.Open(Browser.PagePath, follow:=False)
        Assert.Equal("/signin.aspx?ReturnUrl=" & Web.HttpUtility.UrlEncode(Browser.PagePath), page.RedirectedTo, ignoreCase:=True)

        ' Following the redirects passes through sign-in and back to ReturnUrl.
        page.Open(Browser.PagePath)
        Assert.Equal(Browser.PagePath, page.Url)
        Assert.Contains("Bulk Password Resets", page.Html)
    End Sub

    <Fact>
    Public Sub Job04_PickingAUserEnablesTheResultOptionsAndRemovingItDisablesThem()
        Dim page = New Browser(Site).SignIn()
        ' The result options start disabled while no user is chosen.
        Assert.Contains("disabled", page.TagOf("UserOptions_0"))

        ' The user list posts both its value, user 2, and its $text field, so both are changed.
        page.PostBack("UserAccounts", changes:=Changes("UserAccounts", "2", "UserAccounts$text", "Mary Jones"))
        Assert.DoesNotContain("disabled", page.TagOf("UserOptions_0"))
        Assert.DoesNotContain("disabled", page.TagOf("UserOptions_1"))

        ' Clearing value and text together removes the user.
        page.PostBack("UserAccounts", changes:=Changes("UserAccounts", "", "UserAccounts$text", ""))
        Assert.Contains("disabled", page.TagOf("UserOptions_0"))
    End Sub

    <Fact>
    Public Sub Job05_SearchByUserWithRecommendedResetsWithinTheChosenSite()
        Dim page = New Browser(Site).SignIn()
        page.PostBack("UserAccounts", changes:=Changes("UserAccounts", "2", "UserAccounts$text", "Mary Jones"))
        ' Site 0 keeps passwords 1 to 6 and UserOptions True chooses recommended resets, which
        ' leaves passwords 1 and 4 for this user.
        page.PostBack("SearchButton", changes:=Changes("Sites", "0", "UserOptions", "True"))

        Assert.Equal({1, 4}, page.RowKeys("RadGrid1", "PasswordID"))
        Assert.Equal(2, page.TotalRecords())

        ' A sort postback has to reuse that search rather than all records, so the same two rows
        ' and count remain.
        page.PostBack("RadGrid1", "Sort$Title")
        Assert.Equal({1, 4}, page.RowKeys("RadGrid1", "PasswordID"))
        Assert.Equal(2, page.TotalRecords())
    End Sub

    <Fact>
    Public Sub Job06_NowSetsTheScheduleDateToTheCurrentTime()
        Dim page = New Browser(Site).SignIn()
        ' The posted date is years from now, so a value within two minutes of now shows Now
        ' replaced it.
        page.PostBack("NowButton", changes:=Changes("RadDatePicker1", "1/1/2030 10:00:00 AM"))

        Dim scheduled = Date.ParseExact(page.ValueOf("RadDatePicker1"), "M/d/yyyy h:mm:ss tt", UsCulture)
        Assert.InRange(scheduled, DateTime.Now.AddMinutes(-2), DateTime.Now)
    End Sub

    <Fact>
    Public Sub Job07_AddSelectedRecordsQueuesTheTickedRowsAtTheScheduleDate()
        Dim page = New Browser(Site).SignIn()
        ' SelectedIDs is a comma list with a trailing comma; "3,13," queues passwords 3 and 13.
        page.PostBack("AddSelectedRecordsButton", changes:=Changes("SelectedIDs", "3,13,", "RadDatePicker1", "1/2/2027 8:30:00 AM"))

        Assert.Equal({3, 13}, Site.QueuedPasswordIDs())
        ' Every new row carries the posted schedule date, not the time of the click.
        Assert.All(Site.Data().Tables("ResetTaskQueue").Rows.Cast(Of DataRow)(), Sub(r) Assert.Equal(New Date(2027, 1, 2, 8, 30, 0), CDate(r("QueuedAt"))))
        ' The queue grid is refilled in the same response.
        Assert.Equal({3, 13}, page.RowKeys("RadGrid2", "PasswordID"))
        Assert.Contains("1/2/2027 8:30:00 AM", page.Grid("RadGrid2"))
    End Sub

    <Fact>
    Public Sub Job08_AddAllRecordsQueuesEveryRecordOfTheSearch()
        Dim page = New Browser(Site).SignIn()
        ' Add-all queues every record of the site 2 search, not only the shown page; the grid
        ' order is not checked, so it is sorted first.
        page.PostBack("AddAllRecordsButton", changes:=Changes("Sites", "2"))

        Assert.Equal({10, 11, 12}, Site.QueuedPasswordIDs())
        Assert.Equal({10, 11, 12}, page.RowKeys("RadGrid2", "PasswordID").OrderBy(Function(id) id))
    End Sub

    <Fact>
    Public Sub Job09_DeleteFromQueueRemovesThatEntryOnly()
        ' Entries 1 and 3 both point at password 4, so the checks use queue ids to show only entry
        ' 2 went.
        Site.Queue({1, 4, New Date(2026, 3, 1)}, {2, 6, New Date(2026, 3, 2)}, {3, 4, New Date(2026, 3, 3)})
        Dim page = New Browser(Site).SignIn()
        ' The grid is split on row starts and the one whose encoded data-keys hold queue id 2 is
        ' taken; Single fails on none or several.
        Dim row = Regex.Split(page.Grid("RadGrid2"), "<tr").Single(Function(r) r.Contains("ResetTaskQueueID&quot;:&quot;2&quot;"))
        Dim menu = Regex.Match(row, "data-uniqueid=""([^""]+)""").Groups(1).Value

        ' The argument names the menu item and ends with queue id 2, and the target is that row's
        ' menu.
        page.PostBack(menu, "0-0:Delete From Queue" & ChrW(&HBF) & "2")

        Assert.Equal({1, 3}, Site.Data().Tables("ResetTaskQueue").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("ResetTaskQueueID"))))
        Assert.Equal({1, 3}, page.RowKeys("RadGrid2", "ResetTaskQueueID"))
    End Sub

    <Fact>
    Public Sub Job10_RefreshGridReadsTheQueueAgain()
        Dim page = New Browser(Site).SignIn()
        Assert.Empty(page.RowKeys("RadGrid2", "PasswordID"))
        ' The entry is written behind the open page, so only a fresh read of the data file can
        ' show password 5.
        Site.Queue({1, 5, New Date(2026, 3, 1)})

        page.PostBack("RefreshQueuedResetsButton")

        Assert.Equal({5}, page.RowKeys("RadGrid2", "PasswordID"))
    End Sub

    <Fact>
    Public Sub Job11_DeleteAllQueuedRecordsEmptiesTheQueue()
        Site.Queue({1, 4, New Date(2026, 3, 1)}, {2, 6, New Date(2026, 3, 2)})
        Dim page = New Browser(Site).SignIn()

        page.PostBack("DeleteQueuedRecordsButton")

        Assert.Empty(Site.QueuedPasswordIDs())
        Assert.Empty(page.RowKeys("RadGrid2", "PasswordID"))
        ' The response also calls the page script that reacts to an emptied queue.
        Assert.Contains("QueueEmptied();", page.Html)
    End Sub

    <Fact>
    Public Sub Job12_SearchGridLayoutIsSavedAndAppliedOnTheNextOpen()
        Dim page = New Browser(Site).SignIn()
        ' The search grid starts at 10 rows per page.
        Assert.Equal(10, page.RowKeys("RadGrid1", "PasswordID").Count)

        ' Choosing 20 saves the page size, and all 13 records then fit on one page.
        page.PostBack("GridActionsComboBox1", changes:=Changes("GridActionsComboBox1", "20"))

        Assert.Contains("displayPopupMessage('Grid Settings Successfully Saved.');", page.Html)
        Assert.Equal(13, page.RowKeys("RadGrid1", "PasswordID").Count)
        ' After saving, the list is back on its prompt item.
        Assert.Matches("<option value=""Grid Layout Actions\.\.\."" selected=""selected"">", Regex.Match(page.Html, "<select[^>]*id=""GridActionsComboBox1"".*?</select>", RegexOptions.Singleline).Value)
        Dim saved = Site.Data().Tables("GridSettings").Rows.Cast(Of DataRow)().Single()
        ' Signing in without a query gives resolution 1920x1080, part of the saved key.
        Assert.Equal({"BulkResets", "1920x1080", "20"}, {saved("GridName").ToString(), saved("ScreenResolution").ToString(), saved("PageSize").ToString()})
        ' A fresh browser has a new session, so 13 rows show the saved layout is applied on
        ' opening.
        Assert.Equal(13, New Browser(Site).SignIn().RowKeys("RadGrid1", "PasswordID").Count)
    End Sub

    <Fact>
    Public Sub Job13_QueueGridLayoutIsSavedAndAppliedOnTheNextOpen()
        ' Twelve entries, entry n for password n on n March 2026, so 10 per page splits them and
        ' 20 does not.
        Site.Queue(Enumerable.Range(1, 12).Select(Function(id) New Object() {id, id, New Date(2026, 3, id)}).ToArray())
        Dim page = New Browser(Site).SignIn()
        Assert.Equal(10, page.RowKeys("RadGrid2", "PasswordID").Count)

        page.PostBack("GridActionsComboBox2", changes:=Changes("GridActionsComboBox2", "20"))

        Assert.Contains("Grid Settings Successfully Saved.", page.Html)
        Assert.Equal(12, page.RowKeys("RadGrid2", "PasswordID").Count)
        Dim saved = Site.Data().Tables("GridSettings").Rows.Cast(Of DataRow)().Single()
        ' The queue grid saves under its own grid name.
        Assert.Equal({"BulkResetsQueue", "20"}, {saved("GridName").ToString(), saved("PageSize").ToString()})
        Assert.Equal(12, New Browser(Site).SignIn().RowKeys("RadGrid2", "PasswordID").Count)
    End Sub

    <Fact>
    Public Sub Job14_AHeaderClickSortsAscendingTheNextDescendingAndPagingKeepsTheOrder()
        Dim page = New Browser(Site).SignIn()

        ' A first header click sorts ascending, marked by the up triangle after the link.
        page.PostBack("RadGrid1", "Sort$Title")
        Assert.Equal({3, 13, 1, 5, 6, 10, 11, 12, 2, 8}, page.RowKeys("RadGrid1", "PasswordID"))
        Assert.Contains("Title</a> &#9650;", page.Grid("RadGrid1"))

        page.PostBack("RadGrid1", "Sort$Title")
        ' The second click reverses the order.
        Assert.Equal({4, 9, 7, 8, 2, 12, 11, 10, 6, 5}, page.RowKeys("RadGrid1", "PasswordID"))
        page.PostBack("RadGrid1", "Page$Next")
        ' Page two holds the last three rows of the descending order, the reverse of the first
        ' three ascending.
        Assert.Equal({1, 13, 3}, page.RowKeys("RadGrid1", "PasswordID"))

        ' A new column sorts ascending again and the grid stays on page two, which shows three
        ' rows.
        page.PostBack("RadGrid1", "Sort$ResetStatus")
        Assert.Equal({5, 6, 9}, page.RowKeys("RadGrid1", "PasswordID"))
        Assert.Contains("Reset Status</a> &#9650;", page.Grid("RadGrid1"))
    End Sub

    <Fact>
    Public Sub Job15_FilterBoxesKeepTheRowsContainingTheirTextIgnoringCaseAndCombine()
        Dim page = New Browser(Site).SignIn()

        ' Lowercase "london" matches titles containing London, so matching ignores case.
        page.PostBack("RadGrid1", "Filter", Changes("RadGrid1$Filter$Title", "london"))
        Assert.Equal({10, 11, 12}, page.RowKeys("RadGrid1", "PasswordID"))

        ' The Title filter is still posted from the form, so AccountType narrows within it to one
        ' row.
        page.PostBack("RadGrid1", "Filter", Changes("RadGrid1$Filter$AccountType", "LINUX"))
        Assert.Equal({11}, page.RowKeys("RadGrid1", "PasswordID"))

        ' Clearing both restores 13 records, ten to a page.
        page.PostBack("RadGrid1", "Filter", Changes("RadGrid1$Filter$Title", "", "RadGrid1$Filter$AccountType", ""))
        Assert.Equal(10, page.RowKeys("RadGrid1", "PasswordID").Count)
        Assert.Contains("Page 1 of 2", page.Html)
    End Sub
End Class
