' Builds the control tree for the preferences page. FrameworkInitialize runs the base setup, then
' calls __BuildControlTree, which adds a head, a form and surrounding literal markup to the page.
' Each __BuildControl function creates one control, stores it in its page field where one exists,
' and returns it. Its parent then adds it through IParserAccessor.AddParsedSubObject, so the order
' of those calls fixes the rendered order. The form nests the script manager, the AJAX manager,
' the main AJAX panel and a hidden text box, and the panel nests the tabs, buttons and validators.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports Telerik.Web.UI

Namespace ASP
    Partial Public Class preferences_default_aspx
        Inherits Global.preferences_default

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control438() As LiteralControl
            ' Markup emitted verbatim that closes a div; it is the last child added to MainPanel.
            Dim ctrl As New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 88634, 26, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates MainPanel and fills it, in order, with an image, a policy label, the tab strip,
        ''' the multi-page, the Save and Save-and-close link buttons, eight regular-expression
        ''' validators, four required-field validators and a validation summary. A literal is added
        ''' before the first control, between each pair of controls, and after the last one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlMainPanel() As RadAjaxPanel
            Dim ctrl As New RadAjaxPanel()
            ' The page field is assigned before any child is built, so it already refers to this
            ' panel while the children below are being created.
            MainPanel = ctrl
            ' The theme skin is applied before the explicit settings below, so the ID, size and
            ' CSS class set afterward take precedence over skinned values.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "MainPanel"
            ' Unit(100.0, Percentage) renders as 100%, so the panel spans the full width of its
            ' container; the height on the next line is set the same way.
            ctrl.Width = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            ctrl.Height = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
            ctrl.CssClass = "mainPanel"
            Dim literal89 As LiteralControl = __BuildControl__control89()
            ' Children are appended through IParserAccessor in render order, so swapping two of
            ' these call pairs also swaps their positions in the page output.
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(literal89)
            Dim imageControl As WebControls.Image = __BuildControlImage1()
            parser.AddParsedSubObject(imageControl)
            Dim literal90 As LiteralControl = __BuildControl__control90()
            parser.AddParsedSubObject(literal90)
            Dim policyLabel As HtmlGenericControl = __BuildControlUserAccountPolicyLabel()
            parser.AddParsedSubObject(policyLabel)
            Dim literal93 As LiteralControl = __BuildControl__control93()
            parser.AddParsedSubObject(literal93)
            Dim tabStrip As RadTabStrip = __BuildControlRadTabStrip1()
            parser.AddParsedSubObject(tabStrip)
            Dim literal102 As LiteralControl = __BuildControl__control102()
            parser.AddParsedSubObject(literal102)
            Dim multiPage As RadMultiPage = __BuildControlRadMultiPage1()
            parser.AddParsedSubObject(multiPage)
            Dim literal421 As LiteralControl = __BuildControl__control421()
            parser.AddParsedSubObject(literal421)
            Dim saveButtonControl As WebControls.LinkButton = __BuildControlSaveButton()
            parser.AddParsedSubObject(saveButtonControl)
            Dim literal423 As LiteralControl = __BuildControl__control423()
            parser.AddParsedSubObject(literal423)
            Dim saveCloseButtonControl As WebControls.LinkButton = __BuildControlSaveCloseButton()
            parser.AddParsedSubObject(saveCloseButtonControl)
            Dim literal425 As LiteralControl = __BuildControl__control425()
            parser.AddParsedSubObject(literal425)
            Dim expressionValidator1 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator1()
            parser.AddParsedSubObject(expressionValidator1)
            Dim literal426 As LiteralControl = __BuildControl__control426()
            parser.AddParsedSubObject(literal426)
            Dim expressionValidator2 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator2()
            parser.AddParsedSubObject(expressionValidator2)
            Dim literal427 As LiteralControl = __BuildControl__control427()
            parser.AddParsedSubObject(literal427)
            Dim expressionValidator3 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator3()
            parser.AddParsedSubObject(expressionValidator3)
            Dim literal428 As LiteralControl = __BuildControl__control428()
            parser.AddParsedSubObject(literal428)
            Dim expressionValidator4 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator4()
            parser.AddParsedSubObject(expressionValidator4)
            Dim literal429 As LiteralControl = __BuildControl__control429()
            parser.AddParsedSubObject(literal429)
            Dim expressionValidator5 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator5()
            parser.AddParsedSubObject(expressionValidator5)
            Dim literal430 As LiteralControl = __BuildControl__control430()
            parser.AddParsedSubObject(literal430)
            Dim expressionValidator6 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator6()
            parser.AddParsedSubObject(expressionValidator6)
            Dim literal431 As LiteralControl = __BuildControl__control431()
            parser.AddParsedSubObject(literal431)
            Dim expressionValidator7 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator7()
            parser.AddParsedSubObject(expressionValidator7)
            Dim literal432 As LiteralControl = __BuildControl__control432()
            parser.AddParsedSubObject(literal432)
            Dim expressionValidator8 As WebControls.RegularExpressionValidator = __BuildControlRegularExpressionValidator8()
            parser.AddParsedSubObject(expressionValidator8)
            Dim literal433 As LiteralControl = __BuildControl__control433()
            parser.AddParsedSubObject(literal433)
            Dim requiredValidator1 As WebControls.RequiredFieldValidator = __BuildControlRequiredFieldValidator1()
            parser.AddParsedSubObject(requiredValidator1)
            Dim literal434 As LiteralControl = __BuildControl__control434()
            parser.AddParsedSubObject(literal434)
            Dim requiredValidator2 As WebControls.RequiredFieldValidator = __BuildControlRequiredFieldValidator2()
            parser.AddParsedSubObject(requiredValidator2)
            Dim literal435 As LiteralControl = __BuildControl__control435()
            parser.AddParsedSubObject(literal435)
            Dim requiredValidator3 As WebControls.RequiredFieldValidator = __BuildControlRequiredFieldValidator3()
            parser.AddParsedSubObject(requiredValidator3)
            Dim literal436 As LiteralControl = __BuildControl__control436()
            parser.AddParsedSubObject(literal436)
            Dim requiredValidator4 As WebControls.RequiredFieldValidator = __BuildControlRequiredFieldValidator4()
            parser.AddParsedSubObject(requiredValidator4)
            Dim literal437 As LiteralControl = __BuildControl__control437()
            parser.AddParsedSubObject(literal437)
            Dim summaryControl As WebControls.ValidationSummary = __BuildControlValidationSummary1()
            parser.AddParsedSubObject(summaryControl)
            Dim literal438 As LiteralControl = __BuildControl__control438()
            parser.AddParsedSubObject(literal438)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 12183, 76500, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control439() As LiteralControl
            ' Closes a div and is placed directly after MainPanel inside the form.
            Dim ctrl As New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 88683, 18, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Creates the HiddenGoogleSecretKey text box and stores it in its page field. Its inline
        ''' display: none style hides it from view, but it still renders inside the form and posts
        ''' its value back like any other text box.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHiddenGoogleSecretKey() As WebControls.TextBox
            Dim ctrl As New WebControls.TextBox()
            HiddenGoogleSecretKey = ctrl
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "HiddenGoogleSecretKey"
            ' IAttributeAccessor writes the style as a raw attribute on the rendered input,
            ' independent of the control's Style properties.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 88701, 92, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control440() As LiteralControl
            Dim ctrl As New LiteralControl(vbCrLf & "    " & vbCrLf & "    ")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 88793, 12, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds form1 and nests, in order, the RadScriptManager, the RadAjaxManager, MainPanel
        ''' and the hidden text box, with literal markup between them. A ScriptManager must be
        ''' present on the page for the AJAX manager and AJAX panel to work.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim ctrl As New HtmlForm()
            form1 = ctrl
            ctrl.ID = "form1"
            Dim literal8 As LiteralControl = __BuildControl__control8()
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(literal8)
            Dim scriptManager As RadScriptManager = __BuildControlRadScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            Dim literal9 As LiteralControl = __BuildControl__control9()
            parser.AddParsedSubObject(literal9)
            Dim ajaxManager As RadAjaxManager = __BuildControlRadAjaxManager1()
            parser.AddParsedSubObject(ajaxManager)
            Dim literal88 As LiteralControl = __BuildControl__control88()
            parser.AddParsedSubObject(literal88)
            Dim panel As RadAjaxPanel = __BuildControlMainPanel()
            parser.AddParsedSubObject(panel)
            Dim literal439 As LiteralControl = __BuildControl__control439()
            parser.AddParsedSubObject(literal439)
            Dim hiddenKey As WebControls.TextBox = __BuildControlHiddenGoogleSecretKey()
            parser.AddParsedSubObject(hiddenKey)
            Dim literal440 As LiteralControl = __BuildControl__control440()
            parser.AddParsedSubObject(literal440)
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 4116, 84696, False})
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control441() As LiteralControl
            ' Closes the body and html elements; it is the last child added directly to the page.
            Dim ctrl As New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>")
            Me.__PageInspector_SetTraceData(New Object() {ctrl, Nothing, 88812, 18, True})
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the whole page. It forces view-state encryption and calls InitializeCulture
        ''' before any child control is created. It then appends the opening literal, the head, a
        ''' separator literal, the form and the closing literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(__ctrl As preferences_default_aspx)
            ' With Always, the page's view state is encrypted whether or not any control requests
            ' encryption.
            __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
            InitializeCulture()
            Dim literal2 As LiteralControl = __BuildControl__control2()
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(literal2)
            Dim head As HtmlHead = __BuildControlHead1()
            parser.AddParsedSubObject(head)
            Dim literal7 As LiteralControl = __BuildControl__control7()
            parser.AddParsedSubObject(literal7)
            Dim form As HtmlForm = __BuildControlform1()
            parser.AddParsedSubObject(form)
            Dim literal441 As LiteralControl = __BuildControl__control441()
            parser.AddParsedSubObject(literal441)
        End Sub

        ''' <summary>
        ''' Order matters here: base initialization runs first, then the string resource pointer is
        ''' set, then the tree is built, and only afterwards are file dependencies registered and
        ''' the validation mode set.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            __BuildControlTree(Me)
            AddWrappedFileDependencies(__fileDependencies)
            ' Disabled turns off ASP.NET request validation for this page, and controls left at
            ' the default Inherit mode pick up the same setting.
            Me.ValidateRequestMode = Global.System.Web.UI.ValidateRequestMode.Disabled
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1027072402
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace

Namespace __ASP
    ''' <summary>
    ''' Holds a single shared creation method. The private constructor prevents instances, so
    ''' callers use Create_ASP_preferences_default_aspx, which returns a new page instance typed as
    ''' Object.
    ''' </summary>
    Friend Class FastObjectFactory_app_web_default_aspx_475a53d1

        Private Sub New()
        End Sub

        Public Shared Function Create_ASP_preferences_default_aspx() As Object
            Return New Global.ASP.preferences_default_aspx()
        End Function
    End Class
End Namespace
