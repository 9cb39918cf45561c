' The rules, branches and error paths that the page's jobs rest on, related cases grouped.
<Collection("Site")>
Public Class RuleTests
    Private ReadOnly Site As Site

    Public Sub New(site As Site)
        Me.Site = site
        ' Restores the shipped data before each test; the server is shared with the job tests.
        site.ResetData()
    End Sub

    <Fact>
    Public Sub SiteFilter_AllSitesInternalOrOneSite()
        Dim page = New Browser(Site).SignIn()
        Assert.Equal(13, page.TotalRecords())

        ' Site 0 keeps passwords 1 to 6 and site 1 keeps 7 to 9; row order is not checked, so keys
        ' are sorted.
        page.PostBack("SearchButton", changes:=Changes("Sites", "0"))
        Assert.Equal({1, 2, 3, 4, 5, 6}, page.RowKeys("RadGrid1", "PasswordID").OrderBy(Function(id) id))

        page.PostBack("SearchButton", changes:=Changes("Sites", "1"))
        Assert.Equal({7, 8, 9}, page.RowKeys("RadGrid1", "PasswordID").OrderBy(Function(id) id))

        ' An empty site value returns to all sites.
        page.PostBack("SearchButton", changes:=Changes("Sites", ""))
        Assert.Equal(13, page.TotalRecords())
    End Sub

    <Fact>
    Public Sub UserSearch_RecommendedKeepsPasswordsAccessedSinceTheirLastUpdate_AllKeepsEveryAccessible()
        Dim page = New Browser(Site).SignIn()
        page.PostBack("UserAccounts", changes:=Changes("UserAccounts", "2", "UserAccounts$text", "Mary Jones"))

        ' For user 2, recommended keeps passwords 1, 4, 7, 10 and 13.
        page.PostBack("SearchButton", changes:=Changes("UserOptions", "True"))
        Assert.Equal({1, 4, 7, 10, 13}, page.RowKeys("RadGrid1", "PasswordID").OrderBy(Function(id) id))

        ' False keeps all nine passwords the user can access, a superset of the recommended five.
        page.PostBack("SearchButton", changes:=Changes("UserOptions", "False"))
        Assert.Equal(9, page.TotalRecords())
        Assert.Equal({1, 2, 4, 5, 7, 8, 10, 11, 13}, page.RowKeys("RadGrid1", "PasswordID").OrderBy(Function(id) id))

        ' User and site combine: only 7 and 8 of site 1 remain.
        page.PostBack("SearchButton", changes:=Changes("UserOptions", "False", "Sites", "1"))
        Assert.Equal({7, 8}, page.RowKeys("RadGrid1", "PasswordID").OrderBy(Function(id) id))
    End Sub

    <Fact>
    Public Sub Queue_APasswordQueuedTwiceHasTwoEntries()
        Dim page = New Browser(Site).SignIn()
        ' Posting the same id twice adds a second row with queue id 2 rather than merging.
        page.PostBack("AddSelectedRecordsButton", changes:=Changes("SelectedIDs", "3,"))
        page.PostBack("AddSelectedRecordsButton", changes:=Changes("SelectedIDs", "3,"))

        Assert.Equal({3, 3}, Site.QueuedPasswordIDs())
        Assert.Equal({1, 2}, page.RowKeys("RadGrid2", "ResetTaskQueueID"))
    End Sub

    <Fact>
    Public Sub AddSelected_WithNothingTickedAlertsAndQueuesNothing()
        Dim page = New Browser(Site).SignIn()
        ' With an empty SelectedIDs the response carries an alert script and nothing is queued.
        page.PostBack("AddSelectedRecordsButton", changes:=Changes("SelectedIDs", ""))

        Assert.Contains("window.alert(""You must first chose one or more Password Records to add the queue."");", page.Html)
        Assert.Empty(Site.QueuedPasswordIDs())
    End Sub

    <Fact>
    Public Sub Layout_ResetToAllRecordsTurnsPagingOffAndIsSavedAsZero()
        Dim page = New Browser(Site).SignIn()
        Assert.Contains("rgPager", page.Html)

        ' Size 0 means all records: the pager markup disappears, 13 rows show, and 0 is stored.
        page.PostBack("GridActionsComboBox1", changes:=Changes("GridActionsComboBox1", "0"))

        Assert.Equal(13, page.RowKeys("RadGrid1", "PasswordID").Count)
        Assert.DoesNotContain("rgPager", page.Html)
        Assert.Equal(0, CInt(Site.Data().Tables("GridSettings").Rows.Cast(Of DataRow)().Single()("PageSize")))
        ' A new session at the same resolution stays unpaged, while another resolution has no
        ' saved row and is paged again.
        Assert.DoesNotContain("rgPager", New Browser(Site).SignIn().Html)
        Assert.Contains("rgPager", New Browser(Site).SignIn("ScreenResolution=1280x1024").Html)
    End Sub

    <Fact>
    Public Sub Culture_TheUserCultureWinsOverTheDefaultInTheScheduleDateAndTheQueue()
        Site.Queue({1, 4, New Date(2026, 3, 1, 9, 5, 0)})

        ' A set UserCultureInfo overrides CultureInfo, giving day.month.year with a 24-hour time
        ' in the picker and queue grid.
        Dim german = New Browser(Site).SignIn("UserCultureInfo=de-DE&CultureInfo=en-US")
        Assert.Matches("^\d\d\.\d\d\.\d{4} \d\d:\d\d:\d\d$", german.ValueOf("RadDatePicker1"))
        Assert.Contains("01.03.2026 09:05:00", german.Grid("RadGrid2"))

        ' An empty UserCultureInfo falls back to CultureInfo en-GB; only the date part of the
        ' picker is compared.
        Dim british = New Browser(Site).SignIn("UserCultureInfo=&CultureInfo=en-GB")
        Assert.Equal(DateTime.Now.ToString("dd/MM/yyyy"), british.ValueOf("RadDatePicker1").Substring(0, 10))
        Assert.Contains("01/03/2026 09:05:00", british.Grid("RadGrid2"))
    End Sub

    <Fact>
    Public Sub PassiveNode_DisablesTheLayoutListsAndDeleteAll()
        ' PassiveNode in the session disables both layout lists and leaves delete-all as a link
        ' class with no href.
        Dim passive = New Browser(Site).SignIn("PassiveNode=True")
        Assert.Contains("disabled", passive.TagOf("GridActionsComboBox1"))
        Assert.Contains("disabled", passive.TagOf("GridActionsComboBox2"))
        Assert.Contains("stLink_Disabled", passive.TagOf("DeleteQueuedRecordsButton"))
        Assert.DoesNotContain("href", passive.TagOf("DeleteQueuedRecordsButton"))

        Dim active = New Browser(Site).SignIn("PassiveNode=False")
        Assert.DoesNotContain("disabled", active.TagOf("GridActionsComboBox1"))
        Assert.Contains("href", active.TagOf("DeleteQueuedRecordsButton"))
    End Sub

    <Fact>
    Public Sub AccountTypeLabel_ShownOnlyWhenTheSessionSaysSo()
        ' The label is an image titled Windows followed by the text Windows.
        Const Label As String = "AccountTypeImage[^>]*title=""Windows""[^>]*/>\s*Windows"
        Assert.Matches(Label, New Browser(Site).SignIn("ShowAccountTypeLabel=True").Grid("RadGrid1"))
        Assert.DoesNotMatch(Label, New Browser(Site).SignIn("ShowAccountTypeLabel=False").Grid("RadGrid1"))
    End Sub

    <Fact>
    Public Sub SortAndFilter_EmptyValuesSortFirst_AChangedFilterGoesToPageOne_BothKeptOnOtherPostbacks()
        Dim ds = Site.Data()
        ' Password 5 gets an empty description, and the file is written before signing in so the
        ' page reads it.
        ds.Tables("Passwords").Rows.Find(5)("Description") = DBNull.Value
        ds.WriteXml(Site.DataFile, XmlWriteMode.WriteSchema)
        Dim page = New Browser(Site).SignIn()

        page.PostBack("RadGrid1", "Sort$Description")
        ' Sorting by description puts the empty value first.
        Assert.Equal(5, page.RowKeys("RadGrid1", "PasswordID").First())

        page.PostBack("RadGrid1", "Page$Next")
        ' Changing the filter from page two goes back to page one while keeping the sort, so
        ' password 5 still leads.
        page.PostBack("RadGrid1", "Filter", Changes("RadGrid1$Filter$Title", "S"))
        Assert.Contains("Page 1 of 2", page.Html)
        Dim shown = page.RowKeys("RadGrid1", "PasswordID")
        Assert.Equal(5, shown.First())

        page.PostBack("NowButton")
        ' An unrelated postback keeps both sort and filter, so the same rows show.
        Assert.Equal(shown, page.RowKeys("RadGrid1", "PasswordID"))
    End Sub
End Class
