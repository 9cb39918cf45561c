' Stand-in for the product's sign-in page (mapped to /signin.aspx in web.config). Sign-in is not
' rebuilt: a request signs in the user given by the query string (or the Default... appSettings),
' fills the session values the pages read, then redirects to ReturnUrl.
Namespace SignIn

    Public Class SignInHandler
        Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

        Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
            Get
                Return True
            End Get
        End Property

        Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
            context.Session("UserID") = CInt(Value(context, "UserID", "DefaultUserID"))
            context.Session("UserCultureInfo") = Value(context, "UserCultureInfo", "DefaultUserCultureInfo")
            context.Session("CultureInfo") = Value(context, "CultureInfo", "DefaultCultureInfo")
            context.Session("ScreenResolution") = Value(context, "ScreenResolution", "DefaultScreenResolution")
            context.Session("PassiveNode") = CBool(Value(context, "PassiveNode", "DefaultPassiveNode"))
            context.Session("ShowAccountTypeLabel") = CBool(Value(context, "ShowAccountTypeLabel", "DefaultShowAccountTypeLabel"))

            Dim ReturnUrl As String = context.Request.QueryString("ReturnUrl")
            If ReturnUrl Is Nothing Then
                ReturnUrl = "/admin/passwords/bulkpasswordresets.aspx"
            End If
            context.Response.Redirect(ReturnUrl, False)
        End Sub

        ' The query string value when the request gives one (even ""), else the appSetting.
        Private Shared Function Value(context As HttpContext, QueryKey As String, SettingKey As String) As String
            Dim Result As String = context.Request.QueryString(QueryKey)
            If Result Is Nothing Then
                Result = ConfigurationManager.AppSettings(SettingKey)
            End If
            Return Result
        End Function

    End Class

End Namespace
