' Stands in for the commercial Telerik.Web.UI control library: the Ajax rules that
' RadAjaxManager carries out.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' One rule: a postback from the control AjaxControlID goes out asynchronously, and only
    ''' UpdatedControls are redrawn.
    ''' </summary>
    Public Class AjaxSetting
        Public Property AjaxControlID As String
        Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
    End Class

    ''' <summary>
    ''' A control that a rule redraws, and how its panel renders (a div for Block, a span for
    ''' Inline).
    ''' </summary>
    Public Class AjaxUpdatedControl
        Public Property ControlID As String
        Public Property UpdatePanelRenderMode As System.Web.UI.UpdatePanelRenderMode = System.Web.UI.UpdatePanelRenderMode.Block
    End Class

    Public Class AjaxSettingsCollection
        Inherits System.Collections.ObjectModel.Collection(Of AjaxSetting)
    End Class

    Public Class AjaxUpdatedControlsCollection
        Inherits System.Collections.ObjectModel.Collection(Of AjaxUpdatedControl)
    End Class

End Namespace
