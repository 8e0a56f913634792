' Stands in for DevExpress (DevExpress.XtraEditors): repository items that grid columns use as
' in-place editors, and their item classes.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>One entry of an image combo box: the text shown for a value, and an image index.</summary>
    Public Class ImageComboBoxItem
        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String = String.Empty
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of ImageComboBoxItem)

        Public Function GetItem(ByVal value As Object) As ImageComboBoxItem
            For Each i As ImageComboBoxItem In Me
                If Object.Equals(i.Value, value) Then Return i
                If i.Value IsNot Nothing AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso Convert.ToString(i.Value) = Convert.ToString(value) Then Return i
            Next
            Return Nothing
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an in-place editor that a grid column uses.</summary>
    Public Class RepositoryItem
        Inherits Component

        Public Overridable Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            Return value.ToString()
        End Function
    End Class

    ''' <summary>An editor that shows, for a value, the description and image of its matching item.</summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItem

        Private ReadOnly _items As New DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection

        Public ReadOnly Property Items As DevExpress.XtraEditors.Controls.ImageComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property SmallImages As Object
        Public Property GlyphAlignment As HorzAlignment

        ''' <summary>The image at an index of SmallImages (an ImageCollection or ImageList).</summary>
        Friend Function GetImage(ByVal imageIndex As Integer) As Image
            If imageIndex < 0 Then Return Nothing
            Dim ic As ImageCollection = TryCast(SmallImages, ImageCollection)
            If ic IsNot Nothing Then Return If(imageIndex < ic.Count, ic(imageIndex), Nothing)
            Dim il As ImageList = TryCast(SmallImages, ImageList)
            If il IsNot Nothing Then Return If(imageIndex < il.Images.Count, il.Images(imageIndex), Nothing)
            Return Nothing
        End Function

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            Dim item As DevExpress.XtraEditors.Controls.ImageComboBoxItem = _items.GetItem(value)
            If item IsNot Nothing Then Return item.Description
            Return MyBase.GetDisplayText(value)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RepositoryItem)

        ''' <summary>Makes, adds and returns a repository item for the named editor.</summary>
        Public Overloads Function Add(ByVal editorName As String) As RepositoryItem
            Dim item As RepositoryItem
            Select Case editorName
                Case "ImageComboBoxEdit" : item = New RepositoryItemImageComboBox
                Case "MemoEdit" : item = New RepositoryItemMemoEdit
                Case Else : item = New RepositoryItem
            End Select
            Add(item)
            Return item
        End Function
    End Class

End Namespace
