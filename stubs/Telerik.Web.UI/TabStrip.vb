' Stand-in for Telerik's tab strip and multi-page, written from the page's calls: each tab is a postback
' link, and a click shows the page view of the same index while the other views do not render.
Public Class RadTab
    Public Property Text As String
End Class

Public Class RadTabCollection
    Inherits List(Of RadTab)
End Class

Public Class RadTabStrip
    Inherits WebControl
    Implements IPostBackEventHandler

    Public ReadOnly Property Tabs As New RadTabCollection()
    Public Property MultiPageID As String

    Public Property SelectedIndex As Integer
        Get
            Return CInt(If(ViewState("SelectedIndex"), 0))
        End Get
        Set(value As Integer)
            ViewState("SelectedIndex") = value
        End Set
    End Property

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Div
        End Get
    End Property

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        writer.RenderBeginTag(HtmlTextWriterTag.Ul)
        For i As Integer = 0 To Tabs.Count - 1
            If i = SelectedIndex Then writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsSelected")
            writer.RenderBeginTag(HtmlTextWriterTag.Li)
            ' Every tab posts back, while Telerik's tab strip with a multi-page switches views in
            ' the browser and posts back only when AutoPostBack is set.
            writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, i.ToString()))
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.WriteEncodedText(Tabs(i).Text)
            writer.RenderEndTag()
            writer.RenderEndTag()
        Next
        writer.RenderEndTag()
    End Sub

    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
        ' No TabClick event is raised here, unlike Telerik's tab strip.
        SelectedIndex = Integer.Parse(eventArgument)
        CType(NamingContainer.FindControl(MultiPageID), RadMultiPage).SelectedIndex = SelectedIndex
    End Sub
End Class

Public Class RadPageView
    Inherits Panel
End Class

Public Class RadMultiPage
    Inherits WebControl

    Public Property SelectedIndex As Integer
        Get
            Return CInt(If(ViewState("SelectedIndex"), 0))
        End Get
        Set(value As Integer)
            ViewState("SelectedIndex") = value
        End Set
    End Property

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Div
        End Get
    End Property

    Protected Overrides Sub OnPreRender(e As EventArgs)
        Dim index As Integer = 0
        For Each view As RadPageView In Controls.OfType(Of RadPageView)()
            view.Visible = (index = SelectedIndex)
            index += 1
        Next
        MyBase.OnPreRender(e)
    End Sub
End Class
