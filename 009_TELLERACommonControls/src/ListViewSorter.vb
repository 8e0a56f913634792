' Orders ListView rows by one column, as an IComparer. Compare reads each item's sub-item text at
' SortColumn and compares it as numbers, strings or dates, depending on DateTimeColumn.
' SortDescending reverses the result by swapping operands or signs. SortDescending has no setter,
' so CheckSortOrder is the only way to set the direction and has to run before sorting.
Imports System.Collections
Imports System.Windows.Forms


Friend Class ListViewSorter
    Implements IComparer
    ''' <summary>
    ''' Index into SubItems read by Compare; CheckSortOrder compares it with the previous call's
    ''' column.
    ''' </summary>
    Private intColumn As Integer = 0
    Private blnSortDescending As Boolean
    Private blnDateTimeColumn As Boolean
    Public Property SortColumn() As Integer
        Get
            Return intColumn
        End Get
        Set(ByVal Value As Integer)
            intColumn = Value
        End Set
    End Property
    Public Property DateTimeColumn() As Boolean
        Get
            Return blnDateTimeColumn
        End Get
        Set(ByVal Value As Boolean)
            blnDateTimeColumn = Value
        End Set
    End Property
    Public ReadOnly Property SortDescending() As Boolean
        Get
            Return blnSortDescending
        End Get
    End Property
    ''' <summary>
    ''' Returns a negative, zero or positive value as x sorts before, with or after y. Both
    ''' arguments must be ListViewItems with more than intColumn sub-items, or the cast or the
    ''' SubItems index fails.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim intResult As Integer = 0
        Dim item1 As ListViewItem = CType(x, ListViewItem)
        Dim item2 As ListViewItem = CType(y, ListViewItem)
        Dim str1 As String
        Dim str2 As String
        Dim dte1 As DateTime
        Dim dte2 As DateTime

        If Not blnDateTimeColumn Then
            str1 = item1.SubItems(intColumn).Text
            str2 = item2.SubItems(intColumn).Text

            ' Numbers are compared only when both texts are numeric, so '10' against '9' gives 10
            ' > 9. If either text is not numeric, String.Compare is used instead, and it puts '10'
            ' before '9'.
            If IsNumeric(str1) AndAlso IsNumeric(str2) Then
                If Not blnSortDescending Then
                    If CDbl(str1) < CDbl(str2) Then
                        intResult = -1
                    ElseIf CDbl(str1) = CDbl(str2) Then
                        intResult = 0
                    ElseIf CDbl(str1) > CDbl(str2) Then
                        intResult = 1
                    End If
                Else
                    If CDbl(str1) < CDbl(str2) Then
                        intResult = 1
                    ElseIf CDbl(str1) = CDbl(str2) Then
                        intResult = 0
                    ElseIf CDbl(str1) > CDbl(str2) Then
                        intResult = -1
                    End If
                End If
            Else
                If Not blnSortDescending Then
                    intResult = String.Compare(str1, str2)
                Else
                    intResult = String.Compare(str2, str1)
                End If
            End If
        Else
            ' Empty date text becomes DateTime.MinValue, so blank cells sort first when ascending
            ' and last when descending.
            Dim strString As String
            If item1.SubItems(intColumn).Text <> String.Empty Then
                strString = CStr(Common.Globals.Functions.Nz(item1.SubItems(intColumn).Text, String.Empty))
                ' For columns listed in the owner's ColumnsDates, text longer than four characters
                ' that ends in a non-digit is cut from the right until it ends in a digit, e.g.
                ' '02/03/2021 ab' becomes '02/03/2021'. CDate still raises an exception if what
                ' remains is not a date.
                If strString.Length > 4 AndAlso Not IsNumeric(Right(strString, 1)) AndAlso CType(item1.ListView, ListView).ColumnsDates.Contains(intColumn.ToString) Then
                    Do While strString <> String.Empty AndAlso Not IsNumeric(Right(strString, 1))
                        strString = strString.Remove(strString.Length - 1)
                    Loop
                End If
                If strString = String.Empty Then
                    dte1 = DateTime.MinValue
                Else
                    dte1 = CDate(strString)
                End If
            Else
                dte1 = DateTime.MinValue
            End If

            If item2.SubItems(intColumn).Text <> String.Empty Then
                strString = CStr(Common.Globals.Functions.Nz(item2.SubItems(intColumn).Text, String.Empty))
                If strString.Length > 4 AndAlso Not IsNumeric(Right(strString, 1)) AndAlso CType(item2.ListView, ListView).ColumnsDates.Contains(intColumn.ToString) Then
                    Do While strString <> String.Empty AndAlso Not IsNumeric(Right(strString, 1))
                        strString = strString.Remove(strString.Length - 1)
                    Loop
                End If
                If strString = String.Empty Then
                    dte2 = DateTime.MinValue
                Else
                    dte2 = CDate(strString)
                End If
            Else
                dte2 = DateTime.MinValue
            End If

            ' Swapping the arguments reverses the order without negating the result.
            If Not blnSortDescending Then
                intResult = DateTime.Compare(dte1, dte2)
            Else
                intResult = DateTime.Compare(dte2, dte1)
            End If
        End If

        Return intResult
    End Function
    ''' <summary>
    ''' The Static intColumn keeps the previous call's column, apart from the field Me.intColumn.
    ''' With switching on, two calls for column 2 give ascending and then descending, and a call for
    ''' column 3 resets to ascending. With switching off the order is always ascending. The Static
    ''' starts at 0, so a first switching call for column 0 goes straight to descending.
    ''' </summary>
    Public Sub CheckSortOrder(ByVal blnSwitchSortOrder As Boolean)
        Static intColumn As Integer

        If blnSwitchSortOrder Then
            If intColumn = Me.intColumn Then
                Me.blnSortDescending = Not Me.blnSortDescending
            Else
                Me.blnSortDescending = False
            End If
        Else
            Me.blnSortDescending = False
        End If

        intColumn = Me.intColumn
    End Sub
End Class
