' Stand-in for Telerik.Web.UI, the commercial UI suite that no registry serves: only the members
' that the maintenance page calls, plus the skin sprite that it asks WebResource.axd for.
Imports System.Collections.ObjectModel
Imports System.Web.UI
Imports System.Web.UI.WebControls

<Assembly: WebResource("Telerik.Web.UI.Skins.Metro.Common.radActionsSprite.png", "image/png")>

Namespace Telerik.Web

    Public NotInheritable Class SkinRegistrar

        Public Shared Function GetWebResourceUrl(page As Page, type As Type, resourceName As String) As String
            Return page.ClientScript.GetWebResourceUrl(type, resourceName)
        End Function

    End Class

End Namespace

Namespace Telerik.Web.UI

    ''' <summary>Renders its children as they are.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadScriptManager
        Inherits ScriptManager
    End Class

    ''' <summary>Holds its AJAX settings and renders no markup of its own.</summary>
    Public Class RadAjaxManager
        Inherits WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub

    End Class

    Public Class AjaxSettingsCollection
        Inherits Collection(Of AjaxSetting)
    End Class

    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits Collection(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class RadGrid
        Inherits WebControl
    End Class

End Namespace
