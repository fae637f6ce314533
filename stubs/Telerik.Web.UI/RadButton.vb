' Stand-in for Telerik's RadButton, which no registry here serves: a plain submit input that
' raises Click on its postback. Only what the page uses.
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Class RadButton
    Inherits WebControl
    Implements IPostBackEventHandler

    Public Event Click As EventHandler

    Public Property Text As String
    Public Property Skin As String
    Public Property CausesValidation As Boolean = True

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Input
        End Get
    End Property

    Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Type, "submit")
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        writer.AddAttribute(HtmlTextWriterAttribute.Value, Text)
        MyBase.AddAttributesToRender(writer)
    End Sub

    Public Sub RaisePostBackEvent(eventArgument As String) Implements IPostBackEventHandler.RaisePostBackEvent
        If CausesValidation Then Page.Validate()
        RaiseEvent Click(Me, EventArgs.Empty)
    End Sub
End Class
