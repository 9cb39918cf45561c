' Business layer: site locations.
Namespace Passwordstate

    Public Class SiteLocation

        ' Sites other than Internal (SiteID 0) that are Active, plus inactive ones whose id is in
        ' SiteIDList: SiteID, SiteLocation, ordered by SiteLocation.
        Public Shared Function QuerySiteLocations(SiteIDList As String()) As DataTable
            Dim DT As New DataTable("Sites")
            DT.Columns.Add("SiteID", GetType(Integer))
            DT.Columns.Add("SiteLocation", GetType(String))

            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                For Each dr As DataRow In ds.Tables("Sites").Rows
                    If CInt(dr("SiteID")) <> 0 AndAlso (CBool(dr("Active")) OrElse SiteIDList.Contains(dr("SiteID").ToString())) Then
                        DT.Rows.Add(dr("SiteID"), dr("SiteLocation"))
                    End If
                Next
            End SyncLock

            DT.DefaultView.Sort = "SiteLocation"
            Return DT.DefaultView.ToTable()
        End Function

    End Class

End Namespace
