' Stand-in for Telerik.Web.UI (Telerik's ASP.NET AJAX controls), which no registry serves here.
' RadDateTimePicker: a text box showing the selected date and time in the picker's culture.

Namespace Telerik.Web.UI

    Public Class RadDateInput
        Inherits WebControl
    End Class

    Public Class RadDateTimePicker
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Property Skin As String
        Public ReadOnly Property DateInput As New RadDateInput()

        ''' <summary>The culture the date is shown and read in, kept across postbacks.</summary>
        Public Property Culture As CultureInfo
            Get
                Return New CultureInfo(If(CStr(ViewState("Culture")), CultureInfo.CurrentCulture.Name))
            End Get
            Set(value As CultureInfo)
                ViewState("Culture") = value.Name
            End Set
        End Property

        Public Property SelectedDate As Date?
            Get
                Return CType(ViewState("SelectedDate"), Date?)
            End Get
            Set(value As Date?)
                ViewState("SelectedDate") = value
            End Set
        End Property

        ''' <summary>The selected date, or Nothing when none is.</summary>
        Public Property DbSelectedDate As Object
            Get
                Return If(SelectedDate.HasValue, CObj(SelectedDate.Value), Nothing)
            End Get
            Set(value As Object)
                SelectedDate = If(value Is Nothing OrElse TypeOf value Is DBNull, Nothing, CType(CDate(value), Date?))
            End Set
        End Property

        Private ReadOnly Property DisplayFormat As String
            Get
                Return Culture.DateTimeFormat.ShortDatePattern & " " & Culture.DateTimeFormat.LongTimePattern
            End Get
        End Property

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As Date
            If Date.TryParse(postCollection(postDataKey), Culture, DateTimeStyles.None, posted) Then
                SelectedDate = posted
            Else
                SelectedDate = Nothing
            End If
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

        ''' <summary>
        ''' Only a text box is rendered, with none of the calendar or time pop-ups that Telerik's
        ''' picker has. DateInput and Skin never affect the output.
        ''' </summary>
        Protected Overrides Sub Render(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "text")
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, If(SelectedDate.HasValue, SelectedDate.Value.ToString(DisplayFormat, Culture), ""))
            If Not Width.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.Width, Width.ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
        End Sub
    End Class

End Namespace
