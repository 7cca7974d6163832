' Stand-in for Telerik.Web.UI, a commercial ASP.NET AJAX control suite that no package registry
' serves. It holds only the members that the ScramblePad page uses and does no AJAX of its own:
' the page's postbacks are full postbacks, and its handlers give the same results.
Namespace Telerik.Web.UI

    ''' <summary>The page's script manager; the page's Timer controls need one on the page.</summary>
    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>A plain container: its children render as they stand.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>Holds the page's AJAX settings and the attributes set on it; renders nothing.</summary>
    Public Class RadAjaxManager
        Inherits Control
        Implements IAttributeAccessor

        Private ReadOnly _attributes As New Dictionary(Of String, String)

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Public Function GetAttribute(ByVal key As String) As String Implements IAttributeAccessor.GetAttribute
            Dim value As String = Nothing
            _attributes.TryGetValue(key, value)
            Return value
        End Function

        Public Sub SetAttribute(ByVal key As String, ByVal value As String) Implements IAttributeAccessor.SetAttribute
            _attributes(key) = value
        End Sub
    End Class

    ''' <summary>A control that starts an AJAX request, and the controls that it refreshes.</summary>
    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

End Namespace
