' Builds the server controls for the browser-extension part of a preferences page: an auto-logout
' radio list, an idle-minutes text box, a hidden notice div, an Add link beside a URL text box,
' and a Telerik RadGrid of ignored URLs. Each builder creates one control, stores it in the page
' field of the same name, applies the page's skin, sets its properties, adds any children in
' render order through IParserAccessor, and passes it to __PageInspector_SetTraceData. The grid's
' columns use template builders that run once per row during data binding, and their handlers read
' SettingID and URL from that row's data. Each row has an action menu whose Delete item can raise
' RadMenu1_ItemClick. Literal controls carry the surrounding fieldset markup, so the order in
' which they are added sets the page layout.
Option Strict On
Option Explicit On

Imports Microsoft.VisualBasic
Imports System
Imports System.Web
Imports System.Web.Caching
Imports System.Globalization
Imports System.Web.Security.AntiXss
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI
Imports Microsoft.ApplicationBlocks.Data
Imports System.Data.SqlClient

Namespace ASP
Partial Public Class preferences_default_aspx
    Inherits Global.preferences_default

    ''' <summary>
    ''' Adds the two list items to the collection it is given. Items are added in call order, so the
    ''' item from control385 comes first and the one from control386 second.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control384(ByVal __ctrl As ListItemCollection)
        Dim firstItem As ListItem = Me.__BuildControl__control385()
        __ctrl.Add(firstItem)
        Dim secondItem As ListItem = Me.__BuildControl__control386()
        __ctrl.Add(secondItem)
    End Sub

    ''' <summary>
    ''' Builds the auto-logout radio list. It assigns the BEAutoLogoutAfterClose field before
    ''' setting any properties, so page code reads this same instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBEAutoLogoutAfterClose() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.BEAutoLogoutAfterClose = ctrl
        ' Applying the skin before the explicit settings lets the values set below take precedence
        ' over skin defaults.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BEAutoLogoutAfterClose"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        ' With AutoPostBack on, changing the selection posts the page back at once instead of
        ' waiting for a button click.
        ctrl.AutoPostBack = True
        ' Fills the list by passing its Items collection to the shared item builder, which adds
        ' both options.
        Me.__BuildControl__control384(ctrl.Items)
        ' The control and fixed values are handed to the trace hook. The hook itself decides how
        ' they are used.
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 77589, 359, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Static markup with the heading for the idle-timeout setting. It renders as-is and is not
    ''' data-bound.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control387() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & vbCrLf & "                                        <br />" & vbCrLf & "                                        <strong>Automatically log out of the Browser Extension when the browser has been idle for (x) minutes:</strong><br />" & vbCrLf & "                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 77948, 251, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the idle-minutes text box for BEAutoLogoutIdle. The 330 px width and 1000-character
    ''' MaxLength match the URL box below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBEAutoLogoutIdle() As TextBox
        Dim ctrl As New TextBox()
        Me.BEAutoLogoutIdle = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BEAutoLogoutIdle"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        ' MaxLength only limits what the browser lets the user type. Nothing here checks that the
        ' text is a number.
        ctrl.MaxLength = 1000
        ' No postback on change, so the value is only sent when something else posts the form.
        ctrl.AutoPostBack = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78199, 116, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Hint text shown after the idle box. It says that 0 turns the idle logout off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control388() As LiteralControl
        Dim ctrl As New LiteralControl(" (Setting to 0 disables this feature)  " & vbCrLf & "                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78315, 81, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Opening line break for the notice div. It is the first child added in
    ''' __BuildControlBrowserSystemSettingsApplied.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control389() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                            <br />" & vbCrLf & "                                            ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78466, 98, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the info icon inside the notice div and stores it in Image5. The "~/" path is
    ''' resolved against the application root.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlImage5() As Image
        Dim ctrl As New Image()
        Me.Image5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image5"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78564, 99, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Notice text that follows the icon. It tells the user that some of these settings were set by
    ''' an administrator.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control390() As LiteralControl
        Dim ctrl As New LiteralControl(" Some settings here have by configured by your Passwordstate Security Administrator(s)" & vbCrLf & "                                         ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78663, 129, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the notice div and stores it in BrowserSystemSettingsApplied. Its three children are
    ''' added in the order literal, icon, text, which is also the order they render in.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlBrowserSystemSettingsApplied() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        Me.BrowserSystemSettingsApplied = ctrl
        ctrl.ID = "BrowserSystemSettingsApplied"
        ' Starts hidden, so neither the div nor its children are rendered while Visible stays
        ' False.
        ctrl.Visible = False
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control389()
        Dim infoImage As Image
        Dim trailingLiteral As LiteralControl
        ' AddParsedSubObject appends each child to the div's Controls collection. Swapping these
        ' calls would reorder the notice.
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(leadingLiteral)
        infoImage = Me.__BuildControlImage5()
        parser.AddParsedSubObject(infoImage)
        trailingLiteral = Me.__BuildControl__control390()
        parser.AddParsedSubObject(trailingLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78396, 402, False})
        Return ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control391() As LiteralControl
        ' Closes the previous section's div and fieldset, then opens the "Ignored URLs" fieldset.
        ' The literal from control419 closes that fieldset again.
        Dim ctrl As New LiteralControl("                                      " & vbCrLf & "                                    </div>" & vbCrLf & "                                </fieldset>" & vbCrLf & "                                <br />" & vbCrLf & "                                " & vbCrLf & "                                <fieldset style=""padding-left: 7px; padding-bottom: 10px;"">" & vbCrLf & "                                <legend>Ignored URLs</legend>" & vbCrLf & "                                     You can ignore certain URLs from prompting to save login credentials by adding them below.<br /><br />" & vbCrLf & "                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 78798, 540, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the text box where a URL to ignore is typed, stored in the URL field. It uses the
    ''' same width and length limit as the idle box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlURL() As TextBox
        Dim ctrl As New TextBox()
        Me.URL = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "URL"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        ctrl.MaxLength = 1000
        ctrl.AutoPostBack = False
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 79338, 103, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Whitespace between the URL box and the Add link.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control392() As LiteralControl
        Dim ctrl As New LiteralControl(" " & vbCrLf & "                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 79441, 43, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Caption text for the Add link. It becomes the link's only child.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control393() As LiteralControl
        Dim ctrl As New LiteralControl("Add")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 79574, 3, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Add link and stores it in AddButton. Its caption comes from a child literal, not
    ''' from the Text property.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlAddButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.AddButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AddButton"
        ctrl.CssClass = "stLink2"
        ' Clicking Add does not trigger the page's validators, so the postback happens even when
        ' other fields fail validation.
        ctrl.CausesValidation = False
        Dim captionLiteral As LiteralControl = Me.__BuildControl__control393()
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(captionLiteral)
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 79484, 110, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Instructions below the URL box. They ask for a base host name rather than a full address.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control394() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                        <br />" & vbCrLf & "                                        Enter the base URL here e.g. mypasswordstate.domain.com" & vbCrLf & "                                        <br /><br />" & vbCrLf & vbCrLf & "                                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 79594, 243, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Holder for the hidden SettingID cell. It has one static slot and one data-bound slot, and
    ''' the data-bound value is filled in on DataBinding.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control399() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(1, 1)
        ctrl.TemplateControl = Me
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control399
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 80590, 22, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Runs as each row binds. It writes the current data item's SettingID as text into the
    ''' literal's only bound slot.
    ''' </summary>
    Public Sub __DataBind__control399(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, GridItem)
        ' Convert.ToString with the current culture turns the numeric ID into its text form, for
        ' example 12 becomes "12".
        target.SetDataBoundString(0, Convert.ToString(Me.Eval("SettingID"), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template body for the SettingID column. The grid calls it once per row and passes in the
    ''' cell control to fill.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control398(ByVal __ctrl As Control)
        Dim boundLiteral As DataBoundLiteralControl = Me.__BuildControl__control399()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
    End Sub

    ''' <summary>
    ''' Receives the SettingID column's ItemStyle but sets nothing, so the column keeps its default
    ''' item style.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control400(ByVal __ctrl As TableItemStyle)
    End Sub

    ''' <summary>
    ''' Builds the SettingID column. It is typed as Short and hidden, so it carries the key without
    ''' being shown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control397() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        ' The builder delegate creates the cell content for each row. Because Nothing is passed as
        ' the extract method, no values are read back from the template.
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control398), Nothing)
        column.DataField = "SettingID"
        column.UniqueName = "SettingID"
        column.SortExpression = "SettingID"
        column.HeaderText = "SettingID"
        column.DataType = GetType(Short)
        column.Visible = False
        Me.__BuildControl__control400(column.ItemStyle)
        Return column
    End Function

    ''' <summary>
    ''' Whitespace placed before the action menu in each row's Actions cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control403() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 81109, 50, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the Delete menu entry with its text, icon and pointer cursor. PostBack is left at its
    ''' default, so a click can post back to the server.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control408() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.FocusedCssClass = "BaseColor"
        item.Text = "Delete"
        item.ImageUrl = "~/images/black-delete-16.png"
        ' The style is set as a raw attribute, so it is rendered exactly as written.
        CType(item, IAttributeAccessor).SetAttribute("style", "cursor: pointer;")
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 82046, 130, False})
        Return item
    End Function

    ''' <summary>
    ''' Adds the single Delete entry as the child of the action icon.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control407(ByVal __ctrl As RadMenuItemCollection)
        Dim deleteItem As RadMenuItem = Me.__BuildControl__control408()
        __ctrl.Add(deleteItem)
    End Sub

    ''' <summary>
    ''' Builds the root action icon. Its Delete entry appears as a submenu shifted 1 px right and 2
    ''' px down.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control406() As RadMenuItem
        Dim item As New RadMenuItem()
        item.ApplyStyleSheetSkin(Me)
        item.GroupSettings.OffsetY = 2
        item.GroupSettings.OffsetX = 1
        ' The root item does not post back, so clicking the icon only opens its submenu.
        item.PostBack = False
        CType(item, IAttributeAccessor).SetAttribute("style", "height:18px; margin-top: -2px; cursor: pointer;")
        item.ImageUrl = "~/images/action3.png"
        item.HoveredImageUrl = "~/images/action3_hover.png"
        item.ExpandedImageUrl = "~/images/action3_expanded.png"
        ' Attaches Delete under this root item, so Delete is reached only through the icon.
        Me.__BuildControl__control407(item.Items)
        Me.__PageInspector_SetTraceData(New Object() {item, Nothing, 81631, 703, False})
        Return item
    End Function

    ''' <summary>
    ''' Places the action icon as the menu's only top-level item.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control405(ByVal __ctrl As RadMenuItemCollection)
        Dim rootItem As RadMenuItem = Me.__BuildControl__control406()
        __ctrl.Add(rootItem)
    End Sub

    ''' <summary>
    ''' Builds the per-row action menu. Each grid row gets its own instance, and every instance uses
    ''' the ID RadMenu1 inside that row's naming container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control404() As RadMenu
        Dim menu As New RadMenu()
        menu.TemplateControl = Me
        menu.ApplyStyleSheetSkin(Me)
        menu.ID = "RadMenu1"
        menu.Skin = "Metro"
        CType(menu, IAttributeAccessor).SetAttribute("style", "padding-left: 15px; z-index: 10;")
        ' onGridMenuClicked1 is the client-side function run before an item click is processed. It
        ' can cancel the click, which stops the postback.
        menu.OnClientItemClicking = "onGridMenuClicked1"
        menu.BorderColor = System.Drawing.Color.Transparent
        menu.BackColor = System.Drawing.Color.Transparent
        menu.ForeColor = System.Drawing.Color.Transparent
        ' With ClickToOpen, the submenu opens on click rather than on hover. The 1 ms animations
        ' make opening and closing appear instant.
        menu.ClickToOpen = True
        menu.ExpandAnimation.Duration = 1
        menu.CollapseAnimation.Duration = 1
        ' Renders Value="RootMenu" as a plain HTML attribute on the menu element.
        CType(menu, IAttributeAccessor).SetAttribute("Value", "RootMenu")
        Me.__BuildControl__control405(menu.Items)
        ' Server-side clicks, such as Delete posting back, are routed to RadMenu1_ItemClick.
        AddHandler menu.ItemClick, AddressOf Me.RadMenu1_ItemClick
        Me.__PageInspector_SetTraceData(New Object() {menu, Nothing, 81159, 1313, False})
        Return menu
    End Function

    ''' <summary>
    ''' Whitespace placed after the action menu in the Actions cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control409() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                                            ")
        ctrl.TemplateControl = Me
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 82472, 62, True})
        Return ctrl
    End Function

    ''' <summary>
    ''' Template body for the Actions cell. It adds a leading literal, the action menu and a
    ''' trailing literal, in that order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control402(ByVal __ctrl As Control)
        Dim leadingLiteral As LiteralControl = Me.__BuildControl__control403()
        Dim actionMenu As RadMenu
        Dim trailingLiteral As LiteralControl
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(leadingLiteral)
        actionMenu = Me.__BuildControl__control404()
        parser.AddParsedSubObject(actionMenu)
        trailingLiteral = Me.__BuildControl__control409()
        parser.AddParsedSubObject(trailingLiteral)
    End Sub

    ''' <summary>
    ''' Builds the 60 px Actions column. Filtering is turned off here, so the filter row shows no
    ''' box for this column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control401() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control402), Nothing)
        column.UniqueName = "ActionsColumn"
        column.HeaderText = "Actions"
        column.AllowFiltering = False
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Center
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.HeaderStyle.Width = New Unit(60.0, UnitType.Pixel)
        column.ItemStyle.Width = New Unit(60.0, UnitType.Pixel)
        Return column
    End Function

    ''' <summary>
    ''' Holder for the URL cell. With two static strings and one bound string, it renders the first
    ''' whitespace string, then the URL, then the second whitespace string.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control412() As DataBoundLiteralControl
        Dim ctrl As New DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ctrl.SetStaticString(0, vbCrLf & "                                                    ")
        ctrl.SetStaticString(1, vbCrLf & "                                                    ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control412
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 82952, 207, False})
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the URL cell as each row binds. An empty URL is shown as a non-breaking space so the
    ''' cell keeps its height.
    ''' </summary>
    Public Sub __DataBind__control412(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As GridItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, GridItem)
        ' IIf evaluates both branches. The empty check reads URL from Container.DataItem, while
        ' the shown value comes from Me.Eval, and both values are HTML-encoded. For example, a&b
        ' renders as a&amp;b.
        target.SetDataBoundString(0, Convert.ToString(IIf(HttpUtility.HtmlEncode(DataBinder.Eval(Container.DataItem, "URL").ToString()) = "", "&nbsp;", HttpUtility.HtmlEncode(Me.Eval("URL").ToString())), CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Template body for the URL column. It adds the bound URL literal to each row's cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control411(ByVal __ctrl As Control)
        Dim boundLiteral As DataBoundLiteralControl = Me.__BuildControl__control412()
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
    End Sub

    ''' <summary>
    ''' Builds the visible URL column. Sorting and filtering use the URL field, and its filter box
    ''' is 565 px wide.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control410() As GridTemplateColumn
        Dim column As New GridTemplateColumn()
        column.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control411), Nothing)
        column.UniqueName = "URL"
        column.DataField = "URL"
        column.SortExpression = "URL"
        column.HeaderText = "URL"
        column.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        column.ItemStyle.HorizontalAlign = HorizontalAlign.Left
        column.FilterControlWidth = New Unit(565.0, UnitType.Pixel)
        Return column
    End Function

    ''' <summary>
    ''' Adds the columns in the order SettingID, Actions, URL. Because SettingID is hidden, Actions
    ''' shows as the first column.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control396(ByVal __ctrl As GridColumnCollection)
        Dim settingIdColumn As GridTemplateColumn = Me.__BuildControl__control397()
        __ctrl.Add(settingIdColumn)
        Dim actionsColumn As GridTemplateColumn = Me.__BuildControl__control401()
        __ctrl.Add(actionsColumn)
        Dim urlColumn As GridTemplateColumn = Me.__BuildControl__control410()
        __ctrl.Add(urlColumn)
    End Sub

    ''' <summary>
    ''' Configures the master table. SettingID and URL become data keys that server code can read,
    ''' and ClientDataKeyNames also exposes them in client-side row data.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control395(ByVal __ctrl As GridTableView)
        __ctrl.DataKeyNames = New String() {"SettingID", "URL"}
        __ctrl.ClientDataKeyNames = New String() {"SettingID", "URL"}
        ' The pager shows only next and previous buttons, without page numbers.
        __ctrl.PagerStyle.Mode = GridPagerMode.NextPrev
        Me.__BuildControl__control396(__ctrl.Columns)
    End Sub

    ''' <summary>
    ''' Makes text comparisons in grid filtering and grouping case-insensitive.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control413(ByVal __ctrl As GridGroupingSettings)
        __ctrl.CaseSensitive = False
    End Sub

    ''' <summary>
    ''' Rows cannot be selected by clicking them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control415(ByVal __ctrl As GridSelecting)
        __ctrl.AllowRowSelect = False
    End Sub

    ''' <summary>
    ''' Lets users resize columns and auto-fit them. Rows cannot be resized, and the grid's total
    ''' width stays fixed while a column changes size.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control416(ByVal __ctrl As GridResizing)
        __ctrl.AllowResizeToFit = True
        __ctrl.AllowColumnResize = True
        __ctrl.AllowRowResize = False
        __ctrl.ResizeGridOnColumnResize = False
        __ctrl.ClipCellContentOnResize = False
        __ctrl.EnableRealTimeResize = False
    End Sub

    ''' <summary>
    ''' Lets users drag columns to a new position. With ReorderColumnsOnClient off, each reorder is
    ''' applied by the server.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control414(ByVal __ctrl As GridClientSettings)
        __ctrl.AllowColumnsReorder = True
        __ctrl.ReorderColumnsOnClient = False
        __ctrl.ColumnsReorderMethod = GridClientSettings.GridColumnsReorderMethod.Reorder
        __ctrl.EnableRowHoverStyle = True
        Me.__BuildControl__control415(__ctrl.Selecting)
        Me.__BuildControl__control416(__ctrl.Resizing)
    End Sub

    ''' <summary>
    ''' The filter menu closes with an OutQuint easing over 200 ms.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control418(ByVal __ctrl As AnimationSettings)
        __ctrl.Type = AnimationType.OutQuint
        __ctrl.Duration = 200
    End Sub

    ''' <summary>
    ''' Gives the column filter menu the same Metro skin as the grid and sets its closing animation.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control417(ByVal __ctrl As GridFilterMenu)
        __ctrl.Skin = "Metro"
        __ctrl.EnableTheming = True
        Me.__BuildControl__control418(__ctrl.CollapseAnimation)
    End Sub

    ''' <summary>
    ''' Builds the ignored-URL grid and stores it in RadGrid1. It shows 10 rows per page, and only
    ''' the three defined columns appear because AutoGenerateColumns is off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlRadGrid1() As RadGrid
        Dim grid As New RadGrid()
        Me.RadGrid1 = grid
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "RadGrid1"
        grid.AllowPaging = True
        grid.AllowSorting = True
        grid.Skin = "Metro"
        grid.AutoGenerateColumns = False
        ' Renders AllowColumnResize as a plain attribute. Resizing itself is turned on through
        ' ClientSettings.Resizing.
        CType(grid, IAttributeAccessor).SetAttribute("AllowColumnResize", "True")
        grid.ShowHeader = True
        grid.AllowFilteringByColumn = True
        grid.PageSize = 10
        grid.ShowStatusBar = True
        ' With LINQ expressions off, the grid's filter and sort expressions are built in string
        ' form rather than as LINQ.
        grid.EnableLinqExpressions = False
        ' Sets up the table, grouping, client behaviour and filter menu in turn. Columns are added
        ' to the MasterTableView, not to the grid itself.
        Me.__BuildControl__control395(grid.MasterTableView)
        Me.__BuildControl__control413(grid.GroupingSettings)
        Me.__BuildControl__control414(grid.ClientSettings)
        Me.__BuildControl__control417(grid.FilterMenu)
        Me.__PageInspector_SetTraceData(New Object() {grid, Nothing, 79837, 4584, False})
        Return grid
    End Function

    ''' <summary>
    ''' Closes the Ignored URLs fieldset and the surrounding div that were opened in earlier
    ''' literals.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control419() As LiteralControl
        Dim ctrl As New LiteralControl(vbCrLf & "                                </fieldset>" & vbCrLf & "                                <br /><br />" & vbCrLf & "                            </div>" & vbCrLf & "                        ")
        Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 84421, 153, True})
        Return ctrl
    End Function
End Class
End Namespace
