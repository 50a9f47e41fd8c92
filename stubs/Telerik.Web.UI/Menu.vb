' Stand-in for Telerik's menu, written from the page's calls: nested lists of its items, where an item
' that posts back is a postback link whose click raises ItemClick on the server. Animations, skins and
' client events are kept as plain properties.
Public Enum AnimationType
    None
    OutQuint
End Enum

Public Class AnimationSettings
    Public Property Type As AnimationType
    Public Property Duration As Integer
End Class

Public Class MenuItemGroupSettings
    Public Property OffsetX As Integer
    Public Property OffsetY As Integer
End Class

Public Class RadMenuItem
    Inherits WebControl

    Public Property Text As String = ""
    Public Property ImageUrl As String
    Public Property HoveredImageUrl As String
    Public Property ExpandedImageUrl As String
    Public Property FocusedCssClass As String
    Public Property PostBack As Boolean = True
    Public ReadOnly Property GroupSettings As New MenuItemGroupSettings()
    Public ReadOnly Property Items As New RadMenuItemCollection()
End Class

Public Class RadMenuItemCollection
    Inherits List(Of RadMenuItem)
End Class

Public Class RadMenuEventArgs
    Inherits EventArgs

    Public Sub New(item As RadMenuItem)
        Me.Item = item
    End Sub

    Public ReadOnly Property Item As RadMenuItem
End Class

Public Class RadMenu
    Inherits WebControl
    Implements IPostBackEventHandler

    Public Event ItemClick(sender As Object, e As RadMenuEventArgs)

    Public ReadOnly Property Items As New RadMenuItemCollection()
    Public Property Skin As String
    ''' <summary>
    ''' Ignored: every submenu is rendered as a nested list with no script to open or close it,
    ''' while Telerik's menu opens submenus on hover, or on click when this is True.
    ''' </summary>
    Public Property ClickToOpen As Boolean
    ''' <summary>
    ''' Never rendered, so no client function runs before the postback, unlike Telerik's menu, which
    ''' calls it and lets it cancel the click.
    ''' </summary>
    Public Property OnClientItemClicking As String
    Public ReadOnly Property ExpandAnimation As New AnimationSettings()
    Public ReadOnly Property CollapseAnimation As New AnimationSettings()

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Div
        End Get
    End Property

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        RenderItems(writer, Items, "")
    End Sub

    ' Each item's postback argument is its path of indexes from the root, such as "0:1".
    Private Sub RenderItems(writer As HtmlTextWriter, list As RadMenuItemCollection, path As String)
        writer.RenderBeginTag(HtmlTextWriterTag.Ul)
        For i As Integer = 0 To list.Count - 1
            Dim item As RadMenuItem = list(i)
            item.Attributes.AddAttributes(writer)
            writer.RenderBeginTag(HtmlTextWriterTag.Li)
            If item.PostBack Then
                writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, path & i))
                writer.RenderBeginTag(HtmlTextWriterTag.A)
            Else
                writer.RenderBeginTag(HtmlTextWriterTag.Span)
            End If
            If Not String.IsNullOrEmpty(item.ImageUrl) Then
                writer.AddAttribute(HtmlTextWriterAttribute.Src, ResolveClientUrl(item.ImageUrl))
                writer.AddAttribute(HtmlTextWriterAttribute.Alt, "")
                writer.RenderBeginTag(HtmlTextWriterTag.Img)
                writer.RenderEndTag()
            End If
            writer.WriteEncodedText(item.Text)
            writer.RenderEndTag()
            If item.Items.Count > 0 Then RenderItems(writer, item.Items, path & i & ":")
            writer.RenderEndTag()
        Next
        writer.RenderEndTag()
    End Sub

    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
        Dim list As RadMenuItemCollection = Items
        Dim item As RadMenuItem = Nothing
        For Each index As String In eventArgument.Split(":"c)
            item = list(Integer.Parse(index))
            list = item.Items
        Next
        RaiseEvent ItemClick(Me, New RadMenuEventArgs(item))
    End Sub
End Class
