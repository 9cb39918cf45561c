' Business layer: saved grid page sizes, keyed by grid name and
' screen resolution. Page size 0 means paging off.
Namespace Passwordstate

    Public Class GridSetting

        ''' <summary>
        ''' Looks up the saved row for this grid name and resolution, and when none is found the
        ''' grid keeps the paging it already has. The row comes from a fresh DataSet, so reading it
        ''' outside the lock touches nothing another call shares.
        ''' </summary>
        Public Shared Sub LoadGridSettings(GridName As String, ScreenResolution As String, grid As Telerik.Web.UI.RadGrid)
            Dim dr As DataRow
            SyncLock DataStore.Lock
                ' Find with two values needs GridSettings' primary key to be GridName then
                ' ScreenResolution, as set by the schema read from the file.
                dr = DataStore.Load().Tables("GridSettings").Rows.Find(New Object() {GridName, ScreenResolution})
            End SyncLock
            If dr Is Nothing Then
                Return
            End If

            ' A saved 0 turns paging off and leaves grid.PageSize as it was, while a saved 25
            ' turns paging on with 25 rows a page.
            If CInt(dr("PageSize")) = 0 Then
                grid.AllowPaging = False
            Else
                grid.AllowPaging = True
                grid.PageSize = CInt(dr("PageSize"))
            End If
        End Sub

        Public Shared Sub SaveGridSettings(GridName As String, ScreenResolution As String, grid As Telerik.Web.UI.RadGrid, PageSize As Integer)
            ' Load, change and save run under one lock, so two saves at once can't lose each
            ' other's row.
            SyncLock DataStore.Lock
                Dim ds As DataSet = DataStore.Load()
                Dim dr As DataRow = ds.Tables("GridSettings").Rows.Find(New Object() {GridName, ScreenResolution})
                If dr Is Nothing Then
                    ' Rows.Add fills columns by position, so the table's column order must be
                    ' GridName, ScreenResolution, PageSize.
                    ds.Tables("GridSettings").Rows.Add(GridName, ScreenResolution, PageSize)
                Else
                    dr("PageSize") = PageSize
                End If
                DataStore.Save(ds)
            End SyncLock
        End Sub

    End Class

End Namespace
