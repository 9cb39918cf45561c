Option Strict On
Option Explicit On

Namespace ASP
Partial Public Class admin_passwords_bulkpasswordresets_aspx
    Inherits Global.admin_passwords_bulkpasswordresets

    ''' <summary>
    ''' Shared, so every instance of this page type refers to the same object; FrameworkInitialize
    ''' passes it to SetStringResourcePointer with offset 0.
    ''' </summary>
    Private Shared __stringResource As Object
    ''' <summary>
    ''' Shared across all instances like __stringResource; FrameworkInitialize hands it to
    ''' AddWrappedFileDependencies on every request.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Stores the form in the form1 member before adding any children, then appends children in
    ''' render order: literal, RadScriptManager1, literal, RadAjaxManager1, literal, MainPanel,
    ''' literal, the hidden SelectedIDs box and a closing literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim form As New Global.System.Web.UI.HtmlControls.HtmlForm()
        form1 = form
        form.ID = "form1"
        Dim literal1 As Global.System.Web.UI.LiteralControl = __BuildControl__control9()
        Dim scriptManager As Global.Telerik.Web.UI.RadScriptManager
        Dim literal2 As Global.System.Web.UI.LiteralControl
        Dim ajaxManager As Global.Telerik.Web.UI.RadAjaxManager
        Dim literal3 As Global.System.Web.UI.LiteralControl
        Dim panel As Global.Telerik.Web.UI.RadAjaxPanel
        Dim literal4 As Global.System.Web.UI.LiteralControl
        Dim selectedIdsBox As Global.System.Web.UI.WebControls.TextBox
        Dim literal5 As Global.System.Web.UI.LiteralControl
        Dim parser As Global.System.Web.UI.IParserAccessor = form
        parser.AddParsedSubObject(literal1)
        scriptManager = __BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        literal2 = __BuildControl__control10()
        parser.AddParsedSubObject(literal2)
        ajaxManager = __BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        literal3 = __BuildControl__control19()
        parser.AddParsedSubObject(literal3)
        panel = __BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        literal4 = __BuildControl__control188()
        parser.AddParsedSubObject(literal4)
        selectedIdsBox = __BuildControlSelectedIDs()
        parser.AddParsedSubObject(selectedIdsBox)
        literal5 = __BuildControl__control189()
        parser.AddParsedSubObject(literal5)
        Me.__PageInspector_SetTraceData(New Object() {form, Nothing, 6830, 36337, False})
        Return form
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control190() As Global.System.Web.UI.LiteralControl
        ' Last child of the page, added after the form, so it closes body and html; anything added
        ' after it would render outside the document.
        Dim literal As New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 43167, 20, True})
        Return literal
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As admin_passwords_bulkpasswordresets_aspx)
        ' Setting Always makes the page encrypt its view state on every request, whether or not
        ' any control asks for it.
        __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
        ' Culture is set up before the first control is built, so the tree is created under the
        ' request's culture.
        InitializeCulture()
        Dim literal1 As Global.System.Web.UI.LiteralControl = __BuildControl__control2()
        Dim head As Global.System.Web.UI.HtmlControls.HtmlHead
        Dim literal2 As Global.System.Web.UI.LiteralControl
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim literal3 As Global.System.Web.UI.LiteralControl
        ' Children are appended in order, leading literal, head, literal, form, closing literal,
        ' and that order is the order they render in the page.
        Dim parser As Global.System.Web.UI.IParserAccessor = __ctrl
        parser.AddParsedSubObject(literal1)
        head = __BuildControlHead1()
        parser.AddParsedSubObject(head)
        literal2 = __BuildControl__control8()
        parser.AddParsedSubObject(literal2)
        form = __BuildControlform1()
        parser.AddParsedSubObject(form)
        literal3 = __BuildControl__control190()
        parser.AddParsedSubObject(literal3)
    End Sub

    ''' <summary>
    ''' The order matters: base setup first, then the string resource pointer, then the whole
    ''' control tree, then file dependencies, and last request validation.
    ''' </summary>
    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
        AddWrappedFileDependencies(__fileDependencies)
        ' ValidateInput makes later reads of the form, query string and cookies check for
        ' potentially dangerous content and throw when they find it.
        Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' Returns a fixed value, so every instance of this page type reports the same hash.
        Return -1958021454
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace

Namespace __ASP
''' <summary>
''' The private constructor blocks outside instantiation; callers get pages only through the shared
''' Create method.
''' </summary>
Friend Class FastObjectFactory_app_web_bulkpasswordresets_aspx_8fac2c23

    Private Sub New()
    End Sub

    Public Shared Function Create_ASP_admin_passwords_bulkpasswordresets_aspx() As Object
        Return New Global.ASP.admin_passwords_bulkpasswordresets_aspx()
    End Function
End Class
End Namespace
