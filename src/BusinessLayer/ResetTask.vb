' Business layer: the queue of password resets.
Namespace Passwordstate

    Public Class ResetTask

        ' The queue joined to its passwords, on the given site ("" = every site), by QueuedAt.
        Public Shared Function QueryQueuedResetTasks(SiteID As String) As DataTable
            ' A new table with fixed columns, not a clone, so it holds the queue fields plus
            ' selected password fields and SiteLocation, all typed String.
            Dim DT As New DataTable("ResetTaskQueue")
            DT.Columns.Add("ResetTaskQueueID", GetType(Integer))
            DT.Columns.Add("PasswordID", GetType(Integer))
            DT.Columns.Add("QueuedAt", GetType(DateTime))
            For Each Name As String In New String() {"Title", "DomainOrHost", "ADAccount", "UserName", "AccountType", "ImageFileName", "Description", "TreePath", "SiteLocation", "Dependencies"}
                DT.Columns.Add(Name, GetType(String))
            Next

            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                ' Queue entries whose PasswordID has no Passwords row are left out without error,
                ' and a non-empty SiteID that isn't numeric makes CInt throw.
                For Each q As DataRow In ds.Tables("ResetTaskQueue").Rows
                    Dim pw As DataRow = ds.Tables("Passwords").Rows.Find(q("PasswordID"))
                    If pw IsNot Nothing AndAlso (SiteID = "" OrElse CInt(pw("SiteID")) = CInt(SiteID)) Then
                        ' Values go in column order. ADAccount becomes "True" or "False", telling
                        ' whether the password has an ADDomainID. A SiteID missing from Sites
                        ' makes Find return Nothing and the lookup throw.
                        DT.Rows.Add(q("ResetTaskQueueID"), q("PasswordID"), q("QueuedAt"),
                                    pw("Title"), pw("DomainOrHost"), (Not IsDBNull(pw("ADDomainID"))).ToString(),
                                    pw("UserName"), pw("AccountType"), pw("ImageFileName"), pw("Description"), pw("TreePath"),
                                    ds.Tables("Sites").Rows.Find(pw("SiteID"))("SiteLocation"), pw("Dependencies"))
                    End If
                Next
            End SyncLock

            ' Entries queued at the same moment fall back to id order, e.g. id 3 before id 7;
            ' ToTable returns a copy in that order.
            DT.DefaultView.Sort = "QueuedAt, ResetTaskQueueID"
            Return DT.DefaultView.ToTable()
        End Function

        Public Shared Sub DeleteFromQueue(ResetTaskQueueID As Integer)
            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                Dim dr As DataRow = ds.Tables("ResetTaskQueue").Rows.Find(ResetTaskQueueID)
                If dr IsNot Nothing Then
                    ' Delete marks the row deleted, and WriteXml without DiffGram writes only
                    ' current rows, so it leaves the file. An unknown id is no error, and the file
                    ' is still rewritten.
                    dr.Delete()
                End If
                DataStore.Save(ds)
            End SyncLock
        End Sub

        Public Shared Sub DeleteAllRecordsFromQueue()
            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                ' Clear drops every row, so saving writes an empty queue.
                ds.Tables("ResetTaskQueue").Rows.Clear()
                DataStore.Save(ds)
            End SyncLock
        End Sub

    End Class

End Namespace
