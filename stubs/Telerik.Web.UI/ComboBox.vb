' Stand-in for Telerik's combo box, written from the page's calls: a select list of its items that posts
' the chosen value back.
Public Class RadComboBoxItem
    Inherits Control

    Public Property Text As String
    Public Property Value As String
End Class

Public Class RadComboBoxItemCollection
    Inherits List(Of RadComboBoxItem)
End Class

<ValidationProperty("SelectedValue")>
Public Class RadComboBox
    Inherits WebControl
    Implements IPostBackDataHandler

    Public ReadOnly Property Items As New RadComboBoxItemCollection()

    Public Property SelectedIndex As Integer
        Get
            Return Math.Min(CInt(If(ViewState("SelectedIndex"), 0)), Items.Count - 1)
        End Get
        Set(value As Integer)
            ViewState("SelectedIndex") = value
        End Set
    End Property

    Public ReadOnly Property SelectedItem As RadComboBoxItem
        Get
            Return If(SelectedIndex < 0, Nothing, Items(SelectedIndex))
        End Get
    End Property

    Public Property SelectedValue As String
        Get
            Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
        End Get
        Set(value As String)
            Dim index As Integer = Items.FindIndex(Function(item) item.Value = value)
            If index >= 0 Then SelectedIndex = index
        End Set
    End Property

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Select
        End Get
    End Property

    Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        MyBase.AddAttributesToRender(writer)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        For i As Integer = 0 To Items.Count - 1
            writer.AddAttribute(HtmlTextWriterAttribute.Value, Items(i).Value)
            If i = SelectedIndex Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
            writer.RenderBeginTag(HtmlTextWriterTag.Option)
            writer.WriteEncodedText(Items(i).Text)
            writer.RenderEndTag()
        Next
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        SelectedValue = postCollection(postDataKey)
        ' Returning False means no change event is ever raised, unlike Telerik's combo box, which
        ' raises SelectedIndexChanged when the posted item differs from the previous one.
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub
End Class
