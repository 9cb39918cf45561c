' Business layer: common helpers used by the page.
Namespace Passwordstate

    Public Class Common

        Public Shared Function GetCurrentDateTime() As DateTime
            Return DateTime.Now
        End Function

        ' Sends a request without a signed-in user to the sign-in page, which returns to Path.
        Public Shared Sub QuerySessionStatus(Path As String)
            If HttpContext.Current.Session("UserID") Is Nothing Then
                HttpContext.Current.Response.Redirect(ConfigurationManager.AppSettings("SignInUrl") & "?ReturnUrl=" & HttpUtility.UrlEncode(Path), True)
            End If
        End Sub

        ' Theme styles in the base colour, written into the page head.
        Public Shared Function ReturnCSSStyling() As String
            Dim BaseColor As String = ConfigurationManager.AppSettings("BaseColor")
            Return "<style type=""text/css"">" & Environment.NewLine &
                "    .BaseColor { background-color: " & BaseColor & "; color: #ffffff; }" & Environment.NewLine &
                "    .title { color: " & BaseColor & "; }" & Environment.NewLine &
                "    .line { border-top: 2px solid " & BaseColor & "; }" & Environment.NewLine &
                "</style>"
        End Function

    End Class

End Namespace
