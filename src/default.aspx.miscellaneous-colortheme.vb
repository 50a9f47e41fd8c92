' Builds, control by control, the end of the miscellaneous settings tab and the start of the
' colour theme tab of the preferences page. One method creates the miscellaneous page view and
' appends 51 children in a fixed order. Literal HTML fragments alternate with alert icons, radio
' lists, labels and combo boxes, so the order of the calls is the order of the rendered output.
' The colour theme part builds the heading markup, an auto-posting radio list with two choices, a
' hidden alert icon and the text of the Base Color fieldset. Two filler methods load item
' collections: two choices go into the radio list, and twenty palette names go into a combo box
' collection handed in by the caller. Each builder that owns a page field stores its control there
' before setting its ID, so the page's own code works with the same instance that renders.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Telerik.Web.UI
Namespace ASP
Partial Public Class preferences_default_aspx
    Inherits Global.preferences_default

    ''' <summary>
    ''' Builds the RadPageView for the miscellaneous tab and attaches all of its children. The
    ''' returned view is the same instance stored in MiscellaneousPage, so the caller that places it
    ''' and the page's event code share one object. DebuggerNonUserCode makes the debugger step over
    ''' this method by default.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlMiscellaneousPage() As Telerik.Web.UI.RadPageView

        Dim __ctrl As Telerik.Web.UI.RadPageView

        ' A new view is created on every call, and the field assignment below makes the latest one
        ' the instance the page refers to.
        __ctrl = New Telerik.Web.UI.RadPageView

        ' The page field is set first, so handlers and lifecycle code reach this exact view
        ' through MiscellaneousPage rather than by searching for its ID.
        Me.MiscellaneousPage = __ctrl
        ' The page's stylesheet skin is applied before any property is set, so explicit
        ' assignments that follow take precedence over skin values.
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "MiscellaneousPage"

        ' IParserAccessor exposes AddParsedSubObject, the same entry point the page parser uses
        ' for declared children. Each call appends after the previous one, so the call sequence
        ' below fixes the render order.
        Dim __parser As System.Web.UI.IParserAccessor = __ctrl


        Dim __ctrl1 As System.Web.UI.LiteralControl
        ' Starts the first of nine setting blocks. Each block is a literal fragment, an alert
        ' Image, another literal, and then the setting's input control. A Label sits ahead of
        ' seven of the eight later blocks. For example, the first block is literal 142,
        ' PasswordVisibilityAlert, literal 143, then RadioButtonList1.
        __ctrl1 = Me.__BuildControl__control142

        __parser.AddParsedSubObject(__ctrl1)

        Dim __ctrl2 As System.Web.UI.WebControls.Image
        __ctrl2 = Me.__BuildControlPasswordVisibilityAlert

        ' The alert icon comes before its input with a literal between them. Moving either control
        ' changes where it renders relative to the surrounding literal markup.
        __parser.AddParsedSubObject(__ctrl2)

        Dim __ctrl3 As System.Web.UI.LiteralControl
        __ctrl3 = Me.__BuildControl__control143

        __parser.AddParsedSubObject(__ctrl3)

        Dim __ctrl4 As System.Web.UI.WebControls.RadioButtonList
        __ctrl4 = Me.__BuildControlRadioButtonList1

        ' This is the input of the first block. The first four blocks end in a RadioButtonList,
        ' and the last five end in a RadComboBox.
        __parser.AddParsedSubObject(__ctrl4)

        Dim __ctrl5 As System.Web.UI.LiteralControl
        __ctrl5 = Me.__BuildControl__control147

        __parser.AddParsedSubObject(__ctrl5)

        Dim __ctrl6 As System.Web.UI.WebControls.Label
        ' Label1 opens the second block, ahead of AutoGeneratePasswordAlert.
        __ctrl6 = Me.__BuildControlLabel1

        __parser.AddParsedSubObject(__ctrl6)

        Dim __ctrl7 As System.Web.UI.LiteralControl
        __ctrl7 = Me.__BuildControl__control148

        __parser.AddParsedSubObject(__ctrl7)

        Dim __ctrl8 As System.Web.UI.WebControls.Image
        __ctrl8 = Me.__BuildControlAutoGeneratePasswordAlert

        __parser.AddParsedSubObject(__ctrl8)

        Dim __ctrl9 As System.Web.UI.LiteralControl
        __ctrl9 = Me.__BuildControl__control149

        __parser.AddParsedSubObject(__ctrl9)

        Dim __ctrl10 As System.Web.UI.WebControls.RadioButtonList
        ' The AutoGenerateRadio input closes the second block. Literal 153 and Label5 then lead
        ' into the EnableSearchStickiness block.
        __ctrl10 = Me.__BuildControlAutoGenerateRadio

        __parser.AddParsedSubObject(__ctrl10)

        Dim __ctrl11 As System.Web.UI.LiteralControl
        __ctrl11 = Me.__BuildControl__control153

        __parser.AddParsedSubObject(__ctrl11)

        Dim __ctrl12 As System.Web.UI.WebControls.Label
        __ctrl12 = Me.__BuildControlLabel5

        __parser.AddParsedSubObject(__ctrl12)

        Dim __ctrl13 As System.Web.UI.LiteralControl
        __ctrl13 = Me.__BuildControl__control154

        __parser.AddParsedSubObject(__ctrl13)

        Dim __ctrl14 As System.Web.UI.WebControls.Image
        __ctrl14 = Me.__BuildControlEnableSearchStickinessAlert

        __parser.AddParsedSubObject(__ctrl14)

        Dim __ctrl15 As System.Web.UI.LiteralControl
        __ctrl15 = Me.__BuildControl__control155

        __parser.AddParsedSubObject(__ctrl15)

        Dim __ctrl16 As System.Web.UI.WebControls.RadioButtonList
        __ctrl16 = Me.__BuildControlEnableSearchStickiness

        __parser.AddParsedSubObject(__ctrl16)

        Dim __ctrl17 As System.Web.UI.LiteralControl
        __ctrl17 = Me.__BuildControl__control159

        __parser.AddParsedSubObject(__ctrl17)

        Dim __ctrl18 As System.Web.UI.WebControls.Label
        __ctrl18 = Me.__BuildControlLabel2

        __parser.AddParsedSubObject(__ctrl18)

        Dim __ctrl19 As System.Web.UI.LiteralControl
        __ctrl19 = Me.__BuildControl__control160

        __parser.AddParsedSubObject(__ctrl19)

        Dim __ctrl20 As System.Web.UI.WebControls.Image
        __ctrl20 = Me.__BuildControlShowActionsToolbarAlert

        __parser.AddParsedSubObject(__ctrl20)

        Dim __ctrl21 As System.Web.UI.LiteralControl
        __ctrl21 = Me.__BuildControl__control161

        __parser.AddParsedSubObject(__ctrl21)

        Dim __ctrl22 As System.Web.UI.WebControls.RadioButtonList
        ' The ShowActionsToolbar radio list is the last radio input in this view. Every block
        ' after it uses a Telerik combo box.
        __ctrl22 = Me.__BuildControlShowActionsToolbar

        __parser.AddParsedSubObject(__ctrl22)

        Dim __ctrl23 As System.Web.UI.LiteralControl
        __ctrl23 = Me.__BuildControl__control166

        __parser.AddParsedSubObject(__ctrl23)

        Dim __ctrl24 As System.Web.UI.WebControls.Label
        __ctrl24 = Me.__BuildControlLabel4

        __parser.AddParsedSubObject(__ctrl24)

        Dim __ctrl25 As System.Web.UI.LiteralControl
        __ctrl25 = Me.__BuildControl__control167

        __parser.AddParsedSubObject(__ctrl25)

        Dim __ctrl26 As System.Web.UI.WebControls.Image
        __ctrl26 = Me.__BuildControlSortPasswordListGridsAlert

        __parser.AddParsedSubObject(__ctrl26)

        Dim __ctrl27 As System.Web.UI.LiteralControl
        __ctrl27 = Me.__BuildControl__control168

        __parser.AddParsedSubObject(__ctrl27)

        Dim __ctrl28 As Telerik.Web.UI.RadComboBox
        ' This is the first of five RadComboBox inputs. It is followed by SortHomeFolderGrids,
        ' DefaultPasswordListTemplate, DefaultPasswordListTemplatePermissions and LocaleComboBox,
        ' in that order.
        __ctrl28 = Me.__BuildControlSortPasswordListGrids

        __parser.AddParsedSubObject(__ctrl28)

        Dim __ctrl29 As System.Web.UI.LiteralControl
        __ctrl29 = Me.__BuildControl__control187

        __parser.AddParsedSubObject(__ctrl29)

        Dim __ctrl30 As System.Web.UI.WebControls.Label
        __ctrl30 = Me.__BuildControlLabel7

        __parser.AddParsedSubObject(__ctrl30)

        Dim __ctrl31 As System.Web.UI.LiteralControl
        __ctrl31 = Me.__BuildControl__control188

        __parser.AddParsedSubObject(__ctrl31)

        Dim __ctrl32 As System.Web.UI.WebControls.Image
        __ctrl32 = Me.__BuildControlSortHomeFolderGridsAlert

        __parser.AddParsedSubObject(__ctrl32)

        Dim __ctrl33 As System.Web.UI.LiteralControl
        __ctrl33 = Me.__BuildControl__control189

        __parser.AddParsedSubObject(__ctrl33)

        Dim __ctrl34 As Telerik.Web.UI.RadComboBox
        __ctrl34 = Me.__BuildControlSortHomeFolderGrids

        __parser.AddParsedSubObject(__ctrl34)

        Dim __ctrl35 As System.Web.UI.LiteralControl
        __ctrl35 = Me.__BuildControl__control198

        __parser.AddParsedSubObject(__ctrl35)

        Dim __ctrl36 As System.Web.UI.WebControls.Label
        __ctrl36 = Me.__BuildControlLabel3

        __parser.AddParsedSubObject(__ctrl36)

        Dim __ctrl37 As System.Web.UI.LiteralControl
        __ctrl37 = Me.__BuildControl__control199

        __parser.AddParsedSubObject(__ctrl37)

        Dim __ctrl38 As System.Web.UI.WebControls.Image
        __ctrl38 = Me.__BuildControlDefaultPasswordListTemplateAlert

        __parser.AddParsedSubObject(__ctrl38)

        Dim __ctrl39 As System.Web.UI.LiteralControl
        __ctrl39 = Me.__BuildControl__control200

        __parser.AddParsedSubObject(__ctrl39)

        Dim __ctrl40 As Telerik.Web.UI.RadComboBox
        __ctrl40 = Me.__BuildControlDefaultPasswordListTemplate

        __parser.AddParsedSubObject(__ctrl40)

        Dim __ctrl41 As System.Web.UI.LiteralControl
        __ctrl41 = Me.__BuildControl__control204

        __parser.AddParsedSubObject(__ctrl41)

        Dim __ctrl42 As System.Web.UI.WebControls.Label
        ' Label8 is the last label in the view. It leads the
        ' DefaultPasswordListTemplatePermissions block.
        __ctrl42 = Me.__BuildControlLabel8

        __parser.AddParsedSubObject(__ctrl42)

        Dim __ctrl43 As System.Web.UI.LiteralControl
        __ctrl43 = Me.__BuildControl__control205

        __parser.AddParsedSubObject(__ctrl43)

        Dim __ctrl44 As System.Web.UI.WebControls.Image
        __ctrl44 = Me.__BuildControlDefaultPasswordListTemplatePermissionsAlert

        __parser.AddParsedSubObject(__ctrl44)

        Dim __ctrl45 As System.Web.UI.LiteralControl
        __ctrl45 = Me.__BuildControl__control206

        __parser.AddParsedSubObject(__ctrl45)

        Dim __ctrl46 As Telerik.Web.UI.RadComboBox
        __ctrl46 = Me.__BuildControlDefaultPasswordListTemplatePermissions

        __parser.AddParsedSubObject(__ctrl46)

        Dim __ctrl47 As System.Web.UI.LiteralControl
        __ctrl47 = Me.__BuildControl__control210

        __parser.AddParsedSubObject(__ctrl47)

        Dim __ctrl48 As System.Web.UI.WebControls.Image
        ' The Locale block has no label ahead of it, because literal 210 follows the permissions
        ' combo box directly.
        __ctrl48 = Me.__BuildControlLocaleAlert

        __parser.AddParsedSubObject(__ctrl48)

        Dim __ctrl49 As System.Web.UI.LiteralControl
        __ctrl49 = Me.__BuildControl__control211

        __parser.AddParsedSubObject(__ctrl49)

        Dim __ctrl50 As Telerik.Web.UI.RadComboBox
        __ctrl50 = Me.__BuildControlLocaleComboBox

        __parser.AddParsedSubObject(__ctrl50)

        Dim __ctrl51 As System.Web.UI.LiteralControl
        ' Literal 212 is the 51st and last child, written after the locale combo box.
        __ctrl51 = Me.__BuildControl__control212

        __parser.AddParsedSubObject(__ctrl51)
        ' Runs only after all 51 children are attached, so the view handed to
        ' __PageInspector_SetTraceData is already complete. Every control and item builder in this
        ' class makes this call just before returning. The exceptions are the two ListItem
        ' builders and the two collection fillers.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 24789, 10924, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the literal that sits at the boundary between the two tabs and carries an HTML
    ''' comment marking each side. ChrW(13) &amp; ChrW(10) is a carriage return plus line feed, so
    ''' the emitted HTML keeps the markup's line breaks and indentation.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control213() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' The second comment's opener is split across the line continuation. "<!-" & "- Beginning"
        ' concatenate to "<!-- Beginning", so both pieces must stay intact or the browser shows
        ' the text instead of treating it as a comment.
        __ctrl = New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        <!-- End of Miscellaneous Tab -->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                         <!-" & _
                "- Beginning of Color Theme Tab -->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            ")
        ' Literal builders pass True as the last trace value, while control and item builders pass
        ' False.
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35713, 157, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the literal that opens the padded div wrapping the colour theme content and writes
    ''' the bold prompt that ChooseColorTheme answers. The div is not closed in this fragment.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control214() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                <div style=""padding: 15px;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                   " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <strong>Use the System Wide c" & _
                "olor theme, or choose your own:</strong><br />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 35926, 284, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the first radio choice. ListItem builders make no trace call, because they return
    ''' items rather than controls.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control216() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        __ctrl = New System.Web.UI.WebControls.ListItem

        __ctrl.Value = "SystemWide"

        ' Selected makes System Wide the checked choice on first render. Because this tree is
        ' rebuilt on every request, the posted selection replaces this default once posted data is
        ' loaded on a postback.
        __ctrl.Selected = True

        __ctrl.Text = "System Wide"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the second choice, left unselected. MyOwn is the value SelectedValue returns when the
    ''' user picks Choose My Own.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control217() As System.Web.UI.WebControls.ListItem

        Dim __ctrl As System.Web.UI.WebControls.ListItem

        __ctrl = New System.Web.UI.WebControls.ListItem

        __ctrl.Value = "MyOwn"

        __ctrl.Text = "Choose My Own"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Fills whatever ListItemCollection it is given, adding System Wide and then Choose My Own.
    ''' The add order is the display order, which runs left to right under the horizontal layout set
    ''' below.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control215(ByVal __ctrl As System.Web.UI.WebControls.ListItemCollection)

        Dim item As System.Web.UI.WebControls.ListItem

        item = Me.__BuildControl__control216

        __ctrl.Add(item)

        Dim item2 As System.Web.UI.WebControls.ListItem

        item2 = Me.__BuildControl__control217

        __ctrl.Add(item2)

    End Sub

    ''' <summary>
    ''' Builds the radio list that switches between the system-wide theme and a personal one.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlChooseColorTheme() As System.Web.UI.WebControls.RadioButtonList

        Dim __ctrl As System.Web.UI.WebControls.RadioButtonList

        __ctrl = New System.Web.UI.WebControls.RadioButtonList

        ' Stored in the page field before configuration, so postback handlers read the selection
        ' from this instance.
        Me.ChooseColorTheme = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ChooseColorTheme"

        ' AutoPostBack submits the form as soon as the user switches choice, so the server sees
        ' the new value on that request rather than on the next submit.
        __ctrl.AutoPostBack = True

        ' Horizontal layout puts the two buttons side by side in one row instead of stacking them.
        __ctrl.RepeatDirection = System.Web.UI.WebControls.RepeatDirection.Horizontal

        ' Loads both choices straight into this list's own Items. Without this call the list
        ' renders no buttons and nothing can be selected.
        Me.__BuildControl__control215(__ctrl.Items)
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36210, 382, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the literal that opens the Base Color section: a borderless table, a top-aligned
    ''' cell, and a fieldset fixed at 400 by 310 pixels with its legend, followed by the instruction
    ''' sentence. None of these elements is closed here, so the fragments that follow render inside
    ''' the fieldset.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control218() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        ' The sentence ends in a non-breaking space, so the alert icon added next cannot wrap away
        ' from the last word onto a line of its own.
        __ctrl = New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <br />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    <table " & _
                "style=""border: 0px"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        <tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td style=""verti" & _
                "cal-align: top;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <fieldset style=""width: 400px; height: 310px;""" & _
                ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                <legend class=""title"">Base Color</legend" & _
                ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    Please select the Base Color to u" & _
                "se throughout Passwordstate.&nbsp;")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 36592, 547, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the warning icon for the base colour setting. Its tooltip says the setting is
    ''' controlled by a security administrator.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlColorThemeAlert1() As System.Web.UI.WebControls.Image

        Dim __ctrl As System.Web.UI.WebControls.Image

        __ctrl = New System.Web.UI.WebControls.Image

        ' Stored in ColorThemeAlert1 so the page can later show the icon through the field.
        Me.ColorThemeAlert1 = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "ColorThemeAlert1"

        ' The leading tilde is resolved against the application root, so the icon loads from the
        ' same place whichever folder the page is served from.
        __ctrl.ImageUrl = "~/images/red-info-16.png"

        ' AbsBottom aligns the icon's bottom with the lowest point of the adjacent text line.
        __ctrl.ImageAlign = System.Web.UI.WebControls.ImageAlign.AbsBottom

        ' Starts hidden. A control with Visible set to False emits no HTML at all, so the icon and
        ' its tooltip reach the browser only if Visible is set to True during the request.
        __ctrl.Visible = False

        __ctrl.ToolTip = "Setting disabled - set by a Passwordstate Security Administrator."

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37139, 201, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds the literal that follows the alert icon: two line breaks and then the bold Color
    ''' Palette heading for the picker below it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control219() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("<br /><br />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    <strong>Color Palett" & _
                "e</strong>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37340, 150, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds a whitespace-only literal of one line break plus indentation, which places the next
    ''' control on its own line in the emitted HTML.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control220() As System.Web.UI.LiteralControl

        Dim __ctrl As System.Web.UI.LiteralControl

        __ctrl = New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                        ")
        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37554, 58, True})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Builds one palette entry. All twenty item builders from control222 through control241 share
    ''' this shape and differ only in the name.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control222() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        ' The skin is applied first, so the Text and Value assigned next override anything the
        ' skin sets.
        __ctrl.ApplyStyleSheetSkin(Me)
        ' Text and Value are the same string, so the value read back after a choice is exactly the
        ' name shown. Renaming a palette means changing both.
        __ctrl.Text = "Apex"
        __ctrl.Value = "Apex"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37867, 52, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control223() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Aspect"
        __ctrl.Value = "Aspect"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 37981, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control224() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Civic"
        __ctrl.Value = "Civic"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38099, 54, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control225() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Concourse"
        __ctrl.Value = "Concourse"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38215, 62, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control226() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Equity"
        __ctrl.Value = "Equity"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38339, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control227() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        ' Flow sits between Equity and Foundry, matching the alphabetical order that the filler
        ' method relies on.
        __ctrl.Text = "Flow"
        __ctrl.Value = "Flow"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38457, 52, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control228() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Foundry"
        __ctrl.Value = "Foundry"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38571, 58, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control229() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Median"
        __ctrl.Value = "Median"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38691, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control230() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Metro"
        __ctrl.Value = "Metro"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38809, 54, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control231() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Module"
        __ctrl.Value = "Module"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 38925, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control232() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        ' Office is the eleventh of the twenty entries.
        __ctrl.Text = "Office"
        __ctrl.Value = "Office"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39043, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control233() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Opulent"
        __ctrl.Value = "Opulent"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39161, 58, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control234() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Oriel"
        __ctrl.Value = "Oriel"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39281, 54, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control235() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Origin"
        __ctrl.Value = "Origin"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39397, 56, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control236() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Paper"
        __ctrl.Value = "Paper"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39515, 54, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control237() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        ' Solstice follows Paper and precedes Technic in the list.
        __ctrl.Text = "Solstice"
        __ctrl.Value = "Solstice"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39631, 60, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control238() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Technic"
        __ctrl.Value = "Technic"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39753, 58, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control239() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Trek"
        __ctrl.Value = "Trek"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39873, 52, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control240() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Urban"
        __ctrl.Value = "Urban"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 39987, 54, False})

        Return __ctrl

    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControl__control241() As Telerik.Web.UI.RadComboBoxItem

        Dim __ctrl As Telerik.Web.UI.RadComboBoxItem

        __ctrl = New Telerik.Web.UI.RadComboBoxItem

        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.Text = "Verve"
        __ctrl.Value = "Verve"

        Me.__PageInspector_SetTraceData(New Object() {__ctrl, Nothing, 40103, 54, False})

        Return __ctrl

    End Function

    ''' <summary>
    ''' Loads the twenty palette entries into the RadComboBoxItemCollection it receives,
    ''' alphabetically from Apex to Verve. The add order becomes the dropdown order. No entry is
    ''' marked selected here, so the initial selection is left to the combo box and the page.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub __BuildControl__control221(ByVal __ctrl As Telerik.Web.UI.RadComboBoxItemCollection)

        Dim item As Telerik.Web.UI.RadComboBoxItem

        ' Each entry is built and added before the next builder runs, so item N in the collection
        ' always comes from the Nth builder, control222 through control241.
        item = Me.__BuildControl__control222

        __ctrl.Add(item)

        Dim item2 As Telerik.Web.UI.RadComboBoxItem

        item2 = Me.__BuildControl__control223

        __ctrl.Add(item2)

        Dim item3 As Telerik.Web.UI.RadComboBoxItem

        item3 = Me.__BuildControl__control224

        __ctrl.Add(item3)

        Dim item4 As Telerik.Web.UI.RadComboBoxItem

        item4 = Me.__BuildControl__control225

        __ctrl.Add(item4)

        Dim item5 As Telerik.Web.UI.RadComboBoxItem

        item5 = Me.__BuildControl__control226

        __ctrl.Add(item5)

        Dim item6 As Telerik.Web.UI.RadComboBoxItem

        item6 = Me.__BuildControl__control227

        __ctrl.Add(item6)

        Dim item7 As Telerik.Web.UI.RadComboBoxItem

        item7 = Me.__BuildControl__control228

        __ctrl.Add(item7)

        Dim item8 As Telerik.Web.UI.RadComboBoxItem

        item8 = Me.__BuildControl__control229

        __ctrl.Add(item8)

        Dim item9 As Telerik.Web.UI.RadComboBoxItem

        item9 = Me.__BuildControl__control230

        __ctrl.Add(item9)

        Dim item10 As Telerik.Web.UI.RadComboBoxItem

        item10 = Me.__BuildControl__control231

        __ctrl.Add(item10)

        Dim item11 As Telerik.Web.UI.RadComboBoxItem

        item11 = Me.__BuildControl__control232

        __ctrl.Add(item11)

        Dim item12 As Telerik.Web.UI.RadComboBoxItem

        item12 = Me.__BuildControl__control233

        __ctrl.Add(item12)

        Dim item13 As Telerik.Web.UI.RadComboBoxItem

        item13 = Me.__BuildControl__control234

        __ctrl.Add(item13)

        Dim item14 As Telerik.Web.UI.RadComboBoxItem

        item14 = Me.__BuildControl__control235

        __ctrl.Add(item14)

        Dim item15 As Telerik.Web.UI.RadComboBoxItem

        item15 = Me.__BuildControl__control236

        __ctrl.Add(item15)

        Dim item16 As Telerik.Web.UI.RadComboBoxItem

        item16 = Me.__BuildControl__control237

        __ctrl.Add(item16)

        Dim item17 As Telerik.Web.UI.RadComboBoxItem

        item17 = Me.__BuildControl__control238

        __ctrl.Add(item17)

        Dim item18 As Telerik.Web.UI.RadComboBoxItem

        item18 = Me.__BuildControl__control239

        __ctrl.Add(item18)

        Dim item19 As Telerik.Web.UI.RadComboBoxItem

        item19 = Me.__BuildControl__control240

        __ctrl.Add(item19)

        Dim item20 As Telerik.Web.UI.RadComboBoxItem

        ' Verve is the last entry, built by __BuildControl__control241. A new palette needs its
        ' own item builder and a matching Add in this method, placed where it keeps the
        ' alphabetical order.
        item20 = Me.__BuildControl__control241

        __ctrl.Add(item20)

    End Sub

End Class
End Namespace
