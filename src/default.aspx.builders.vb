' The control builders of the Preferences page that the other parts of the compiled class call: the AJAX
' manager, the main panel's header, tab strip, multi-page and buttons, the Miscellaneous, Color Theme and
' Browser Extension views, and the validators. Each creates one control, stores it in its page field
' where one exists, and adds its children through IParserAccessor in render order.
Imports Telerik.Web.UI

Namespace ASP
Partial Public Class preferences_default_aspx
    Inherits Global.preferences_default
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Fills the AJAX manager's settings collection with seven settings taken from the other
    ''' builders, in a fixed order. The collection comes in as an argument rather than being created
    ''' here, so the settings land directly in the manager that owns it. A second call on the same
    ''' collection would append seven more entries rather than replace the first set.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As AjaxSettingsCollection)
        __ctrl.Add(Me.__BuildControl__control11())
        __ctrl.Add(Me.__BuildControl__control14())
        __ctrl.Add(Me.__BuildControl__control17())
        __ctrl.Add(Me.__BuildControl__control20())
        __ctrl.Add(Me.__BuildControl__control24())
        __ctrl.Add(Me.__BuildControl__control31())
        __ctrl.Add(Me.__BuildControl__control39())
    End Sub

    ''' <summary>
    ''' Assigns the page field before the settings are filled, so Me.RadAjaxManager1 already points
    ''' at this manager while control10 runs. The settings go straight into ctrl.AjaxSettings, the
    ''' manager's own collection, so no copy has to be attached afterwards.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim ctrl As New RadAjaxManager()
        Me.RadAjaxManager1 = ctrl
        ctrl.ID = "RadAjaxManager1"
        Me.__BuildControl__control10(ctrl.AjaxSettings)
        Return ctrl
    End Function

    ''' <summary>
    ''' Markup is written to the response exactly as given, so this opening div has to stay paired
    ''' with whichever later literal closes it. Removing one tag without the other would shift every
    ''' element after it into the wrong container.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control88() As LiteralControl
        Return New LiteralControl(vbCrLf & "         " & vbCrLf & "    <div>")
    End Function

    ''' <summary>
    ''' Starts the 10-pixel padded block for the header. The CRLF and spaces only shape the HTML
    ''' source, since the browser collapses whitespace between tags.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control89() As LiteralControl
        Return New LiteralControl(vbCrLf & "        " & "<div style=""padding: 10px;"">" & vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' ApplyStyleSheetSkin runs before any property is assigned. As a result, the ImageUrl and
    ''' ImageAlign set here override anything the theme's skin supplies. Moving the call below the
    ''' assignments would let the skin win instead. The "~/" prefix resolves against the application
    ''' root at render time, so the icon path does not depend on how deep this page sits in the
    ''' folder tree.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlImage1() As Image
        Dim ctrl As New Image()
        Me.Image1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image1"
        ctrl.ImageUrl = "~/images/preferences-32.png"
        ctrl.ImageAlign = ImageAlign.AbsMiddle
        Return ctrl
    End Function

    ''' <summary>
    ''' The leading space separates the bold title from the icon just before it, on the same
    ''' rendered line.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control90() As LiteralControl
        Return New LiteralControl(" <strong>Preferences</strong>" & vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' Notice text wrapped by UserAccountPolicyLabel. It is a separate control so that the span can
    ''' hide or show it as a whole.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control91() As LiteralControl
        Return New LiteralControl(" Some settings here are set by a User Account Policy")
    End Function

    ''' <summary>
    ''' Visible = False means neither the span nor its text is rendered, so the client has no
    ''' element with this ID until server code sets Visible to True. The field is assigned so that
    ''' code can toggle it later.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUserAccountPolicyLabel() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        Me.UserAccountPolicyLabel = ctrl
        ctrl.ID = "UserAccountPolicyLabel"
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control91())
        Return ctrl
    End Function

    ''' <summary>
    ''' Two line breaks end the header before the tab strip.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As LiteralControl
        Return New LiteralControl("<br /><br />" & vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' Caption of the first tab. A tab's position in the collection, not its text, decides which
    ''' page view it shows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control95() As RadTab
        Dim tab As New RadTab()
        tab.Text = "Miscellaneous"
        Return tab
    End Function

    ''' <summary>
    ''' Caption of the second tab. It is paired with the second page view, ColorThemePage.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control96() As RadTab
        Dim tab As New RadTab()
        tab.Text = "Color Theme"
        Return tab
    End Function

    ''' <summary>
    ''' Caption of the third tab. It is paired with the third page view, BrowserExtensionPage.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control97() As RadTab
        Dim tab As New RadTab()
        tab.Text = "Browser Extension"
        Return tab
    End Function

    ''' <summary>
    ''' Adds the tabs in the order Miscellaneous, Color Theme, Browser Extension. RadTabStrip pairs
    ''' tab n with page view n of the multi-page named in MultiPageID, so this order must match the
    ''' order in which RadMultiPage1 adds its views. For example, swapping the first two Add calls
    ''' here alone would make the "Color Theme" tab open the Miscellaneous view.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control94(ByVal __ctrl As RadTabCollection)
        __ctrl.Add(Me.__BuildControl__control95())
        __ctrl.Add(Me.__BuildControl__control96())
        __ctrl.Add(Me.__BuildControl__control97())
    End Sub

    ''' <summary>
    ''' MultiPageID is an ID string resolved at run time, so renaming RadMultiPage1's ID must be
    ''' mirrored here. SelectedIndex 0 is set on both the strip and the multi-page so that the first
    ''' tab and the first view start in step. Changing only one of them would highlight a tab that
    ''' does not match the visible view.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As RadTabStrip
        Dim ctrl As New RadTabStrip()
        Me.RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.SelectedIndex = 0
        Me.__BuildControl__control94(ctrl.Tabs)
        Return ctrl
    End Function

    ''' <summary>
    ''' Whitespace between the tab strip and the multi-page. It changes only the HTML source layout.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control102() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' Adds the three views as parsed children in the same order as the tabs. Index 0 is
    ''' MiscellaneousPage, which matches SelectedIndex = 0. Skin and ID are applied before the
    ''' children are added, in the same order as the other builders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As RadMultiPage
        Dim ctrl As New RadMultiPage()
        Me.RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ctrl.SelectedIndex = 0
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControlMiscellaneousPage())
        parser.AddParsedSubObject(Me.__BuildControlColorThemePage())
        parser.AddParsedSubObject(Me.__BuildControlBrowserExtensionPage())
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens the Miscellaneous view's 15-pixel padded div, which the "&lt;/div&gt;" in control212
    ''' closes. It also writes the caption of the first setting row, followed by a non-breaking
    ''' space.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control142() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        " & "<div style=""padding: 15px;"">" & vbCrLf & "                            " & "<strong>Show passwords on screen:</strong>&nbsp;")
    End Function

    ''' <summary>
    ''' The identical "&lt;br /&gt;" builders (control143, 149, 155, 161, 168, 189, 200, 206 and
    ''' 211) exist separately because a control instance can have only one parent. Reusing one
    ''' instance in two places would move it, and the first place would lose its line break.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control143() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control149() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control155() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control161() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control168() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control189() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control200() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control206() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control211() As LiteralControl
        Return New LiteralControl("<br />" & vbCrLf & "                            ")
    End Function

    ''' <summary>
    ''' The identical blank-line builders (control147, 153, 159, 166, 187, 198 and 204) each return
    ''' a fresh instance for the same one-parent reason. Each one adds an empty line between two
    ''' setting rows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control147() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control153() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control159() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control166() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control187() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control198() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control204() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            ")
    End Function

    ''' <summary>
    ''' The entity is written out unencoded, so the browser receives a real non-breaking space. A
    ''' plain space could collapse or let the line wrap at that point. The other "&amp;nbsp;"
    ''' builders below are separate instances for the one-parent reason.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control148() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control154() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control160() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control167() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control188() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control199() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control205() As LiteralControl
        Return New LiteralControl("&nbsp;")
    End Function

    ''' <summary>
    ''' Ends the row before it with a blank line, then opens the Locale row with its bold caption.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control210() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                            " & "<strong>Locale:</strong>&nbsp;")
    End Function

    ''' <summary>
    ''' Ends the last row and closes the padded div that control142 opened. The trailing indentation
    ''' sits before the view's next child.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control212() As LiteralControl
        Return New LiteralControl(vbCrLf & "                            " & "<br /><br />" & vbCrLf & "                        " & "</div>" & vbCrLf & "                        ")
    End Function

    ''' <summary>
    ''' All nine alert icons built here (this one and the eight that follow) start hidden with the
    ''' same image and tooltip. Each one has to be made visible on its own by code that holds its
    ''' field. A hidden control renders nothing, so the tooltip reaches the user only after that.
    ''' AbsBottom lines the icon's bottom up with the bottom of the text line.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlPasswordVisibilityAlert() As Image
        Dim ctrl As New Image()
        Me.PasswordVisibilityAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PasswordVisibilityAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in AutoGeneratePasswordAlert. It is the same hidden pattern as
    ''' PasswordVisibilityAlert, and differs only in the field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlAutoGeneratePasswordAlert() As Image
        Dim ctrl As New Image()
        Me.AutoGeneratePasswordAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AutoGeneratePasswordAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in EnableSearchStickinessAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlEnableSearchStickinessAlert() As Image
        Dim ctrl As New Image()
        Me.EnableSearchStickinessAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "EnableSearchStickinessAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in ShowActionsToolbarAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlShowActionsToolbarAlert() As Image
        Dim ctrl As New Image()
        Me.ShowActionsToolbarAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowActionsToolbarAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in SortPasswordListGridsAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSortPasswordListGridsAlert() As Image
        Dim ctrl As New Image()
        Me.SortPasswordListGridsAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SortPasswordListGridsAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in SortHomeFolderGridsAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSortHomeFolderGridsAlert() As Image
        Dim ctrl As New Image()
        Me.SortHomeFolderGridsAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SortHomeFolderGridsAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in DefaultPasswordListTemplateAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDefaultPasswordListTemplateAlert() As Image
        Dim ctrl As New Image()
        Me.DefaultPasswordListTemplateAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DefaultPasswordListTemplateAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in DefaultPasswordListTemplatePermissionsAlert. It is hidden until code sets
    ''' Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlDefaultPasswordListTemplatePermissionsAlert() As Image
        Dim ctrl As New Image()
        Me.DefaultPasswordListTemplatePermissionsAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DefaultPasswordListTemplatePermissionsAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Alert icon kept in LocaleAlert. It is hidden until code sets Visible.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLocaleAlert() As Image
        Dim ctrl As New Image()
        Me.LocaleAlert = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LocaleAlert"
        ctrl.ImageUrl = "~/images/red-info-16.png"
        ctrl.ImageAlign = ImageAlign.AbsBottom
        ctrl.Visible = False
        ctrl.ToolTip = "Setting disabled - set by a Security Administrator."
        Return ctrl
    End Function

    ''' <summary>
    ''' Text is what the user sees, and Value is what SelectedValue returns, so choosing "Hide"
    ''' reports the string "False". Selected = True makes Hide the starting choice before any posted
    ''' value replaces it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control145() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "False"
        ctrl.Selected = True
        ctrl.Text = "Hide"
        Return ctrl
    End Function

    ''' <summary>
    ''' "Show" reports "True". Only one item of the pair is marked Selected, because a
    ''' RadioButtonList holds a single selection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control146() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "True"
        ctrl.Text = "Show"
        Return ctrl
    End Function

    ''' <summary>
    ''' Hide is added before Show, and with RepeatDirection.Horizontal that is also their
    ''' left-to-right order on screen.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control144(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control145())
        __ctrl.Add(Me.__BuildControl__control146())
    End Sub

    ''' <summary>
    ''' The item values are exactly "True" and "False", which is what RegularExpressionValidator2
    ''' expects. Changing a Value here without changing that pattern would make the choice fail
    ''' validation; a Value of "Yes", for example, would not match ^(True|False)$.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRadioButtonList1() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.RadioButtonList1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadioButtonList1"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        Me.__BuildControl__control144(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' "Yes" maps to "True" and starts selected, so the AutoGenerateRadio list opens on Yes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control151() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "True"
        ctrl.Selected = True
        ctrl.Text = "Yes"
        Return ctrl
    End Function

    ''' <summary>
    ''' "No" maps to "False" and is not preselected.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control152() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "False"
        ctrl.Text = "No"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control150(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control151())
        __ctrl.Add(Me.__BuildControl__control152())
    End Sub

    ''' <summary>
    ''' This list uses the same True/False values and horizontal layout as RadioButtonList1.
    ''' RegularExpressionValidator3 checks its value against ^(True|False)$.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlAutoGenerateRadio() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.AutoGenerateRadio = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AutoGenerateRadio"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        Me.__BuildControl__control150(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Unlike AutoGenerateRadio and ShowActionsToolbar, the EnableSearchStickiness list preselects
    ''' "No" (False), not "Yes".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control157() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "True"
        ctrl.Text = "Yes"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control158() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "False"
        ctrl.Selected = True
        ctrl.Text = "No"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control156(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control157())
        __ctrl.Add(Me.__BuildControl__control158())
    End Sub

    ''' <summary>
    ''' RegularExpressionValidator4 checks this list's value against the same True/False pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlEnableSearchStickiness() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.EnableSearchStickiness = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "EnableSearchStickiness"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        Me.__BuildControl__control156(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' ShowActionsToolbar starts on "Yes" (True).
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control163() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "True"
        ctrl.Selected = True
        ctrl.Text = "Yes"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control164() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "False"
        ctrl.Text = "No"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control162(ByVal __ctrl As ListItemCollection)
        __ctrl.Add(Me.__BuildControl__control163())
        __ctrl.Add(Me.__BuildControl__control164())
    End Sub

    ''' <summary>
    ''' RegularExpressionValidator5 checks this list's value against the True/False pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlShowActionsToolbar() As RadioButtonList
        Dim ctrl As New RadioButtonList()
        Me.ShowActionsToolbar = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ShowActionsToolbar"
        ctrl.RepeatDirection = RepeatDirection.Horizontal
        Me.__BuildControl__control162(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Font.Bold is set after ApplyStyleSheetSkin, so the bold caption wins over any font weight
    ''' from the skin. The other Label builders below follow the same order and differ only in
    ''' field, ID and text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Label
        Dim ctrl As New Label()
        Me.Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Font.Bold = True
        ctrl.Text = "Automatically generate a password for new password records:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel5() As Label
        Dim ctrl As New Label()
        Me.Label5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label5"
        ctrl.Font.Bold = True
        ctrl.Text = "Remember the last search in the password grids:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel2() As Label
        Dim ctrl As New Label()
        Me.Label2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label2"
        ctrl.Font.Bold = True
        ctrl.Text = "Show the actions toolbar in the password grids:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel4() As Label
        Dim ctrl As New Label()
        Me.Label4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label4"
        ctrl.Font.Bold = True
        ctrl.Text = "Sort the password list grids by:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel7() As Label
        Dim ctrl As New Label()
        Me.Label7 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label7"
        ctrl.Font.Bold = True
        ctrl.Text = "Sort the home folder grids by:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel3() As Label
        Dim ctrl As New Label()
        Me.Label3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label3"
        ctrl.Font.Bold = True
        ctrl.Text = "Default password list template:"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel8() As Label
        Dim ctrl As New Label()
        Me.Label8 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label8"
        ctrl.Font.Bold = True
        ctrl.Text = "Default permissions for new password lists:"
        Return ctrl
    End Function

    ''' <summary>
    ''' For each combo item, Text is the caption and Value is the key returned by SelectedValue.
    ''' Both are "Title" here, but the two can differ, as the next item shows.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control170() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Title"
        ctrl.Value = "Title"
        Return ctrl
    End Function

    ''' <summary>
    ''' The value drops the space ("UserName") while the caption keeps it. Code comparing
    ''' SelectedValue must therefore use "UserName", not "User Name".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control171() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "User Name"
        ctrl.Value = "UserName"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control172() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Description"
        ctrl.Value = "Description"
        Return ctrl
    End Function

    ''' <summary>
    ''' Items are added as Title, User Name, Description. None is marked selected here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control169(ByVal __ctrl As RadComboBoxItemCollection)
        __ctrl.Add(Me.__BuildControl__control170())
        __ctrl.Add(Me.__BuildControl__control171())
        __ctrl.Add(Me.__BuildControl__control172())
    End Sub

    ''' <summary>
    ''' All six combo boxes built here share the 330-pixel width. New Unit(330.0, UnitType.Pixel) is
    ''' the same as "330px".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSortPasswordListGrids() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.SortPasswordListGrids = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SortPasswordListGrids"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Me.__BuildControl__control169(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' "Password List" reports "PasswordList", again with the space removed from the value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control191() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Password List"
        ctrl.Value = "PasswordList"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control192() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Tree Path"
        ctrl.Value = "TreePath"
        Return ctrl
    End Function

    ''' <summary>
    ''' Two sort options, PasswordList then TreePath, go into SortHomeFolderGrids.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control190(ByVal __ctrl As RadComboBoxItemCollection)
        __ctrl.Add(Me.__BuildControl__control191())
        __ctrl.Add(Me.__BuildControl__control192())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlSortHomeFolderGrids() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.SortHomeFolderGrids = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SortHomeFolderGrids"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Me.__BuildControl__control190(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' "None" and "Standard" keep the same string for caption and value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control202() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "None"
        ctrl.Value = "None"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control203() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Standard"
        ctrl.Value = "Standard"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control201(ByVal __ctrl As RadComboBoxItemCollection)
        __ctrl.Add(Me.__BuildControl__control202())
        __ctrl.Add(Me.__BuildControl__control203())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDefaultPasswordListTemplate() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.DefaultPasswordListTemplate = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DefaultPasswordListTemplate"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Me.__BuildControl__control201(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' The permission choices "View" and "Modify" use identical caption and value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control208() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "View"
        ctrl.Value = "View"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control209() As RadComboBoxItem
        Dim ctrl As New RadComboBoxItem()
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.Text = "Modify"
        ctrl.Value = "Modify"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control207(ByVal __ctrl As RadComboBoxItemCollection)
        __ctrl.Add(Me.__BuildControl__control208())
        __ctrl.Add(Me.__BuildControl__control209())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlDefaultPasswordListTemplatePermissions() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.DefaultPasswordListTemplatePermissions = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DefaultPasswordListTemplatePermissions"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Me.__BuildControl__control207(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Unlike the other combo boxes here, LocaleComboBox gets no items at build time.
    ''' RequiredFieldValidator4 checks it by this ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLocaleComboBox() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.LocaleComboBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "LocaleComboBox"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Return ctrl
    End Function

    ''' <summary>
    ''' Items come from control221, which fills ctrl.Items directly; the other combo boxes get
    ''' theirs the same way.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlColorPalette() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.ColorPalette = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ColorPalette"
        ctrl.Width = New Unit(330.0, UnitType.Pixel)
        Me.__BuildControl__control221(ctrl.Items)
        Return ctrl
    End Function

    ''' <summary>
    ''' Closes fieldset, td, tr, table and div in that order, innermost first. These closers mirror
    ''' opening tags in reverse, so adding a wrapper element means adding its closing tag here in
    ''' the matching position.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control242() As LiteralControl
        Return New LiteralControl(vbCrLf & "                                                " & "</fieldset>" & vbCrLf & "                                            " & "</td>" & vbCrLf & "                                        " & "</tr>" & vbCrLf & "                                    " & "</table>" & vbCrLf & "                                " & "</div>" & vbCrLf & "                        ")
    End Function

    ''' <summary>
    ''' Adds nine children in render order, with literals alternating around the controls.
    ''' ColorPalette comes second to last, just before the literal that closes the fieldset, table
    ''' and div.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlColorThemePage() As RadPageView
        Dim ctrl As New RadPageView()
        Me.ColorThemePage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ColorThemePage"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control213())
        parser.AddParsedSubObject(Me.__BuildControl__control214())
        parser.AddParsedSubObject(Me.__BuildControlChooseColorTheme())
        parser.AddParsedSubObject(Me.__BuildControl__control218())
        parser.AddParsedSubObject(Me.__BuildControlColorThemeAlert1())
        parser.AddParsedSubObject(Me.__BuildControl__control219())
        parser.AddParsedSubObject(Me.__BuildControl__control220())
        parser.AddParsedSubObject(Me.__BuildControlColorPalette())
        parser.AddParsedSubObject(Me.__BuildControl__control242())
        Return ctrl
    End Function

    ''' <summary>
    ''' Opens the Browser Extension view's padded div, a fieldset with its legend, and an inner div,
    ''' then writes the first setting's caption. None of these tags close in this literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control383() As LiteralControl
        Return New LiteralControl(vbCrLf & "                        " & "<div style=""padding: 15px;"">" & vbCrLf & "                                " & "<fieldset style=""padding-left: 7px; padding-bottom: 10px;"">" & vbCrLf & "                                " & "<legend>Browser Extension</legend>" & vbCrLf & "                                    " & "<div>" & vbCrLf & "                                        " & "<strong>Automatically log out of the Browser Extension when the browser is closed:</strong><br />" & vbCrLf & "                                        ")
    End Function

    ''' <summary>
    ''' "Enabled" reports "True". Matching in the True/False validators is case-sensitive, so the
    ''' exact capitalisation of these values matters.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control385() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "True"
        ctrl.Text = "Enabled"
        Return ctrl
    End Function

    ''' <summary>
    ''' "Disabled" reports "False" and starts selected.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control386() As ListItem
        Dim ctrl As New ListItem()
        ctrl.Value = "False"
        ctrl.Selected = True
        ctrl.Text = "Disabled"
        Return ctrl
    End Function

    ''' <summary>
    ''' Adds thirteen children in render order. Literals alternate with controls so that each
    ''' control lands inside its caption markup. BEAutoLogoutAfterClose, BEAutoLogoutIdle and URL
    ''' are the IDs the validators below name in ControlToValidate.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlBrowserExtensionPage() As RadPageView
        Dim ctrl As New RadPageView()
        Me.BrowserExtensionPage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "BrowserExtensionPage"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control383())
        parser.AddParsedSubObject(Me.__BuildControlBEAutoLogoutAfterClose())
        parser.AddParsedSubObject(Me.__BuildControl__control387())
        parser.AddParsedSubObject(Me.__BuildControlBEAutoLogoutIdle())
        parser.AddParsedSubObject(Me.__BuildControl__control388())
        parser.AddParsedSubObject(Me.__BuildControlBrowserSystemSettingsApplied())
        parser.AddParsedSubObject(Me.__BuildControl__control391())
        parser.AddParsedSubObject(Me.__BuildControlURL())
        parser.AddParsedSubObject(Me.__BuildControl__control392())
        parser.AddParsedSubObject(Me.__BuildControlAddButton())
        parser.AddParsedSubObject(Me.__BuildControl__control394())
        parser.AddParsedSubObject(Me.__BuildControlRadGrid1())
        parser.AddParsedSubObject(Me.__BuildControl__control419())
        Return ctrl
    End Function

    ''' <summary>
    ''' A line break separates the multi-page from the buttons.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control421() As LiteralControl
        Return New LiteralControl(vbCrLf & "            " & "<br />" & vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' Becomes the link text of SaveButton as its parsed child.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control422() As LiteralControl
        Return New LiteralControl("Save")
    End Function

    ''' <summary>
    ''' Two non-breaking spaces keep the two links from touching or wrapping apart.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control423() As LiteralControl
        Return New LiteralControl("&nbsp;&nbsp;")
    End Function

    ''' <summary>
    ''' Literal text is written unencoded, so the entity is needed for the browser to show "Save
    ''' &amp; Close". A bare "&amp;" would be sent as raw markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control424() As LiteralControl
        Return New LiteralControl("Save &amp; Close")
    End Function

    ''' <summary>
    ''' The caption comes from the parsed child literal, not from the Text property. CssClass is
    ''' assigned after the skin, so "stLink2" replaces any skin class.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.CssClass = "stLink2"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control422())
        Return ctrl
    End Function

    ''' <summary>
    ''' Built the same way as SaveButton, but its content is the "Save &amp; Close" literal.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveCloseButton() As LinkButton
        Dim ctrl As New LinkButton()
        Me.SaveCloseButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveCloseButton"
        ctrl.CssClass = "stLink2"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.__BuildControl__control424())
        Return ctrl
    End Function

    ''' <summary>
    ''' The whitespace builders control425 through control437 are thirteen separate instances for
    ''' the one-parent reason. They only lay out the HTML source.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control425() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control426() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control427() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control428() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control429() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control430() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control431() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control432() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control433() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control434() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control435() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control436() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control437() As LiteralControl
        Return New LiteralControl(vbCrLf & "            ")
    End Function

    ''' <summary>
    ''' The pattern accepts 1 to 9 digits. "15" passes, while "1.5", "-5" and "1234567890" fail. The
    ''' largest accepted value, 999999999, is below Int32.MaxValue (2147483647), so parsing it as
    ''' Integer cannot overflow. An empty entry is not checked by a RegularExpressionValidator,
    ''' which is why RequiredFieldValidator1 also targets BEAutoLogoutIdle. Display None sends the
    ''' message only to ValidationSummary1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator1() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator1"
        ctrl.ControlToValidate = "BEAutoLogoutIdle"
        ctrl.ValidationExpression = "^[0-9]{1,9}$"
        ctrl.ErrorMessage = "The Browser Extension idle time must be a whole number of minutes (0 disables it)."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' Only the exact strings "True" and "False" match, so "true" fails. An empty value, such as a
    ''' list with nothing selected, is skipped by a RegularExpressionValidator rather than rejected.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator2() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator2"
        ctrl.ControlToValidate = "RadioButtonList1"
        ctrl.ValidationExpression = "^(True|False)$"
        ctrl.ErrorMessage = "Please choose whether passwords are shown on screen."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the same True/False check as RegularExpressionValidator2, applied to
    ''' AutoGenerateRadio.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator3() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator3"
        ctrl.ControlToValidate = "AutoGenerateRadio"
        ctrl.ValidationExpression = "^(True|False)$"
        ctrl.ErrorMessage = "Please choose whether new passwords are generated."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the same True/False check, applied to EnableSearchStickiness.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator4() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator4"
        ctrl.ControlToValidate = "EnableSearchStickiness"
        ctrl.ValidationExpression = "^(True|False)$"
        ctrl.ErrorMessage = "Please choose whether the last search is remembered."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the same True/False check, applied to ShowActionsToolbar.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator5() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator5"
        ctrl.ControlToValidate = "ShowActionsToolbar"
        ctrl.ValidationExpression = "^(True|False)$"
        ctrl.ErrorMessage = "Please choose whether the actions toolbar is shown."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the same True/False check, applied to BEAutoLogoutAfterClose. The ID is resolved
    ''' when validation runs, so renaming that control's ID must be matched here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator6() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator6 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator6"
        ctrl.ControlToValidate = "BEAutoLogoutAfterClose"
        ctrl.ValidationExpression = "^(True|False)$"
        ctrl.ErrorMessage = "Please choose whether the Browser Extension logs out when the browser is closed."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' \S excludes tabs and line breaks as well as spaces. "example.com/a" passes, while "a b" and
    ''' "a&lt;tab&gt;b" fail. An empty URL is not checked by this validator.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator7() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator7 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator7"
        ctrl.ControlToValidate = "URL"
        ctrl.ValidationExpression = "^\S*$"
        ctrl.ErrorMessage = "The URL may not contain spaces."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' Only uppercase A to Z and the digits 2 to 7 match. "ABC1" fails on the 1, and "abc" fails on
    ''' case. Because of the *, and because empty input is skipped anyway, an empty key passes.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRegularExpressionValidator8() As RegularExpressionValidator
        Dim ctrl As New RegularExpressionValidator()
        Me.RegularExpressionValidator8 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RegularExpressionValidator8"
        ctrl.ControlToValidate = "HiddenGoogleSecretKey"
        ctrl.ValidationExpression = "^[A-Z2-7]*$"
        ctrl.ErrorMessage = "The secret key may hold only the letters A to Z and the digits 2 to 7."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' A RequiredFieldValidator fails when the trimmed value equals InitialValue, which is empty by
    ''' default. Both "" and "   " therefore fail here, before the digit pattern ever matters.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator1() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.RequiredFieldValidator1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator1"
        ctrl.ControlToValidate = "BEAutoLogoutIdle"
        ctrl.ErrorMessage = "Please enter the Browser Extension idle time in minutes (0 disables it)."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' Passes as soon as the combo reports a non-empty value. The message appears only in
    ''' ValidationSummary1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator2() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.RequiredFieldValidator2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator2"
        ctrl.ControlToValidate = "SortPasswordListGrids"
        ctrl.ErrorMessage = "Please choose how the password list grids are sorted."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the same required check, applied to SortHomeFolderGrids.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator3() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.RequiredFieldValidator3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator3"
        ctrl.ControlToValidate = "SortHomeFolderGrids"
        ctrl.ErrorMessage = "Please choose how the home folder grids are sorted."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' LocaleComboBox has no items at build time, so this check passes only once the control
    ''' reports a non-empty value.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator4() As RequiredFieldValidator
        Dim ctrl As New RequiredFieldValidator()
        Me.RequiredFieldValidator4 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator4"
        ctrl.ControlToValidate = "LocaleComboBox"
        ctrl.ErrorMessage = "Please choose a locale."
        ctrl.Display = ValidatorDisplay.None
        Return ctrl
    End Function

    ''' <summary>
    ''' Collects the ErrorMessage of every failed validator under HeaderText. Every validator here
    ''' uses Display None, so this summary is the only place their messages appear. None of them
    ''' sets ValidationGroup, so all of them share the default group with this summary.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlValidationSummary1() As ValidationSummary
        Dim ctrl As New ValidationSummary()
        Me.ValidationSummary1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ValidationSummary1"
        ctrl.HeaderText = "Please correct the following:"
        Return ctrl
    End Function
End Class
End Namespace
