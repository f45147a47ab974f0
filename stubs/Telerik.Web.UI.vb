' Stand-in for the commercial Telerik.Web.UI library: only the members the dialog page uses.

Namespace Telerik.Web.UI

    ''' <summary>Renders its children as they are.</summary>
    Public Class RadCodeBlock
        Inherits Control
    End Class

    ''' <summary>Renders nothing; keeps the timeout it is given.</summary>
    Public Class RadScriptManager
        Inherits Control

        Public Property AsyncPostBackTimeout As Integer
    End Class

    ''' <summary>A panel: a div with its width, class, attributes and children.</summary>
    Public Class RadAjaxPanel
        Inherits Panel
    End Class

End Namespace
