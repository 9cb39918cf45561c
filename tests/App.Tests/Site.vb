' Test helper: a copy of the site (web.config, bin, data, scripts) started by the repo's own start
' script on a free local port, shared by all tests and stopped at the end. Each test begins from the
' shipped data file.
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of Site)
End Class

Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' Walks up from the test binaries until a folder holds start.sh.
    ''' </summary>
    Public Shared ReadOnly Repo As String = FindRepo()
    ''' <summary>
    ''' A unique temporary folder holds this copy of the site.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "bulkresets-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BaseUrl As String
    Private ReadOnly Server As Process

    Public Sub New()
        For Each name In {"bin", "App_Data", "App_JScript"}
            CopyFolder(Path.Combine(Repo, "src", name), Path.Combine(Root, name))
        Next
        File.Copy(Path.Combine(Repo, "src", "web.config"), Path.Combine(Root, "web.config"))

        ' Port 0 lets the system choose a free port, released so the server can bind it.
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        BaseUrl = "http://127.0.0.1:" & port

        ' start.sh gets the port as its argument and the copy's folder through SITE_ROOT.
        Dim start As New ProcessStartInfo("bash", """" & Path.Combine(Repo, "start.sh") & """ " & port) With {.UseShellExecute = False}
        start.EnvironmentVariables("SITE_ROOT") = Root
        Server = Process.Start(start)

        ' Polls sign-in every 500 ms for up to three minutes; the first response returned without
        ' an exception ends the wait.
        Dim deadline = DateTime.Now.AddMinutes(3)
        Do
            Try
                Dim request = CType(WebRequest.Create(BaseUrl & "/signin.aspx"), HttpWebRequest)
                request.AllowAutoRedirect = False
                request.GetResponse().Close()
                Exit Do
            Catch ex As WebException When DateTime.Now < deadline AndAlso Not Server.HasExited
                Threading.Thread.Sleep(500)
            Catch
                Dispose()
                Throw
            End Try
        Loop
    End Sub

    Public ReadOnly Property DataFile As String
        Get
            Return Path.Combine(Root, "App_Data", "Data.xml")
        End Get
    End Property

    Public Sub ResetData()
        File.Copy(Path.Combine(Repo, "src", "App_Data", "Data.xml"), DataFile, True)
    End Sub

    ''' <summary>
    ''' Each call reads a new DataSet; changes reach the site only through WriteXml, as Queue does.
    ''' </summary>
    Public Function Data() As DataSet
        Dim ds As New DataSet()
        ds.ReadXml(DataFile, XmlReadMode.ReadSchema)
        Return ds
    End Function

    ''' <summary>Puts entries straight into the reset queue of the data file.</summary>
    Public Sub Queue(ParamArray entries As Object()())
        Dim ds = Data()
        For Each entry In entries
            ' Rows.Add fills columns in order from each array.
            ds.Tables("ResetTaskQueue").Rows.Add(entry)
        Next
        ds.WriteXml(DataFile, XmlWriteMode.WriteSchema)
    End Sub

    Public Function QueuedPasswordIDs() As List(Of Integer)
        ' Sorted, so tests compare ids regardless of insertion order.
        Return Data().Tables("ResetTaskQueue").Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("PasswordID"))).OrderBy(Function(id) id).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sends SIGTERM and waits up to 30 seconds for exit before deleting the copy.
        Process.Start("kill", "-TERM " & Server.Id).WaitForExit()
        Server.WaitForExit(30000)
        Directory.Delete(Root, True)
    End Sub

    Private Shared Function FindRepo() As String
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "start.sh"))
            ' Trimming the trailing slash makes GetDirectoryName return the parent folder.
            folder = Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    Private Shared Sub CopyFolder(source As String, target As String)
        Directory.CreateDirectory(target)
        ' Only files directly in the folder are copied, not subfolders.
        For Each file In Directory.GetFiles(source)
            IO.File.Copy(file, Path.Combine(target, Path.GetFileName(file)))
        Next
    End Sub
End Class
