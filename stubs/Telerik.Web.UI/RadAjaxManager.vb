' Stands in for the commercial Telerik.Web.UI control library: the Ajax manager, carried out
' with the script manager and UpdatePanel of ASP.NET AJAX.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' Carries out its AjaxSettings: each setting's AjaxControlID control posts back
    ''' asynchronously, and each of its UpdatedControls is moved into an UpdatePanel that is
    ''' redrawn only by that postback.
    ''' </summary>
    Public Class RadAjaxManager
        Inherits System.Web.UI.WebControls.WebControl

        Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

        Protected Overrides Sub OnInit(ByVal e As System.EventArgs)
            MyBase.OnInit(e)
            AddHandler Page.InitComplete, AddressOf Page_InitComplete
        End Sub

        ''' <summary>
        ''' Runs once the whole control tree is built and initialised, so every control that a
        ''' setting names can be found.
        ''' </summary>
        Private Sub Page_InitComplete(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim scriptManager As ScriptManager = ScriptManager.GetCurrent(Page)
            For Each setting As AjaxSetting In AjaxSettings
                scriptManager.RegisterAsyncPostBackControl(NamingContainer.FindControl(setting.AjaxControlID))
                For Each updated As AjaxUpdatedControl In setting.UpdatedControls
                    Dim target As Control = NamingContainer.FindControl(updated.ControlID)
                    Dim panel As New UpdatePanel()
                    panel.ID = target.ID & "Panel"
                    panel.RenderMode = updated.UpdatePanelRenderMode
                    panel.UpdateMode = UpdatePanelUpdateMode.Conditional
                    panel.Triggers.Add(New AsyncPostBackTrigger() With {.ControlID = setting.AjaxControlID})
                    ' The panel takes the control's place in its parent, then holds the control.
                    Dim parent As Control = target.Parent
                    parent.Controls.AddAt(parent.Controls.IndexOf(target), panel)
                    panel.ContentTemplateContainer.Controls.Add(target)
                Next
            Next
        End Sub

    End Class

End Namespace
