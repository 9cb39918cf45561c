' Business layer: password records and queueing their resets.
Namespace Passwordstate

    Public Class Password

        ' Every password on the given site: "" = every site, "0" = Internal, else that SiteID.
        Public Shared Function QueryPasswords_AdminBulkReset(a As String, b As String, SiteID As String) As DataTable
            SyncLock DataStore.Lock
                Return SearchResults(DataStore.Load(), Nothing, SiteID)
            End SyncLock
        End Function

        ' Adds a queue entry for the password at ScheduledAt (now when none is given).
        Public Shared Sub QueuePasswordReset(PasswordID As String, ScheduledAt As Object)
            If ScheduledAt Is Nothing OrElse IsDBNull(ScheduledAt) Then
                ScheduledAt = Common.GetCurrentDateTime()
            End If

            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                Dim Queue As DataTable = ds.Tables("ResetTaskQueue")
                Dim NewID As Integer = 0
                For Each dr As DataRow In Queue.Rows
                    NewID = Math.Max(NewID, CInt(dr("ResetTaskQueueID")))
                Next
                Queue.Rows.Add(NewID + 1, CInt(PasswordID), CDate(ScheduledAt))
                DataStore.Save(ds)
            End SyncLock
        End Sub

        ' The search result shared with User.QueryLastAccessedVSUpdated: the Passwords columns plus
        ' SiteLocation, for the passwords in PasswordIDs (Nothing = all) on the given site, by Title.
        Friend Shared Function SearchResults(ds As DataSet, PasswordIDs As List(Of Integer), SiteID As String) As DataTable
            Dim DT As DataTable = ds.Tables("Passwords").Clone()
            DT.Columns.Add("SiteLocation", GetType(String))

            For Each pw As DataRow In ds.Tables("Passwords").Rows
                If (PasswordIDs Is Nothing OrElse PasswordIDs.Contains(CInt(pw("PasswordID")))) AndAlso
                   (SiteID = "" OrElse CInt(pw("SiteID")) = CInt(SiteID)) Then
                    Dim dr As DataRow = DT.Rows.Add(pw.ItemArray)
                    dr("SiteLocation") = ds.Tables("Sites").Rows.Find(pw("SiteID"))("SiteLocation")
                End If
            Next

            DT.DefaultView.Sort = "Title"
            Return DT.DefaultView.ToTable()
        End Function

    End Class

End Namespace
