' Stand-in for Telerik's grid, written from the page's calls: a table with a header row, one item per row
' of the current page with each visible column's template instantiated in it, and a next/previous pager.
' It asks for its rows through NeedDataSource, keeps each row's data keys in view state and recreates
' the items from them on postback. Filtering, grouping, resizing, reordering and client settings are
' kept as plain properties.
Imports System.Collections
Imports System.ComponentModel

Public Enum GridPagerMode
    NextPrev
End Enum

Public Class GridPagerStyle
    ''' <summary>
    ''' Mode changes nothing here: the pager always shows Prev and Next links with a page count,
    ''' whereas Telerik's grid defaults to NextPrevAndNumeric with page number links.
    ''' </summary>
    Public Property Mode As GridPagerMode
End Class

Public Class GridTemplateColumn
    Public Property ItemTemplate As ITemplate
    Public Property DataField As String
    Public Property UniqueName As String
    Public Property SortExpression As String
    Public Property HeaderText As String
    Public Property DataType As Type
    Public Property Visible As Boolean = True
    Public Property AllowFiltering As Boolean = True
    Public Property FilterControlWidth As Unit
    Public ReadOnly Property HeaderStyle As New TableItemStyle()
    Public ReadOnly Property ItemStyle As New TableItemStyle()
End Class

Public Class GridColumnCollection
    Inherits List(Of GridTemplateColumn)
End Class

Public Class GridTableView
    Public Property DataKeyNames As String() = New String() {}
    ''' <summary>
    ''' Never rendered, so no key values reach the browser, unlike Telerik's grid, which exposes
    ''' these keys to its client-side row events.
    ''' </summary>
    Public Property ClientDataKeyNames As String()
    Public ReadOnly Property PagerStyle As New GridPagerStyle()
    Public ReadOnly Property Columns As New GridColumnCollection()
End Class

Public Class GridGroupingSettings
    Public Property CaseSensitive As Boolean
End Class

Public Class GridSelecting
    Public Property AllowRowSelect As Boolean
End Class

Public Class GridResizing
    Public Property AllowResizeToFit As Boolean
    Public Property AllowColumnResize As Boolean
    Public Property AllowRowResize As Boolean
    Public Property ResizeGridOnColumnResize As Boolean
    Public Property ClipCellContentOnResize As Boolean
    Public Property EnableRealTimeResize As Boolean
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
End Class

Public Class GridFilterMenu
    Public Property Skin As String
    Public Property EnableTheming As Boolean
    Public ReadOnly Property CollapseAnimation As New AnimationSettings()
End Class

Public Class GridNeedDataSourceEventArgs
    Inherits EventArgs
End Class

