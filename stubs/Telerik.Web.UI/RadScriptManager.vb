' Stands in for the commercial Telerik control suite: the framework's own ScriptManager under
' the name the page uses.
Namespace Telerik.Web.UI

    Public Class RadScriptManager
        Inherits System.Web.UI.ScriptManager
    End Class

End Namespace
