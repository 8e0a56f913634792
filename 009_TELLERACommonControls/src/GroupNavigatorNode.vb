''' <summary>
''' Base node for the group navigator. BuildChildNodes does nothing here; subclasses fill in the
''' children.
''' </summary>
Public Class GroupNavigatorNode
    Inherits TreeNode

    Private blnParentNode As Boolean
    Private blnRefresh As Boolean


    Property ParentNode() As Boolean
        Get
            Return blnParentNode
        End Get
        Set(ByVal Value As Boolean)
            blnParentNode = Value
            ' A parent with no children gets a BlankNode so it can be expanded. Clearing the flag
            ' removes only that placeholder, never a real child.
            If blnParentNode AndAlso Not TypeOf Me Is GroupBlankNode AndAlso Me.FirstNode Is Nothing Then
                Me.Nodes.Add(New BlankNode)
            ElseIf Not blnParentNode AndAlso Not Me.FirstNode Is Nothing AndAlso TypeOf Me.FirstNode Is BlankNode Then
                Me.FirstNode.Remove()
            End If
        End Set
    End Property

    Property Refresh() As Boolean
        Get
            Return blnRefresh
        End Get
        Set(ByVal Value As Boolean)
            blnRefresh = Value
        End Set
    End Property

    Overridable Sub BuildChildNodes()

    End Sub

End Class
