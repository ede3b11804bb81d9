' Stands in for the commercial Telerik control suite: a drop-down rendered as a plain <select>,
' whose items and selection survive a postback through view state.
Imports System.Collections.Generic
Imports System.Collections.Specialized
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.Web.UI

    Public Enum RadComboBoxSort
        None
        Ascending
    End Enum

    Public Enum RadComboBoxFilter
        None
        Contains
    End Enum

    Public Class RadComboBoxItem
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ToolTip As String = ""
        Public Property Selected As Boolean
    End Class

    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public ReadOnly Property Items As New List(Of RadComboBoxItem)
        ''' <summary>
        ''' Skin, the sizes, NoWrap, Filter, AllowCustomText and MarkFirstMatch are only stored in
        ''' this stub and never read, so nothing is filtered or marked as the user types, and no
        ''' typed text is accepted, as it would be in Telerik's combo box.
        ''' </summary>
        Public Property Skin As String
        Public Property MaxHeight As Unit
        Public Property DropDownWidth As Unit
        Public Property NoWrap As Boolean
        Public Property Filter As RadComboBoxFilter
        Public Property AllowCustomText As Boolean
        Public Property MarkFirstMatch As Boolean
        Public Property Sort As RadComboBoxSort

        Public Sub New()
            MyBase.New(HtmlTextWriterTag.Select)
        End Sub

        Public Property SelectedValue As String
            Get
                For Each item As RadComboBoxItem In Items
                    If item.Selected Then Return item.Value
                Next
                Return ""
            End Get
            Set(ByVal value As String)
                For Each item As RadComboBoxItem In Items
                    item.Selected = (item.Value = value)
                Next
            End Set
        End Property

        Public Sub SortItems()
            If Sort = RadComboBoxSort.None Then Return
            Dim sorted As List(Of RadComboBoxItem) = Items.OrderBy(Function(i) i.Text, StringComparer.CurrentCultureIgnoreCase).ToList()
            Items.Clear()
            Items.AddRange(sorted)
        End Sub

        Protected Overrides Function SaveViewState() As Object
            Dim saved As New List(Of Object)
            For Each item As RadComboBoxItem In Items
                saved.Add(New Object() {item.Text, item.Value, item.ToolTip, item.Selected})
            Next
            Return New Pair(MyBase.SaveViewState(), saved.ToArray())
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            Dim state As Pair = CType(savedState, Pair)
            MyBase.LoadViewState(state.First)
            Items.Clear()
            For Each saved As Object() In CType(state.Second, Object())
                Items.Add(New RadComboBoxItem With {.Text = saved(0), .Value = saved(1), .ToolTip = saved(2), .Selected = saved(3)})
            Next
        End Sub

        Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
            For Each item As RadComboBoxItem In Items
                writer.WriteBeginTag("option")
                writer.WriteAttribute("value", item.Value, True)
                If item.ToolTip <> "" Then writer.WriteAttribute("title", item.ToolTip, True)
                If item.Selected Then writer.WriteAttribute("selected", "selected")
                writer.Write(HtmlTextWriter.TagRightChar)
                writer.WriteEncodedText(item.Text)
                writer.WriteEndTag("option")
            Next
        End Sub

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            SelectedValue = postCollection(postDataKey)
            Return False
        End Function

        ''' <summary>
        ''' This is empty in the stub, and LoadPostData returns False, so it is never called.
        ''' Telerik's control raises its selection-change event on a postback that changes the
        ''' selection.
        ''' </summary>
        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub

    End Class

End Namespace
