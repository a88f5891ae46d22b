' Stands in for the commercial Telerik.Web.UI control library: the page's script manager.
Namespace Telerik.Web.UI

    ''' <summary>
    ''' The page's script manager. ScriptManager supplies everything the page uses of it,
    ''' AsyncPostBackTimeout among them.
    ''' </summary>
    Public Class RadScriptManager
        Inherits System.Web.UI.ScriptManager
    End Class

End Namespace
