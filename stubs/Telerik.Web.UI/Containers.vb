' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' The script manager, the containers, the AJAX manager (full postbacks only: its settings cause no
' partial rendering) and the skin registrar, with the one skin image that the page asks for.

<Assembly: WebResource("Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png", "image/png")>

Namespace Telerik.Web.UI

    ''' <summary>A plain ScriptManager.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager

        Public Sub New()
            EnablePartialRendering = False
        End Sub
    End Class

    ''' <summary>A container whose content the page renders itself.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>A div holding the page's controls, with the page's width, height and CssClass.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    ''' <summary>Renders its content plainly, next to its target.</summary>
    Public Class RadToolTip
        Inherits WebControl

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Span)
        End Sub

        Public Property TargetControlID As String
        Public Property RelativeTo As ToolTipRelativeDisplay
        Public Property Position As ToolTipPosition
        Public Property Skin As String
        Public Property Sticky As Boolean
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits List(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxSettingsCollection
        Inherits List(Of AjaxSetting)
    End Class

    ''' <summary>Renders nothing; its settings are kept, and every postback is a full one.</summary>
    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        ''' <summary>Shows the text in a browser alert once the postback's page has loaded.</summary>
        Public Sub Alert(text As String)
            Page.ClientScript.RegisterStartupScript(GetType(RadAjaxManager), "alert" & text.GetHashCode(),
                "window.alert(""" & HttpUtility.JavaScriptStringEncode(text) & """);", True)
        End Sub

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class

    ''' <summary>The stand-in's client script, written once into each page that holds a control of it.</summary>
    Friend Module ClientLibrary
        Private ReadOnly Script As String = New IO.StreamReader(GetType(ClientLibrary).Assembly.GetManifestResourceStream("TelerikStandIn.client.js")).ReadToEnd()

        Sub Register(control As Control)
            control.Page.ClientScript.RegisterClientScriptBlock(GetType(ClientLibrary), "TelerikStandIn", Script, True)
            control.Page.ClientScript.GetPostBackEventReference(control, "")
        End Sub

        ''' <summary>A data- attribute naming a page client function, or nothing when none is named.</summary>
        Sub AddHandlerAttribute(writer As HtmlTextWriter, name As String, handler As String)
            If Not String.IsNullOrEmpty(handler) Then writer.AddAttribute("data-" & name, handler)
        End Sub
    End Module

End Namespace

Namespace Telerik.Web

    Public Class SkinRegistrar
        Public Shared Function GetWebResourceUrl(page As Page, type As Type, name As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, name)
        End Function
    End Class

End Namespace
