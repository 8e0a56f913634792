''' <summary>
''' Sorts BrowseTableJoin objects by ascending BrowseTable number through IComparer, and defines the
''' abstract join description whose subclasses each build their own SQL text for a user id.
''' </summary>
Public Class BrowseTableComparer
  Implements System.Collections.IComparer


  Function Compare(ByVal x As System.Object, ByVal y As System.Object) As Integer Implements System.Collections.IComparer.Compare
    ' Each argument must be a BrowseTableJoin, or the cast throws; equal BrowseTable values
    ' compare as 0.
    Dim PriorityA As Int32 = CType(x, BrowseTableJoin).BrowseTable
    Dim PriorityB As Int32 = CType(y, BrowseTableJoin).BrowseTable
    Return PriorityA.CompareTo(PriorityB)
  End Function
End Class

Public MustInherit Class BrowseTableJoin
  Public Enum JoinType
    INNER
    LEFT
  End Enum

  Public Property ParentType() As Common.Constants.ParentType
  Friend Property BrowseTable() As Integer
  Friend Property UDFCount() As Integer
  Friend Property UDFID() As Integer
  Friend Property TableJoinType() As JoinType
  ''' <summary>
  ''' Each concrete join supplies its own SQL, given the user id.
  ''' </summary>
  Public MustOverride Function GetSQL(ByVal userID As Integer) As String
End Class
