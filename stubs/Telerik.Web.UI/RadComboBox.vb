' Stand-in for Telerik's RadComboBox, which no registry here serves: a plain <select> that keeps its
' items in view state and posts back as System.Web's DropDownList does. Only what the page uses.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Drawing
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Enum RadComboBoxFilter
    None
    Contains
End Enum

Public Enum RadComboBoxSort
    None
    Ascending
End Enum

Public Class RadComboBoxSelectedIndexChangedEventArgs
    Inherits EventArgs
End Class

Public Class RadComboBoxItem
    Friend Owner As RadComboBox
    Private _selected As Boolean

    Public Property Text As String = ""
    Public Property Value As String = ""
    Public Property IsSeparator As Boolean
    Public Property BackColor As Color

    Public Sub New()
    End Sub

    Public Sub New(text As String, value As String)
        Me.Text = text
        Me.Value = value
    End Sub

    ' Selecting an item leaves it the only selected item of its combo.
    Public Property Selected As Boolean
        Get
            Return _selected
        End Get
        Set(value As Boolean)
            If value AndAlso Owner IsNot Nothing Then
                For Each item As RadComboBoxItem In Owner.Items
                    item._selected = False
                Next
            End If
            _selected = value
        End Set
    End Property
End Class

Public Class RadComboBoxItemCollection
    Inherits Collection(Of RadComboBoxItem)

    Private ReadOnly _owner As RadComboBox

    Friend Sub New(owner As RadComboBox)
        _owner = owner
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As RadComboBoxItem)
        item.Owner = _owner
        MyBase.InsertItem(index, item)
    End Sub

    Public Sub Sort()
        CType(Items, List(Of RadComboBoxItem)).Sort(Function(a, b) String.Compare(a.Text, b.Text, StringComparison.CurrentCulture))
    End Sub

    Public Function FindItemByText(text As String) As RadComboBoxItem
        Return Me.FirstOrDefault(Function(item) item.Text = text)
    End Function
End Class

Public Class RadComboBox
    Inherits WebControl
    Implements IPostBackDataHandler

    Public Event SelectedIndexChanged(sender As Object, e As RadComboBoxSelectedIndexChangedEventArgs)

    Private ReadOnly _items As New RadComboBoxItemCollection(Me)

    Public Property Skin As String
    ''' <summary>
    ''' MaxHeight, DropDownWidth and NoWrap are stored but never read in this stub, while Telerik
    ''' uses them to size and wrap the drop-down.
    ''' </summary>
    Public Property MaxHeight As Unit
    Public Property DropDownWidth As Unit
    Public Property NoWrap As Boolean
    Public Property AutoPostBack As Boolean
    ''' <summary>
    ''' Never read in this stub, so an autopostback does not validate the page, as Telerik's does
    ''' when this is True.
    ''' </summary>
    Public Property CausesValidation As Boolean
    ''' <summary>
    ''' Filter, AllowCustomText and MarkFirstMatch are never read in this stub. The plain select
    ''' takes no typed text, whereas Telerik lets the user type to filter, to match or to enter new
    ''' text.
    ''' </summary>
    Public Property Filter As RadComboBoxFilter
    Public Property AllowCustomText As Boolean
    Public Property MarkFirstMatch As Boolean
    Public Property Sort As RadComboBoxSort

    Public ReadOnly Property Items As RadComboBoxItemCollection
        Get
            Return _items
        End Get
    End Property

    ' As a drop-down shows it: the selected item, else the first one.
    Public ReadOnly Property SelectedItem As RadComboBoxItem
        Get
            Return If(Items.FirstOrDefault(Function(item) item.Selected), Items.FirstOrDefault())
        End Get
    End Property

    Public ReadOnly Property SelectedValue As String
        Get
            Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
        End Get
    End Property

    Public Function FindItemByValue(value As String) As RadComboBoxItem
        Return Items.FirstOrDefault(Function(item) item.Value = value)
    End Function

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Select
        End Get
    End Property

    Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        If AutoPostBack Then writer.AddAttribute(HtmlTextWriterAttribute.Onchange, Page.ClientScript.GetPostBackEventReference(Me, ""))
        MyBase.AddAttributesToRender(writer)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        Dim selected As RadComboBoxItem = SelectedItem
        For Each item As RadComboBoxItem In Items
            writer.AddAttribute(HtmlTextWriterAttribute.Value, item.Value)
            If item Is selected Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
            If item.IsSeparator Then writer.AddAttribute(HtmlTextWriterAttribute.Disabled, "disabled")
            If Not item.BackColor.IsEmpty Then writer.AddStyleAttribute(HtmlTextWriterStyle.BackgroundColor, ColorTranslator.ToHtml(item.BackColor))
            writer.RenderBeginTag(HtmlTextWriterTag.Option)
            writer.WriteEncodedText(item.Text)
            writer.RenderEndTag()
        Next
    End Sub

    Protected Overrides Function SaveViewState() As Object
        Return New Pair(MyBase.SaveViewState(), Items.Select(Function(i) New Object() {i.Text, i.Value, i.Selected, i.IsSeparator, ColorTranslator.ToHtml(i.BackColor)}).ToArray())
    End Function

    Protected Overrides Sub LoadViewState(savedState As Object)
        Dim state As Pair = CType(savedState, Pair)
        MyBase.LoadViewState(state.First)
        For Each i As Object() In CType(state.Second, Object())
            Items.Add(New RadComboBoxItem(i(0), i(1)) With {.Selected = i(2), .IsSeparator = i(3), .BackColor = ColorTranslator.FromHtml(i(4))})
        Next
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        Dim posted As RadComboBoxItem = FindItemByValue(postCollection(postDataKey))
        If posted Is Nothing OrElse posted.Value = SelectedValue Then Return False
        posted.Selected = True
        Return True
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs())
    End Sub
End Class
