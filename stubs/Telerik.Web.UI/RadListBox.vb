' Stand-in for Telerik's RadListBox, which no registry here serves: a plain multiple <select> that
' keeps its items in view state and takes the posted selection. Only what the page uses.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Web.UI
Imports System.Web.UI.WebControls

Public Enum ListBoxSelectionMode
    [Single]
    Multiple
End Enum

Public Enum RadListBoxSort
    None
    Ascending
End Enum

Public Class RadListBoxItem
    Friend Owner As RadListBoxItemCollection

    Public Property Text As String
    Public Property Value As String
    Public Property Selected As Boolean
    ''' <summary>
    ''' Kept in view state but never rendered in this stub, while Telerik shows the image beside the
    ''' item's text.
    ''' </summary>
    Public Property ImageUrl As String
    Public Property ToolTip As String

    Public Sub New(text As String, value As String)
        Me.Text = text
        Me.Value = value
    End Sub
End Class

Public Class RadListBoxItemCollection
    Inherits Collection(Of RadListBoxItem)

    ' An item belongs to one list box: adding it here takes it out of the one that held it.
    Protected Overrides Sub InsertItem(index As Integer, item As RadListBoxItem)
        If item.Owner IsNot Nothing Then item.Owner.Remove(item)
        item.Owner = Me
        MyBase.InsertItem(index, item)
    End Sub

    Friend Sub SortByText()
        CType(Items, List(Of RadListBoxItem)).Sort(Function(a, b) String.Compare(a.Text, b.Text, StringComparison.CurrentCulture))
    End Sub
End Class

Public Class RadListBox
    Inherits WebControl
    Implements IPostBackDataHandler

    Private ReadOnly _items As New RadListBoxItemCollection

    Public Property Skin As String
    Public Property SelectionMode As ListBoxSelectionMode
    Public Property Sort As RadListBoxSort

    Public ReadOnly Property Items As RadListBoxItemCollection
        Get
            Return _items
        End Get
    End Property

    Public ReadOnly Property SelectedItem As RadListBoxItem
        Get
            Return Items.FirstOrDefault(Function(item) item.Selected)
        End Get
    End Property

    Public Sub SortItems()
        Items.SortByText()
    End Sub

    Public Sub ClearSelection()
        For Each item As RadListBoxItem In Items
            item.Selected = False
        Next
    End Sub

    Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
        Get
            Return HtmlTextWriterTag.Select
        End Get
    End Property

    Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
        writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
        If SelectionMode = ListBoxSelectionMode.Multiple Then writer.AddAttribute(HtmlTextWriterAttribute.Multiple, "multiple")
        MyBase.AddAttributesToRender(writer)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        For Each item As RadListBoxItem In Items
            writer.AddAttribute(HtmlTextWriterAttribute.Value, item.Value)
            writer.AddAttribute(HtmlTextWriterAttribute.Title, item.ToolTip)
            If item.Selected Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
            writer.RenderBeginTag(HtmlTextWriterTag.Option)
            writer.WriteEncodedText(item.Text)
            writer.RenderEndTag()
        Next
    End Sub

    ' A list box with nothing selected posts nothing, so ask for LoadPostData on every postback.
    Protected Overrides Sub OnPreRender(e As EventArgs)
        MyBase.OnPreRender(e)
        Page.RegisterRequiresPostBack(Me)
    End Sub

    Protected Overrides Function SaveViewState() As Object
        Return New Pair(MyBase.SaveViewState(), Items.Select(Function(i) New Object() {i.Text, i.Value, i.Selected, i.ImageUrl, i.ToolTip}).ToArray())
    End Function

    Protected Overrides Sub LoadViewState(savedState As Object)
        Dim state As Pair = CType(savedState, Pair)
        MyBase.LoadViewState(state.First)
        For Each i As Object() In CType(state.Second, Object())
            Items.Add(New RadListBoxItem(i(0), i(1)) With {.Selected = i(2), .ImageUrl = i(3), .ToolTip = i(4)})
        Next
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        Dim posted As String() = If(postCollection.GetValues(postDataKey), New String() {})
        For Each item As RadListBoxItem In Items
            item.Selected = posted.Contains(item.Value)
        Next
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub
End Class
