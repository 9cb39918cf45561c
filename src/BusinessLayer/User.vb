' Business layer: users.
Namespace Passwordstate

    Public Class User

        ' Every user: UserID, DisplayName, ordered by DisplayName.
        Public Shared Function QueryAllUsers() As DataTable
            ' Only these two columns are copied, so the other Users fields stay out of the result.
            Dim DT As New DataTable("Users")
            DT.Columns.Add("UserID", GetType(Integer))
            DT.Columns.Add("DisplayName", GetType(String))

            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                For Each dr As DataRow In ds.Tables("Users").Rows
                    DT.Rows.Add(dr("UserID"), dr("DisplayName"))
                Next
            End SyncLock

            DT.DefaultView.Sort = "DisplayName"
            Return DT.DefaultView.ToTable()
        End Function

        ' The passwords the user can access (PasswordPermissions), on the given site ("" = every site).
        ' Recommended "True" keeps only those the user has accessed (AccessHistory) after the
        ' password was last updated.
        Public Shared Function QueryLastAccessedVSUpdated(UserID As String, Recommended As String, c As Boolean, SiteID As String) As DataTable
            ' One load under the lock serves the permission, history and password lookups, so all
            ' three read the same snapshot of the file.
            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                Dim PasswordIDs As New List(Of Integer)

                For Each perm As DataRow In ds.Tables("PasswordPermissions").Rows
                    ' A non-numeric UserID makes CInt throw here; a password granted twice is
                    ' listed twice, which Contains in SearchResults and Intersect both absorb.
                    If CInt(perm("UserID")) = CInt(UserID) Then
                        PasswordIDs.Add(CInt(perm("PasswordID")))
                    End If
                Next

                ' Any value other than exactly "True" returns every permitted password.
                If Recommended = "True" Then
                    Dim Accessed As New List(Of Integer)
                    For Each hist As DataRow In ds.Tables("AccessHistory").Rows
                        If CInt(hist("UserID")) = CInt(UserID) Then
                            Dim pw As DataRow = ds.Tables("Passwords").Rows.Find(hist("PasswordID"))
                            ' The access must be strictly later: with LastUpdated at 10:00, an
                            ' access at 10:05 counts, one at 10:00 or 09:55 does not. History for
                            ' a password with no row is skipped.
                            If pw IsNot Nothing AndAlso CDate(hist("LastAccessed")) > CDate(pw("LastUpdated")) Then
                                Accessed.Add(CInt(hist("PasswordID")))
                            End If
                        End If
                    Next
                    ' An access alone adds nothing, since only permitted passwords survive the
                    ' intersection.
                    PasswordIDs = PasswordIDs.Intersect(Accessed).ToList()
                End If

                ' An empty list gives an empty table, whereas Nothing would mean every password;
                ' SearchResults applies the site filter and Title order.
                Return Password.SearchResults(ds, PasswordIDs, SiteID)
            End SyncLock
        End Function

    End Class

End Namespace