''' <summary>One row of the grid: the naming and binding container of its templates.</summary>
Public Class GridItem
    Inherits TableRow
    Implements INamingContainer, IDataItemContainer

    Public Sub New(itemIndex As Integer)
        Me.ItemIndex = itemIndex
        ID = "i" & itemIndex
    End Sub

    Public ReadOnly Property ItemIndex As Integer
    Public Property DataItem As Object Implements IDataItemContainer.DataItem

    Public ReadOnly Property DataItemIndex As Integer Implements IDataItemContainer.DataItemIndex
        Get
            Return ItemIndex
        End Get
    End Property

    Public ReadOnly Property DisplayIndex As Integer Implements IDataItemContainer.DisplayIndex
        Get
            Return ItemIndex
        End Get
    End Property

    Public Function GetDataKeyValue(keyName As String) As Object
        Dim grid As RadGrid = CType(Parent, RadGrid)
        Return CType(grid.DataKeyValues(ItemIndex), Object())(Array.IndexOf(grid.MasterTableView.DataKeyNames, keyName))
    End Function
End Class

Public Class RadGrid
    Inherits WebControl
    Implements INamingContainer, IPostBackEventHandler

    Public Event NeedDataSource(sender As Object, e As GridNeedDataSourceEventArgs)

    Public Property DataSource As Object
    Public Property AllowPaging As Boolean
    Public Property PageSize As Integer = 10
    ''' <summary>
    ''' Ignored: header cells show plain HeaderText, while Telerik's grid makes a column's header a
    ''' sort link when sorting is allowed and the column has a SortExpression.
    ''' </summary>
    Public Property AllowSorting As Boolean
    Public Property Skin As String
    ''' <summary>
    ''' Ignored: only the declared columns render, while Telerik's grid, where this defaults to
    ''' True, generates a column for each field of the data.
    ''' </summary>
    Public Property AutoGenerateColumns As Boolean
    Public Property ShowHeader As Boolean = True
    Public Property AllowFilteringByColumn As Boolean
    Public Property ShowStatusBar As Boolean
    Public Property EnableLinqExpressions As Boolean
    Public ReadOnly Property MasterTableView As New GridTableView()
    Public ReadOnly Property GroupingSettings As New GridGroupingSettings()
    Public ReadOnly Property ClientSettings As New GridClientSettings()
    Public ReadOnly Property FilterMenu As New GridFilterMenu()

    Public Property CurrentPageIndex As Integer
        Get
            Return CInt(If(ViewState("CurrentPageIndex"), 0))
        End Get
        Set(value As Integer)
            ViewState("CurrentPageIndex") = value
        End Set
    End Property

    ''' <summary>The data key values of each item on the current page, in DataKeyNames order.</summary>
    Friend ReadOnly Property DataKeyValues As ArrayList
        Get
            Return CType(ViewState("DataKeyValues"), ArrayList)
        End Get
    End Property

    Private ReadOnly Property PageCount As Integer
        Get
            Dim rows As Integer = CInt(If(ViewState("RowCount"), 0))
            Return If(AllowPaging, Math.Max(1, (rows + PageSize - 1) \ PageSize), 1)
        End Get
    End Property

    Private ReadOnly Property VisibleColumns As IEnumerable(Of GridTemplateColumn)
        Get
            Return MasterTableView.Columns.Where(Function(column) column.Visible)
        End Get
    End Property

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Table
        End Get
    End Property

    ''' <summary>Asks for the rows again and builds the items of the current page from them.</summary>
    Public Sub Rebind()
        RaiseEvent NeedDataSource(Me, New GridNeedDataSourceEventArgs())
        Dim source As Object = DataSource
        If TypeOf source Is IListSource Then source = CType(source, IListSource).GetList()
        Dim rows As New List(Of Object)
        If source IsNot Nothing Then rows.AddRange(CType(source, IEnumerable).Cast(Of Object)())
        ViewState("RowCount") = rows.Count
        CurrentPageIndex = Math.Min(CurrentPageIndex, PageCount - 1)
        If AllowPaging Then rows = rows.Skip(CurrentPageIndex * PageSize).Take(PageSize).ToList()
        Controls.Clear()
        Dim keys As New ArrayList()
        ViewState("DataKeyValues") = keys
        For Each row As Object In rows
            keys.Add(MasterTableView.DataKeyNames.Select(Function(name) DataBinder.Eval(row, name)).ToArray())
            Dim item As GridItem = AddItem(keys.Count - 1)
            item.DataItem = row
            item.DataBind()
        Next
        ChildControlsCreated = True
    End Sub

    Private Function AddItem(itemIndex As Integer) As GridItem
        Dim item As New GridItem(itemIndex)
        For Each column As GridTemplateColumn In VisibleColumns
            Dim cell As New TableCell()
            cell.ApplyStyle(column.ItemStyle)
            column.ItemTemplate.InstantiateIn(cell)
            item.Cells.Add(cell)
        Next
        Controls.Add(item)
        Return item
    End Function

    Protected Overrides Sub CreateChildControls()
        If DataKeyValues Is Nothing Then Return
        For i As Integer = 0 To DataKeyValues.Count - 1
            AddItem(i)
        Next
    End Sub

    Protected Overrides Sub OnPreRender(e As EventArgs)
        If DataKeyValues Is Nothing Then Rebind()
        MyBase.OnPreRender(e)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        If ShowHeader Then
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            For Each column As GridTemplateColumn In VisibleColumns
                column.HeaderStyle.AddAttributesToRender(writer)
                writer.RenderBeginTag(HtmlTextWriterTag.Th)
                writer.WriteEncodedText(column.HeaderText)
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
        End If
        MyBase.RenderContents(writer)
        If PageCount > 1 Then
            writer.RenderBeginTag(HtmlTextWriterTag.Tr)
            writer.AddAttribute(HtmlTextWriterAttribute.Colspan, VisibleColumns.Count().ToString())
            writer.RenderBeginTag(HtmlTextWriterTag.Td)
            RenderPagerLink(writer, "Prev", "&lt; Prev", CurrentPageIndex > 0)
            writer.Write(" Page {0} of {1} ", CurrentPageIndex + 1, PageCount)
            RenderPagerLink(writer, "Next", "Next &gt;", CurrentPageIndex < PageCount - 1)
            writer.RenderEndTag()
            writer.RenderEndTag()
        End If
    End Sub

    Private Sub RenderPagerLink(writer As HtmlTextWriter, argument As String, text As String, enabled As Boolean)
        If enabled Then writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, argument))
        writer.RenderBeginTag(HtmlTextWriterTag.A)
        writer.Write(text)
        writer.RenderEndTag()
    End Sub

    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
        ' No PageIndexChanged event is raised before the rows are requested again, unlike
        ' Telerik's grid, which raises it on every page change ahead of NeedDataSource.
        CurrentPageIndex += If(eventArgument = "Next", 1, -1)
        Rebind()
    End Sub
End Class
