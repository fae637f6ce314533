' Stand-in for Telerik's RadTabStrip and RadMultiPage, which no registry here serves: each tab is a
' postback link that shows the page view of the same index. Only what the page uses.
Imports System.Collections.ObjectModel
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Enum TabStripOrientation
    HorizontalTop
End Enum

Public Class RadTab
    Inherits Control

    Public Property Text As String
End Class

Public Class RadTabCollection
    Inherits Collection(Of RadTab)
End Class

Public Class RadTabStrip
    Inherits WebControl
    Implements IPostBackEventHandler

    Private ReadOnly _tabs As New RadTabCollection

    Public Property MultiPageID As String
    Public Property Orientation As TabStripOrientation
    Public Property Skin As String
    Public Property CausesValidation As Boolean

    Public ReadOnly Property Tabs As RadTabCollection
        Get
            Return _tabs
        End Get
    End Property

    Public Property SelectedIndex As Integer
        Get
            Return If(ViewState("SelectedIndex"), 0)
        End Get
        Set(value As Integer)
            ViewState("SelectedIndex") = value
        End Set
    End Property

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        For index As Integer = 0 To Tabs.Count - 1
            ' Every tab click here is a full postback, while Telerik's tab strip switches the
            ' linked multi-page's views in the browser without posting back, unless AutoPostBack
            ' is set.
            writer.AddAttribute(HtmlTextWriterAttribute.Href, Page.ClientScript.GetPostBackClientHyperlink(Me, index.ToString()))
            If index = SelectedIndex Then writer.AddStyleAttribute(HtmlTextWriterStyle.FontWeight, "bold")
            writer.RenderBeginTag(HtmlTextWriterTag.A)
            writer.WriteEncodedText(Tabs(index).Text)
            writer.RenderEndTag()
            writer.Write(" ")
        Next
    End Sub

    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
        SelectedIndex = CInt(eventArgument)
        CType(NamingContainer.FindControl(MultiPageID), RadMultiPage).SelectedIndex = SelectedIndex
    End Sub
End Class

Public Class RadMultiPage
    Inherits Panel

    Public Property SelectedIndex As Integer
        Get
            Return If(ViewState("SelectedIndex"), 0)
        End Get
        Set(value As Integer)
            ViewState("SelectedIndex") = value
        End Set
    End Property

    ' Every page view is rendered, so that all fields post back; only the selected one shows.
    Protected Overrides Sub RenderChildren(writer As HtmlTextWriter)
        Dim index As Integer = 0
        For Each pageView As RadPageView In Controls.OfType(Of RadPageView)()
            If index <> SelectedIndex Then pageView.Style("display") = "none"
            index += 1
        Next
        MyBase.RenderChildren(writer)
    End Sub
End Class

Public Class RadPageView
    Inherits Panel
End Class
