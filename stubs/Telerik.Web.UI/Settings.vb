' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' Enums, settings objects, event arguments and delegates that the page sets or handles. Settings
' that only shape Telerik's own look or client features are plain properties and do nothing more.

Namespace Telerik.Web.UI

    Public Enum RadComboBoxFilter
        None
        Contains
        StartsWith
    End Enum

    Public Enum RadAutoCompleteFilter
        Contains
        StartsWith
    End Enum

    Public Enum RadAutoCompleteInputType
        Token
        Text
    End Enum

    Public Enum RadAutoCompleteSelectionMode
        [Single]
        Multiple
    End Enum

    ''' <summary>
    ''' Telerik's GridKnownFunction has many more members, such as StartsWith and GreaterThan; only
    ''' these three exist here.
    ''' </summary>
    Public Enum GridKnownFunction
        NoFilter
        Contains
        EqualTo
    End Enum

    ''' <summary>
    ''' Telerik's pager modes also include Slider, which this enum lacks, and the grid here renders
    ''' the same Prev and Next pager for every mode.
    ''' </summary>
    Public Enum GridPagerMode
        NextPrev
        NumericPages
        NextPrevAndNumeric
        Advanced
    End Enum

    Public Enum ToolTipRelativeDisplay
        Mouse
        Element
        BrowserWindow
    End Enum

    Public Enum ToolTipPosition
        TopCenter
        BottomCenter
        Center
    End Enum

    Public Enum AnimationType
        None
        Linear
        OutQuint
    End Enum

    Public Class AnimationSettings
        Public Property Type As AnimationType
        Public Property Duration As Integer
    End Class

    Public Class AutoCompleteTextSettings
        Public Property SelectionMode As RadAutoCompleteSelectionMode
    End Class

    Public Class MenuItemGroupSettings
        Public Property OffsetX As Integer
        Public Property OffsetY As Integer
    End Class

    Public Class GridGroupingSettings
        ''' <summary>
        ''' Defaults to False here, while Telerik defaults CaseSensitive to True.
        ''' </summary>
        Public Property CaseSensitive As Boolean
    End Class

    Public Class GridPagerStyle
        Public Property Mode As GridPagerMode
    End Class

    Public Class GridFilterMenu
        Public Property Skin As String
        Public Property EnableTheming As Boolean
        Public ReadOnly Property CollapseAnimation As New AnimationSettings()
    End Class

    Public Class GridSelecting
        Public Property AllowRowSelect As Boolean
        Public Property UseClientSelectColumnOnly As Boolean
    End Class

    Public Class GridResizing
        Public Property AllowResizeToFit As Boolean
        Public Property AllowColumnResize As Boolean
        Public Property AllowRowResize As Boolean
        Public Property ResizeGridOnColumnResize As Boolean
        Public Property ClipCellContentOnResize As Boolean
        Public Property EnableRealTimeResize As Boolean
    End Class

    ''' <summary>Names of the page's client functions that the grid calls for its rows.</summary>
    Public Class GridClientEvents
        ''' <summary>
        ''' Telerik's GridClientEvents has many more client events; only these three are kept and
        ''' written onto the rendered grid.
        ''' </summary>
        Public Property OnRowCreated As String = ""
        Public Property OnRowSelected As String = ""
        Public Property OnRowDeselected As String = ""
    End Class

    Public Class GridClientSettings
        Public Enum GridColumnsReorderMethod
            Swap
            Reorder
        End Enum

        Public Property AllowColumnsReorder As Boolean
        Public Property ReorderColumnsOnClient As Boolean
        Public Property ColumnsReorderMethod As GridColumnsReorderMethod
        Public Property EnableRowHoverStyle As Boolean
        Public ReadOnly Property Selecting As New GridSelecting()
        Public ReadOnly Property Resizing As New GridResizing()
        Public ReadOnly Property ClientEvents As New GridClientEvents()
    End Class

    Public Class GridNeedDataSourceEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub GridNeedDataSourceEventHandler(sender As Object, e As GridNeedDataSourceEventArgs)

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs

        Public Sub New(text As String, oldText As String, value As String, oldValue As String)
            Me.Text = text
            Me.OldText = oldText
            Me.Value = value
            Me.OldValue = oldValue
        End Sub

        Public ReadOnly Property Text As String
        Public ReadOnly Property OldText As String
        Public ReadOnly Property Value As String
        Public ReadOnly Property OldValue As String
    End Class

    Public Delegate Sub RadComboBoxSelectedIndexChangedEventHandler(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs)

    Public Class AutoCompleteEntryEventArgs
        Inherits EventArgs

        Public Sub New(entry As AutoCompleteBoxEntry)
            Me.Entry = entry
        End Sub

        Public ReadOnly Property Entry As AutoCompleteBoxEntry
    End Class

    Public Delegate Sub AutoCompleteEntryEventHandler(sender As Object, e As AutoCompleteEntryEventArgs)

    Public Class RadMenuEventArgs
        Inherits EventArgs

        Public Sub New(item As RadMenuItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As RadMenuItem
    End Class

    Public Delegate Sub RadMenuEventHandler(sender As Object, e As RadMenuEventArgs)

End Namespace
