' Builds the control tree of the preferences page's head and the start of its body, and declares
' the Telerik AJAX wiring that says which controls each trigger control refreshes. Each
' __BuildControl… method creates one control or setting, fills its properties and returns it, and
' parent builders such as __BuildControlHead1 call them in markup order and add the results as
' children. Every built control is also handed to an optional Page Inspector tracing helper that
' is looked up by reflection once per type and skipped when it cannot be loaded. Shared fields
' hold the page's string resource and file dependencies, filled by the first instance constructed.
Option Strict On
Option Explicit On

Imports System.Web.UI
Imports Telerik.Web.UI

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope>
Partial Public Class preferences_default_aspx
    Inherits Global.preferences_default

    ''' <summary>
    ''' Type-wide flag, so the string resource and dependency list are loaded by the first
    ''' constructed page only and reused by every later instance in the same AppDomain.
    ''' </summary>
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object
    ''' <summary>
    ''' These three reflection handles are resolved once, when the type initializes; each is Nothing
    ''' whenever the tracing helper type cannot be found, and the wrapper methods below check for
    ''' that before invoking.
    ''' </summary>
    Private Shared __PageInspector_SetTraceDataMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("SetTraceData")
    Private Shared __PageInspector_BeginRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("BeginRenderTracing")
    Private Shared __PageInspector_EndRenderTracingMethod As System.Reflection.MethodInfo = __PageInspector_LoadHelper("EndRenderTracing")

    <DebuggerNonUserCode>
    Public Sub New()
        ' Sets the virtual path before the shared setup below, which reads the string resource
        ' tied to this page.
        Me.AppRelativeVirtualPath = "~/preferences/Default.aspx"
        ' On a later instance __initialized is already True, so the block is skipped and the
        ' shared resource and dependencies from the first instance stay in use.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' New String(1) allocates two slots (indexes 0 and 1): the markup file and its
            ' code-behind file, which are wrapped as the page's file dependencies.
            Dim dependencies As String() = New String(1) {}
            dependencies(0) = "~/preferences/Default.aspx"
            dependencies(1) = "~/preferences/default.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        ' ScriptTimeout is measured in seconds, so 30000000 lets a request run for roughly 347
        ' days before the server stops it.
        Server.ScriptTimeout = 30000000
    End Sub

    ''' <summary>
    ''' Returning False turns off wiring page event handlers by method name, so handlers must be
    ''' hooked up explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode>
    Private Function __BuildControl__control2() As LiteralControl
        ' Static markup before the head: the doctype and the opening html tag, emitted verbatim.
        Dim literal As New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf)
        ' The array passed to tracing holds the control, Nothing, two numbers and a flag; they are
        ' forwarded to the helper without being read here.
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 325, 68, True})
        Return literal
    End Function

    ''' <summary>
    ''' Returns the public method of that name on the tracing helper type, or Nothing when the type
    ''' is absent, so pages run the same with or without the tracing assembly.
    ''' </summary>
    Private Shared Function __PageInspector_LoadHelper(helperName As String) As System.Reflection.MethodInfo
        ' The first False keeps GetType from throwing when the assembly or type is missing, and
        ' the second makes the name match case-sensitive.
        Dim helperType As System.Type = System.Type.GetType("Microsoft.VisualStudio.Web.PageInspector.Runtime.WebForms.TraceHelpers, Microsoft.VisualStudio.Web.PageInspector.Tracing, Version=15.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", False, False)
        If helperType IsNot Nothing Then
            Return helperType.GetMethod(helperName)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' No-op when the helper was not found; otherwise invokes it as a static method (target
    ''' Nothing) with the caller's argument array.
    ''' </summary>
    Private Sub __PageInspector_SetTraceData(parameters As Object())
        If __PageInspector_SetTraceDataMethod IsNot Nothing Then
            __PageInspector_SetTraceDataMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    ''' <summary>
    ''' Paired with __PageInspector_EndRenderTracing around each write in __RenderRadCodeBlock1;
    ''' like the other wrappers it does nothing when the helper is unavailable.
    ''' </summary>
    Private Sub __PageInspector_BeginRenderTracing(parameters As Object())
        If __PageInspector_BeginRenderTracingMethod IsNot Nothing Then
            __PageInspector_BeginRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    Private Sub __PageInspector_EndRenderTracing(parameters As Object())
        If __PageInspector_EndRenderTracingMethod IsNot Nothing Then
            __PageInspector_EndRenderTracingMethod.Invoke(Nothing, parameters)
        End If
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control3() As HtmlControls.HtmlLink
        Dim link As New HtmlControls.HtmlLink()
        ' The ~ prefix makes the path application-relative; HtmlLink resolves it against the
        ' application root when it renders.
        link.Href = "~/App_Themes/stylesheet-8000.css"
        ' rel and type are not typed properties of HtmlLink, so they are set through
        ' IAttributeAccessor and rendered as plain attributes.
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 427, 81, False})
        Return link
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control4() As HtmlControls.HtmlLink
        Dim link As New HtmlControls.HtmlLink()
        link.Href = "~/App_Themes/Menu.Metro.css"
        DirectCast(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        DirectCast(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Me.__PageInspector_SetTraceData(New Object() {link, Nothing, 510, 76, False})
        Return link
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control5() As LiteralControl
        ' Written as literal text, so these root-absolute script paths are not rebased to the
        ' application path the way the ~ links above are.
        Dim literal As New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8397.min.js""></script>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 586, 171, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control6() As HtmlControls.HtmlTitle
        ' The title element is created empty; no text is assigned to it here.
        Dim title As New HtmlControls.HtmlTitle()
        Me.__PageInspector_SetTraceData(New Object() {title, Nothing, 757, 15, False})
        Return title
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControllitHead() As WebControls.Literal
        Dim literal As New WebControls.Literal()
        ' Storing the instance in litHead lets the page's other code set its text, and what it
        ' holds is rendered inside the head after the title.
        litHead = literal
        literal.ID = "litHead"
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 774, 43, False})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadCodeBlock1() As RadCodeBlock
        Dim codeBlock As New RadCodeBlock()
        RadCodeBlock1 = codeBlock
        codeBlock.ID = "RadCodeBlock1"
        ' The code block renders through __RenderRadCodeBlock1 rather than holding child controls,
        ' so its output is computed at render time.
        codeBlock.SetRenderMethodDelegate(New RenderMethod(AddressOf __RenderRadCodeBlock1))
        Me.__PageInspector_SetTraceData(New Object() {codeBlock, Nothing, 819, 3274, False})
        Return codeBlock
    End Function

    ''' <summary>
    ''' Writes the block's script in five parts, alternating fixed text from the page's string
    ''' resource with two values known only at render time; each part is wrapped in begin/end
    ''' tracing calls.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(__w As HtmlTextWriter, parameterContainer As Control)
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/preferences/Default.aspx", 875, 1468, True})
        ' WriteUTF8ResourceString writes the slice at the given offset and size; the three slices
        ' here are 0 to 1469, 1469 plus 749 to 2218, and 2218 plus 903 to 3121, so together they
        ' cover one continuous region of the resource.
        Me.WriteUTF8ResourceString(__w, 0, 1469, False)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/preferences/Default.aspx", 2343, 34, False})
        ' ClientID is read at render time, after naming containers have given AuthenticationOption
        ' its final client-side id.
        __w.Write(AuthenticationOption.ClientID)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/preferences/Default.aspx", 2377, 749, True})
        Me.WriteUTF8ResourceString(__w, 1469, 749, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/preferences/Default.aspx", 3126, 41, False})
        ' Writes whatever the session holds under this key; a missing key gives Nothing, and
        ' nothing is written for it.
        __w.Write(Session("MobileAccessPinCodeLength"))
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
        Me.__PageInspector_BeginRenderTracing(New Object() {__w, "/Passwordstate8/preferences/Default.aspx", 3167, 903, True})
        Me.WriteUTF8ResourceString(__w, 2218, 903, True)
        Me.__PageInspector_EndRenderTracing(New Object() {__w})
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControlHead1() As HtmlControls.HtmlHead
        ' The "head" tag name makes this the page's HtmlHead, which holds the stylesheet links,
        ' scripts, title, litHead and code block built below.
        Dim head As New HtmlControls.HtmlHead("head")
        Head1 = head
        head.ID = "Head1"
        Dim styleLink As HtmlControls.HtmlLink = __BuildControl__control3()
        Dim menuLink As HtmlControls.HtmlLink
        Dim scripts As LiteralControl
        Dim title As HtmlControls.HtmlTitle
        Dim headLiteral As WebControls.Literal
        Dim codeBlock As RadCodeBlock
        ' Children are added through IParserAccessor in markup order, and that order is the order
        ' they render in: stylesheet, menu stylesheet, scripts, title, litHead, then the code
        ' block.
        Dim parser As IParserAccessor = head
        parser.AddParsedSubObject(styleLink)
        menuLink = __BuildControl__control4()
        parser.AddParsedSubObject(menuLink)
        scripts = __BuildControl__control5()
        parser.AddParsedSubObject(scripts)
        title = __BuildControl__control6()
        parser.AddParsedSubObject(title)
        headLiteral = __BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        codeBlock = __BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        ' The head is traced only after all its children are attached.
        Me.__PageInspector_SetTraceData(New Object() {head, Nothing, 393, 3709, False})
        Return head
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control7() As LiteralControl
        ' Opens the body element; the whitespace literals that follow keep the markup's line
        ' breaks between body-level controls.
        Dim literal As New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4102, 14, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control8() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4148, 11, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlRadScriptManager1() As RadScriptManager
        ' The script manager is kept in RadScriptManager1 so the page's other code can reach the
        ' same instance.
        Dim scriptManager As New RadScriptManager()
        RadScriptManager1 = scriptManager
        scriptManager.ID = "RadScriptManager1"
        ' AsyncPostBackTimeout is in seconds, so an asynchronous postback may run for up to one
        ' hour before the client gives up.
        scriptManager.AsyncPostBackTimeout = 3600
        Me.__PageInspector_SetTraceData(New Object() {scriptManager, Nothing, 4159, 119, False})
        Return scriptManager
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control9() As LiteralControl
        Dim literal As New LiteralControl(vbCrLf & "         ")
        Me.__PageInspector_SetTraceData(New Object() {literal, Nothing, 4278, 11, True})
        Return literal
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control13() As AjaxUpdatedControl
        ' Unlike the other updated-control entries, this one sets a zero (empty) panel height and
        ' leaves the render mode at its default instead of Inline.
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "RadTreeView1"
        updated.UpdatePanelHeight = WebControls.Unit.Empty
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control12(__ctrl As AjaxUpdatedControlsCollection)
        Dim updated As AjaxUpdatedControl = __BuildControl__control13()
        __ctrl.Add(updated)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control11() As AjaxSetting
        ' RadTreeView1 is both the trigger and the only control it updates.
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "RadTreeView1"
        __BuildControl__control12(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control16() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "SaveButton"
        ' Inline render mode wraps the updated control in an inline element, so refreshing the
        ' button does not break the line it sits on.
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control15(__ctrl As AjaxUpdatedControlsCollection)
        Dim updated As AjaxUpdatedControl = __BuildControl__control16()
        __ctrl.Add(updated)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control14() As AjaxSetting
        ' The save button refreshes only itself; __BuildControl__control17 gives the
        ' save-and-close button the same self-only setting.
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "SaveButton"
        __BuildControl__control15(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control19() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "SaveCloseButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control18(__ctrl As AjaxUpdatedControlsCollection)
        Dim updated As AjaxUpdatedControl = __BuildControl__control19()
        __ctrl.Add(updated)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control17() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "SaveCloseButton"
        __BuildControl__control18(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control22() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "GeneratePinButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control23() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "ScramblePadPin"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control21(__ctrl As AjaxUpdatedControlsCollection)
        Dim pinButton As AjaxUpdatedControl = __BuildControl__control22()
        __ctrl.Add(pinButton)
        Dim pinBox As AjaxUpdatedControl = __BuildControl__control23()
        __ctrl.Add(pinBox)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control20() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "GeneratePinButton"
        __BuildControl__control21(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control26() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "SecretKey"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control27() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "RadBarcode1"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control28() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "ClearButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control29() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "GenerateButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control30() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "AuthenticationOption"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control25(__ctrl As AjaxUpdatedControlsCollection)
        Dim secretKey As AjaxUpdatedControl = __BuildControl__control26()
        __ctrl.Add(secretKey)
        Dim barcode As AjaxUpdatedControl = __BuildControl__control27()
        __ctrl.Add(barcode)
        Dim clearButton As AjaxUpdatedControl = __BuildControl__control28()
        __ctrl.Add(clearButton)
        Dim generateButton As AjaxUpdatedControl = __BuildControl__control29()
        __ctrl.Add(generateButton)
        Dim authenticationOption As AjaxUpdatedControl = __BuildControl__control30()
        __ctrl.Add(authenticationOption)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control24() As AjaxSetting
        Dim setting As New AjaxSetting()
        ' Each AjaxSetting pairs a trigger control ID with the list of controls re-rendered when
        ' that trigger posts back asynchronously; IDs are matched as strings, so a renamed control
        ' needs its string changed here as well.
        setting.AjaxControlID = "GenerateButton"
        __BuildControl__control25(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control33() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "SecretKey"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control34() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "RadBarcode1"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control35() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "ClearButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control36() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "ShowButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control37() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "GenerateButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control38() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "AuthenticationOption"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control32(__ctrl As AjaxUpdatedControlsCollection)
        Dim secretKey As AjaxUpdatedControl = __BuildControl__control33()
        __ctrl.Add(secretKey)
        Dim barcode As AjaxUpdatedControl = __BuildControl__control34()
        __ctrl.Add(barcode)
        Dim clearButton As AjaxUpdatedControl = __BuildControl__control35()
        __ctrl.Add(clearButton)
        Dim showButton As AjaxUpdatedControl = __BuildControl__control36()
        __ctrl.Add(showButton)
        Dim generateButton As AjaxUpdatedControl = __BuildControl__control37()
        __ctrl.Add(generateButton)
        Dim authenticationOption As AjaxUpdatedControl = __BuildControl__control38()
        __ctrl.Add(authenticationOption)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control31() As AjaxSetting
        Dim setting As New AjaxSetting()
        ' The clear button is the trigger here, and it also appears in its own updated list.
        setting.AjaxControlID = "ClearButton"
        __BuildControl__control32(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control41() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "SecretKey"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control42() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "EmailGoogleKeyButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control43() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "GenerateGoogleKeyButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control44() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "ClearGoogleKeyButton"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control45() As AjaxUpdatedControl
        Dim updated As New AjaxUpdatedControl()
        updated.ControlID = "RadBarcode1"
        updated.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return updated
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control40(__ctrl As AjaxUpdatedControlsCollection)
        Dim secretKey As AjaxUpdatedControl = __BuildControl__control41()
        __ctrl.Add(secretKey)
        Dim emailButton As AjaxUpdatedControl = __BuildControl__control42()
        __ctrl.Add(emailButton)
        Dim generateButton As AjaxUpdatedControl = __BuildControl__control43()
        __ctrl.Add(generateButton)
        Dim clearButton As AjaxUpdatedControl = __BuildControl__control44()
        __ctrl.Add(clearButton)
        Dim barcode As AjaxUpdatedControl = __BuildControl__control45()
        __ctrl.Add(barcode)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControl__control39() As AjaxSetting
        Dim setting As New AjaxSetting()
        ' SecretKey and RadBarcode1 are refreshed by three triggers (the generate, clear and
        ' Google key generate buttons), so a change to how either control renders affects all
        ' three requests.
        setting.AjaxControlID = "GenerateGoogleKeyButton"
        __BuildControl__control40(setting.UpdatedControls)
        Return setting
    End Function
End Class
End Namespace
