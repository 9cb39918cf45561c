' Builds the control tree of the bulk password reset admin page. Each build method creates one
' control or markup fragment, stores it in the matching field inherited from the base page and
' returns it, so a parent builder can attach it in order. The head builder assembles stylesheet
' links, script tags, a title, a literal and two code blocks whose render delegates stream slices
' of the page's string resource mixed with runtime values. Body builders set up the script
' manager, an AJAX manager that maps which controls refresh which regions, and a user search box
' with a templated drop-down. Each builder reports its control to optional tracing helpers found
' by reflection, and those calls do nothing when the helper assembly cannot be loaded.
Imports System.Reflection
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class admin_passwords_bulkpasswordresets_aspx
        Inherits Global.admin_passwords_bulkpasswordresets
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' Shared across all instances of the page. It is set once the first constructor has loaded
        ''' the string resource and the dependency list, so later instances skip that work.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Resolved once when the type initializes. It stays Nothing when the tracing helper type
        ''' or method cannot be found, which turns the matching wrapper below into a no-op. The next
        ''' two fields follow the same rule.
        ''' </summary>
        Private Shared __PageInspector_SetTraceDataMethod As MethodInfo = __PageInspector_LoadHelper("SetTraceData")
        Private Shared __PageInspector_BeginRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
        Private Shared __PageInspector_EndRenderTracingMethod As MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

        <DebuggerNonUserCode()>
        Public Sub New()
            ' The app-relative path is set on every instance. The one-time block below fills
            ' shared state that every later request for this page reads.
            Me.AppRelativeVirtualPath = "~/admin/passwords/bulkpasswordresets.aspx"
            If Not __initialized Then
                ' Loads the embedded markup text that WriteUTF8ResourceString later writes out in
                ' slices by offset and size.
                __stringResource = Me.ReadStringResource()
                ' The upper bound of 1 makes this a two-slot array, holding the markup file and
                ' its code-behind file. A change to either one marks the page as out of date.
                Dim dependencies(1) As String
                dependencies(0) = "~/admin/passwords/bulkpasswordresets.aspx"
                dependencies(1) = "~/admin/passwords/bulkpasswordresets.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30000000 lets a single request run for
            ' about 347 days (30000000 / 86400) before the runtime ends it.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off name-based wiring of page events. Handlers such as Page_Load
        ''' in the base class run only if they are attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As LiteralControl
            ' Emits the doctype and the opening html tag as fixed text. The surrounding line
            ' breaks are part of the rendered output.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 225, 68, True})
            Return literal
        End Function

        Private Shared Function __PageInspector_LoadHelper(helperName As String) As MethodInfo
            ' Looks the helper type up by its assembly-qualified name with throwOnError and
            ' ignoreCase both False. A missing assembly therefore yields Nothing instead of an
            ' exception, and the page still runs without tracing.
            Dim helperType As Type = Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
            If helperType IsNot Nothing Then
                ' GetMethod returns Nothing when no public method has that name, and the wrappers
                ' treat that the same as a missing type.
                Return helperType.GetMethod(helperName)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Forwards the array unchanged as the helper's argument list, with the first element being
        ''' the control just built.
        ''' </summary>
        Private Sub __PageInspector_SetTraceData(ParamArray parameters As Object())
            If __PageInspector_SetTraceDataMethod IsNot Nothing Then
                __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        ''' <summary>
        ''' Begin and End calls bracket each render step in the render delegates below. End receives
        ''' only the writer.
        ''' </summary>
        Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
            If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
                __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        Private Sub __PageInspector_EndRenderTracing(parameters As Object())
            If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
                __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
            End If
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim link As New HtmlLink()
            ' The tilde path is resolved against the application root when the link renders, so
            ' the page works under any virtual directory.
            link.Href = "~/App_Themes/stylesheet-8000.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 331, 81, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim link As New HtmlLink()
            link.Href = "~/App_Themes/Menu.Metro.css"
            DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
            Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 418, 76, False})
            Return link
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As LiteralControl
            ' Unlike the link controls above, these script paths are plain text and are not
            ' resolved against the application root, so they are emitted exactly as written.
            Dim literal As New LiteralControl(vbCrLf & "    <script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "    <script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 494, 179, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlTitle
            ' No text is assigned here, so the title renders empty unless the base page sets it.
            Dim title As New HtmlTitle()
            Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 673, 15, False})
            Return title
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllitHead() As Literal
            Dim literal As New Literal()
            ' Assigning the field lets base-page code write into this literal through litHead. The
            ' same pattern repeats in every builder that sets an ID.
            litHead = literal
            literal.ID = "litHead"
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 694, 43, False})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            ' The render delegate replaces normal child rendering, so this block's output comes
            ' only from __Render__control7.
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control7))
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 743, 1030, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Writes three pieces in sequence. The first is the resource slice at offset 0 with size
        ''' 361, then the skin URL for the grid's action sprite, then the slice at offset 361 with
        ''' size 478. The two slices are therefore contiguous in the resource.
        ''' </summary>
        Private Sub __Render__control7(__w As HtmlTextWriter, parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 780, 361, True})
            Me.WriteUTF8ResourceString(__w, 0, 361, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 1141, 131, False})
            ' Builds the web resource URL for the Metro skin's sprite image from the RadGrid
            ' assembly, so the emitted text can point at it without a fixed path.
            __w.Write(Telerik.Web.SkinRegistrar.GetWebResourceUrl(Me.Page, GetType(RadGrid), "Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png"))
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 1272, 478, True})
            Me.WriteUTF8ResourceString(__w, 361, 478, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadCodeBlock1() As RadCodeBlock
            Dim codeBlock As New RadCodeBlock()
            RadCodeBlock1 = codeBlock
            codeBlock.ID = "RadCodeBlock1"
            ' As with the other code block, all output comes from the render delegate.
            codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
            Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 1779, 5028, False})
            Return codeBlock
        End Function

        ''' <summary>
        ''' Alternates resource slices with the client ID of SelectedRecordCount. The slice at
        ''' offset 839 with size 2325 ends at 3164, where the next slice starts; 3164 plus 689 gives
        ''' 3853, where the last slice of 1869 starts. These offsets must stay consistent with the
        ''' resource, or the emitted script text is cut off or repeated.
        ''' </summary>
        Private Sub __RenderRadCodeBlock1(__w As HtmlTextWriter, parameterContainer As Control)
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 1835, 2325, True})
            Me.WriteUTF8ResourceString(__w, 839, 2325, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 4160, 33, False})
            ' ClientID is written rather than ID because the rendered id can carry
            ' naming-container prefixes, and client script needs the exact rendered value.
            ' SelectedRecordCount must already be assigned when this block renders.
            __w.Write(SelectedRecordCount.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 4193, 689, True})
            Me.WriteUTF8ResourceString(__w, 3164, 689, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 4882, 33, False})
            __w.Write(SelectedRecordCount.ClientID)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
            Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/admin/passwords/bulkpasswordresets.aspx", 4915, 1869, True})
            Me.WriteUTF8ResourceString(__w, 3853, 1869, True)
            Me.__PageInspector_EndRenderTracing(New Object() {__w})
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            ' The children are added below in the order they render inside the head element.
            Dim head As New HtmlHead("head")
            Head1 = head
            head.ID = "Head1"
            Dim stylesheetLink As HtmlLink = __BuildControl__control3()
            Dim menuLink As HtmlLink
            Dim scripts As LiteralControl
            Dim title As HtmlTitle
            Dim headLiteral As Literal
            Dim codeBlock As RadCodeBlock, codeBlock1 As RadCodeBlock
            ' AddParsedSubObject adds each child the way the page parser would, rather than
            ' through Controls.Add.
            Dim parser As IParserAccessor = head
            parser.AddParsedSubObject(stylesheetLink)
            menuLink = __BuildControl__control4()
            parser.AddParsedSubObject(menuLink)
            scripts = __BuildControl__control5()
            parser.AddParsedSubObject(scripts)
            title = __BuildControl__control6()
            parser.AddParsedSubObject(title)
            headLiteral = __BuildControllitHead()
            parser.AddParsedSubObject(headLiteral)
            codeBlock = __BuildControl__control7()
            parser.AddParsedSubObject(codeBlock)
            codeBlock1 = __BuildControlRadCodeBlock1()
            parser.AddParsedSubObject(codeBlock1)
            Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 293, 6523, False})
            Return head
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6816, 14, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6862, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadScriptManager1() As RadScriptManager
            Dim scriptManager As New RadScriptManager()
            RadScriptManager1 = scriptManager
            scriptManager.ID = "RadScriptManager1"
            ' AsyncPostBackTimeout is in seconds, so partial-page requests may run for up to an
            ' hour. That stays far below the request ScriptTimeout set in the constructor.
            scriptManager.AsyncPostBackTimeout = 3600
            Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 6872, 119, False})
            Return scriptManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As LiteralControl
            Dim literal As New LiteralControl(vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 6991, 10, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As AjaxUpdatedControl
            Dim updatedControl As New AjaxUpdatedControl()
            ' This is the ID of the control to refresh. It is resolved by ID when the AJAX manager
            ' runs, so it must match a control on the page.
            updatedControl.ControlID = "RadGrid1"
            Return updatedControl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control13(__ctrl As AjaxUpdatedControlsCollection)
            Dim updatedControl As AjaxUpdatedControl = __BuildControl__control14()
            __ctrl.Add(updatedControl)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As AjaxSetting
            Dim setting As New AjaxSetting()
            ' RadGrid1 both triggers the update and receives it, so its own postbacks refresh only
            ' the grid.
            setting.AjaxControlID = "RadGrid1"
            __BuildControl__control13(setting.UpdatedControls)
            Return setting
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(__ctrl As AjaxSettingsCollection)
            Dim setting As AjaxSetting = __BuildControl__control12()
            __ctrl.Add(setting)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As AjaxUpdatedControl
            Dim updatedControl As New AjaxUpdatedControl()
            updatedControl.ControlID = "MainPanel"
            Return updatedControl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(__ctrl As AjaxUpdatedControlsCollection)
            Dim updatedControl As AjaxUpdatedControl = __BuildControl__control18()
            __ctrl.Add(updatedControl)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As AjaxSetting
            Dim setting As New AjaxSetting()
            ' A postback from SearchButton refreshes MainPanel together with everything that panel
            ' contains.
            setting.AjaxControlID = "SearchButton"
            __BuildControl__control17(setting.UpdatedControls)
            Return setting
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(__ctrl As AjaxSettingsCollection)
            Dim setting As AjaxSetting = __BuildControl__control16()
            __ctrl.Add(setting)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
            Dim ajaxManager As New RadAjaxManager()
            RadAjaxManager1 = ajaxManager
            ' The theme skin is applied before the ID and the explicit settings, so the values set
            ' below override the skin values.
            ajaxManager.ApplyStyleSheetSkin(Me)
            ajaxManager.ID = "RadAjaxManager1"
            ' Set as a plain attribute string rather than a typed property. Its value matches the
            ' script manager's 3600-second timeout.
            DirectCast(ajaxManager, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
            ' Two settings are added in order: the grid updates itself, and the search button
            ' updates the main panel.
            __BuildControl__control11(ajaxManager.AjaxSettings)
            __BuildControl__control15(ajaxManager.AjaxSettings)
            Me.__PageInspector_SetTraceData(New Object() {ajaxManager, Nothing, 7001, 762, False})
            Return ajaxManager
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As LiteralControl
            ' Opens the outer page container div that wraps the rest of the body markup.
            Dim literal As New LiteralControl(vbCrLf & vbCrLf & "        <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "            ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7763, 82, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As LiteralControl
            ' Opens the inner container, the padding container and the title div, and leaves the
            ' title div open for the image that follows.
            Dim literal As New LiteralControl(vbCrLf &
                "                <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf &
                "                    <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf &
                "                        <div class=""title"">" & vbCrLf &
                "                            ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 7945, 250, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
            Dim titleImage As New System.Web.UI.WebControls.Image()
            Image2 = titleImage
            titleImage.ApplyStyleSheetSkin(Me)
            titleImage.ID = "Image2"
            titleImage.ImageUrl = "~/images/black-sync-16.png"
            titleImage.ImageAlign = System.Web.UI.WebControls.ImageAlign.Baseline
            Me.__PageInspector_SetTraceData(New Object() {titleImage, Nothing, 8195, 100, False})
            Return titleImage
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As LiteralControl
            ' Closes the title div opened by the previous literal. It then writes the instructions
            ' and opens the search filter fieldset and the first table cell, which will hold the
            ' user account search box.
            Dim literal As New LiteralControl("&nbsp;Bulk Password Resets</div>" & vbCrLf &
                "                        <div class=""line"" style=""width: 240px;""></div>" & vbCrLf &
                "                        Please filter the search results below for all the Records you would like to reset in bulk, and then select what schedule you would like the resets to be executed on.<br />" & vbCrLf &
                "                        <br />" & vbCrLf &
                "                        <div>" & vbCrLf &
                "                            <table style=""padding: 0px; border: 0px;"">" & vbCrLf &
                "                                <tr>" & vbCrLf &
                "                                    <td style=""vertical-align: top; width: 650px"">" & vbCrLf &
                "                                        <fieldset>" & vbCrLf &
                "                                            <legend>Search Filter</legend>" & vbCrLf &
                "                                            <div style=""padding-top: 15px; padding-left: 5px; height: 83px;"">" & vbCrLf &
                vbCrLf &
                "                                                <table>" & vbCrLf &
                "                                                    <tr>" & vbCrLf &
                "                                                        <td style=""vertical-align: top;"">" & vbCrLf &
                "                                                            <div style=""padding-bottom: 3px; font-weight: bold;"">Passwordstate User Account</div>" & vbCrLf &
                "                                                             ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 8295, 1216, True})
            Return literal
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As DataBoundLiteralControl
            ' Holds two static strings and one data-bound slot. Rendering writes static string 0,
            ' then the bound value, then static string 1.
            Dim dataBoundLiteral As New DataBoundLiteralControl(2, 1)
            dataBoundLiteral.TemplateControl = Me
            dataBoundLiteral.SetStaticString(0, vbCrLf & "                                                                     ")
            dataBoundLiteral.SetStaticString(1, vbCrLf & "                                                                 ")
            ' The bound slot is filled only when DataBinding fires, which happens for each
            ' drop-down item the template is instantiated in.
            AddHandler dataBoundLiteral.DataBinding, AddressOf __DataBind__control23
            Me.__PageInspector_SetTraceData(New Object() {dataBoundLiteral, Nothing, 9986, 151, False})
            Return dataBoundLiteral
        End Function

        ''' <summary>
        ''' Runs while each drop-down item data-binds. It casts the binding container to an
        ''' auto-complete drop-down item, so using the template in any other container throws
        ''' InvalidCastException. It then reads DisplayName from the item's data and HTML-encodes it
        ''' into slot 0, so names containing markup show as text.
        ''' </summary>
        Public Sub __DataBind__control23(sender As Object, e As EventArgs)
            Dim Container As Telerik.Web.UI.AutoCompleteBox.DropDownItem
            Dim dataBoundLiteral As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(dataBoundLiteral.BindingContainer, Telerik.Web.UI.AutoCompleteBox.DropDownItem)
            dataBoundLiteral.SetDataBoundString(0, Convert.ToString(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "DisplayName")), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control22(__ctrl As Control)
            Dim dataBoundLiteral As DataBoundLiteralControl = __BuildControl__control23()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(dataBoundLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUserAccounts() As RadAutoCompleteBox
            Dim autoComplete As New RadAutoCompleteBox()
            UserAccounts = autoComplete
            autoComplete.ApplyStyleSheetSkin(Me)
            ' The template is supplied through a CompiledTemplateBuilder, which calls
            ' __BuildControl__control22 each time an item instantiates the template.
            autoComplete.DropDownItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control22))
            autoComplete.ID = "UserAccounts"
            autoComplete.Width = New Unit(323.0R, UnitType.Pixel)
            autoComplete.DropDownWidth = New Unit(323.0R, UnitType.Pixel)
            autoComplete.DropDownHeight = New Unit(400.0R, UnitType.Pixel)
            autoComplete.Skin = "Metro"
            ' The drop-down lists at most 50 matches for each search.
            autoComplete.MaxResultCount = 50
            autoComplete.ShowLoadingIcon = True
            DirectCast(autoComplete, IAttributeAccessor).SetAttribute("DropDownSettings-CssClass", "SearchWordWrap")
            ' Entries display DisplayName and carry UserID as their value. The template's Eval
            ' reads the same DisplayName field.
            autoComplete.DataTextField = "DisplayName"
            autoComplete.DataValueField = "UserID"
            ' Token input in single-selection mode with no custom entry means only one existing
            ' account can be chosen. AutoPostBack then posts back when that selection changes.
            autoComplete.AllowCustomEntry = False
            autoComplete.InputType = RadAutoCompleteInputType.Token
            autoComplete.TextSettings.SelectionMode = RadAutoCompleteSelectionMode.Single
            ' A client-side function named onLoad must be defined in the page's script for this
            ' load handler to run.
            autoComplete.OnClientLoad = "onLoad"
            autoComplete.AutoPostBack = True
            Me.__PageInspector_SetTraceData(New Object() {autoComplete, Nothing, 9511, 807, False})
            Return autoComplete
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As LiteralControl
            ' Closes the user account cell, adds a 10-pixel spacer cell and opens the Site
            ' Location cell for the next control.
            Dim literal As New LiteralControl("                                                          " & vbCrLf &
                "                                                        </td>" & vbCrLf &
                "                                                        <td style=""width: 10px; vertical-align: top;""></td>" & vbCrLf &
                "                                                        <td style=""vertical-align: top;"">" & vbCrLf &
                "                                                            <div style=""padding-bottom: 3px; font-weight: bold;"">Site Location</div>" & vbCrLf &
                "                                                            ")
            Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 10318, 517, True})
            Return literal
        End Function

    End Class

End Namespace
