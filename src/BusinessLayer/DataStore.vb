' Data access: the data lives in one XML DataSet file
' (appSetting "DataFile", with its inline schema), read on every call and written back whole.
' Callers hold SyncLock DataStore.Lock around Load (and Save) so reads and writes never overlap.
Namespace Passwordstate

    Friend Class DataStore

        Friend Shared ReadOnly Lock As New Object()

        Private Shared Function FilePath() As String
            Dim Path As String = ConfigurationManager.AppSettings("DataFile")
            If Path.StartsWith("~/") Then
                Path = System.Web.Hosting.HostingEnvironment.MapPath(Path)
            End If
            Return Path
        End Function

        Friend Shared Function Load() As DataSet
            SyncLock Lock
                Dim ds As New DataSet()
                ds.ReadXml(FilePath(), XmlReadMode.ReadSchema)
                Return ds
            End SyncLock
        End Function

        Friend Shared Sub Save(ds As DataSet)
            SyncLock Lock
                ds.WriteXml(FilePath(), XmlWriteMode.WriteSchema)
            End SyncLock
        End Sub

    End Class

End Namespace
