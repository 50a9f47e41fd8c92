' Stand-in for Telerik's AJAX controls, written from the page's calls: the code block, script manager and
' AJAX manager render no script of their own, and every AJAX postback is a plain full postback.
Public Class RadCodeBlock
    Inherits Control
End Class

Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer
End Class

''' <summary>A div with the panel's ID, width, height and CSS class around its children.</summary>
Public Class RadAjaxPanel
    Inherits Panel
End Class

Public Enum UpdatePanelRenderMode
    Block
    Inline
End Enum

Public Class AjaxUpdatedControl
    Public Property ControlID As String
    Public Property UpdatePanelHeight As Unit
    Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
End Class

Public Class AjaxUpdatedControlsCollection
    Inherits List(Of AjaxUpdatedControl)
End Class

Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
End Class

Public Class AjaxSettingsCollection
    Inherits List(Of AjaxSetting)
End Class

''' <summary>Holds the settings only: a control that they name need not be on the page.</summary>
Public Class RadAjaxManager
    Inherits Control

    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()
End Class
