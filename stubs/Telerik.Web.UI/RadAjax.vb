' Stand-ins for Telerik's AJAX panel and managers, which no registry here serves. There are no
' partial updates: the page posts back whole, so the panel is a plain div and the managers render
' nothing. Only what the page uses.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class RadAjaxPanel
    Inherits Panel
End Class

Public Class RadAjaxManager
    Inherits WebControl

    Protected Overrides Sub Render(writer As HtmlTextWriter)
    End Sub
End Class

Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer
End Class
