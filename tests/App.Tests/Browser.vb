' Test helper: drives the page as a browser does. It keeps the session cookie, follows redirects,
' and posts the page's form back with its own hidden fields, the values of its enabled controls,
' and the changed values and __EVENTTARGET/__EVENTARGUMENT of a test.
Public Class Browser
    Public Const PagePath As String = "/admin/passwords/bulkpasswordresets.aspx"

    Private ReadOnly Site As Site
    Private ReadOnly Cookies As New CookieContainer()

    Public Property Html As String = ""
    Public Property Url As String = ""
    ''' <summary>Where the last redirect pointed, or Nothing when the last request was not redirected.</summary>
    Public Property RedirectedTo As String

    Public Sub New(site As Site)
        Me.Site = site
    End Sub

    ''' <summary>Signs in through the sign-in stand-in with the given query, which brings the browser to the page.</summary>
    Public Function SignIn(Optional query As String = "") As Browser
        Open("/signin.aspx?" & query)
        Return Me
    End Function

    Public Sub Open(path As String, Optional follow As Boolean = True)
        Send(path, Nothing, follow)
    End Sub

    ''' <summary>Posts the page back as __doPostBack(target, argument) does, with these fields changed.</summary>
    Public Sub PostBack(target As String, Optional argument As String = "", Optional changes As Dictionary(Of String, String) = Nothing, Optional follow As Boolean = True)
        Dim fields = FormFields()
        If changes IsNot Nothing Then
            For Each change In changes
                fields(change.Key) = change.Value
            Next
        End If
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        Send(PagePath, String.Join("&", fields.Select(Function(f) Uri.EscapeDataString(f.Key) & "=" & Uri.EscapeDataString(f.Value))), follow)
    End Sub

    Private Sub Send(path As String, body As String, follow As Boolean)
        RedirectedTo = Nothing
        Do
            Dim request = CType(WebRequest.Create(Site.BaseUrl & path), HttpWebRequest)
            request.CookieContainer = Cookies
            request.AllowAutoRedirect = False
            If body IsNot Nothing Then
                request.Method = "POST"
                request.ContentType = "application/x-www-form-urlencoded"
                Using writer As New StreamWriter(request.GetRequestStream())
                    writer.Write(body)
                End Using
            End If
            Dim response As HttpWebResponse
            Try
                response = CType(request.GetResponse(), HttpWebResponse)
            Catch ex As WebException When ex.Response IsNot Nothing
                response = CType(ex.Response, HttpWebResponse)
            End Try
            Using reader As New StreamReader(response.GetResponseStream())
                Html = reader.ReadToEnd()
            End Using
            Url = path
            Dim location = response.Headers("Location")
            response.Close()
            If location Is Nothing Then Exit Do
            RedirectedTo = location
            If Not follow Then Exit Do
            path = location
            body = Nothing
        Loop
    End Sub

    ''' <summary>What the browser would post: hidden and text inputs, checked boxes, the selection of each list; disabled ones left out.</summary>
    Private Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim attributes = ParseAttributes(input.Value)
            If Not attributes.ContainsKey("name") OrElse attributes.ContainsKey("disabled") Then Continue For
            Dim type = If(attributes.ContainsKey("type"), attributes("type"), "text")
            If (type <> "radio" AndAlso type <> "checkbox") OrElse attributes.ContainsKey("checked") Then
                fields(attributes("name")) = If(attributes.ContainsKey("value"), attributes("value"), "")
            End If
        Next
        For Each list As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            Dim attributes = ParseAttributes(list.Groups(1).Value)
            If attributes.ContainsKey("disabled") Then Continue For
            Dim options = Regex.Matches(list.Groups(2).Value, "<option\b[^>]*>").Cast(Of Match)().Select(Function(o) ParseAttributes(o.Value)).ToList()
            Dim chosen = If(options.FirstOrDefault(Function(o) o.ContainsKey("selected")), options.First())
            fields(attributes("name")) = chosen("value")
        Next
        Return fields
    End Function

    Private Shared Function ParseAttributes(tag As String) As Dictionary(Of String, String)
        Return Regex.Matches(tag, "([\w$:-]+)=""([^""]*)""").Cast(Of Match)().
            GroupBy(Function(a) a.Groups(1).Value.ToLowerInvariant()).
            ToDictionary(Function(g) g.Key, Function(g) Web.HttpUtility.HtmlDecode(g.First().Groups(2).Value))
    End Function

    ''' <summary>The markup of one grid (the stand-in's div with that id, up to its table's end).</summary>
    Public Function Grid(id As String) As String
        Dim start = Html.IndexOf("<div id=""" & id & """")
        Return Html.Substring(start, Html.IndexOf("</table>", start) - start)
    End Function

    ''' <summary>A data key of each row the grid shows, in row order.</summary>
    Public Function RowKeys(gridId As String, key As String) As List(Of Integer)
        Return Regex.Matches(Grid(gridId), "data-keys=""([^""]*)""").Cast(Of Match)().
            Select(Function(m) CInt(Regex.Match(Web.HttpUtility.HtmlDecode(m.Groups(1).Value), """" & key & """:""(\d+)""").Groups(1).Value)).ToList()
    End Function

    ''' <summary>The value attribute of the element with this id.</summary>
    Public Function ValueOf(id As String) As String
        Return Web.HttpUtility.HtmlDecode(Regex.Match(Html, "<[^>]*\bid=""" & id & """[^>]*\bvalue=""([^""]*)""").Groups(1).Value)
    End Function

    Public Function TagOf(id As String) As String
        Return Regex.Match(Html, "<[^>]*\bid=""" & id & """[^>]*>").Value
    End Function

    Public Function TotalRecords() As Integer
        Return CInt(Regex.Match(Html, "Total Records: (\d+)").Groups(1).Value)
    End Function
End Class

Public Module FormChanges
    ''' <summary>Form fields to change in a postback, as name, value, name, value, ...</summary>
    Public Function Changes(ParamArray pairs As String()) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For index = 0 To pairs.Length - 1 Step 2
            result(pairs(index)) = pairs(index + 1)
        Next
        Return result
    End Function
End Module
