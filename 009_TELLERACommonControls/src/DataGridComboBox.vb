Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports TELLERA.Common.Globals

Public Class DataGridComboBox
    Inherits System.Windows.Forms.DataGridColumnStyle

#Region "Private Members"

    ' Holds a reference to the DataGridComboBoxControl that is hosted in the DataGridControlColumn.
    ' ** Note: we are dinamically creating the control that we are hosting in the DataGrid.
    Private WithEvents cboCombo As ComboBox

    ' Holds the DataGrid's original value prior changes.

    Dim intOldValue As Integer

    ' Holds a boolean value to track whether the cell is in edit mode:
    Dim blnEditing As Boolean

    Private xMargin As Integer = 2
    Private yMargin As Integer = 1

    ' Holds a boolean value to track whether the painted row is selected:
    Dim blnRowSelected As Boolean

#End Region


    ''' <summary>
    ''' Adds 1 to the preferred width when grid lines are solid, otherwise 0.
    ''' </summary>
    Private ReadOnly Property DataGridTableGridLineWidth() As Integer
        Get
            Dim intLineWidth As Integer
            If DataGridTableStyle.GridLineStyle = DataGridLineStyle.Solid Then
                intLineWidth = 1
            Else
                intLineWidth = 0
            End If

            Return intLineWidth
        End Get
    End Property

#Region "Overrided Methods"

    Protected Overrides Sub Abort(ByVal RowNum As Integer)
        Try
            RollBackChanges()
            HideComboBox()
            EndEdit()
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function Commit(
       ByVal DataSource As CurrencyManager,
       ByVal RowNum As Integer) _
       As Boolean
        ' An exception from EndEdit is caught by the outer Catch and logged. The function then
        ' returns False, the Boolean default.
        Try
            HideComboBox()
            ' With no edit in progress Commit reports success without writing, so the row is never
            ' overwritten by a commit that follows ConcedeFocus or an aborted edit.
            If (blnEditing = False) Then
                Return True
            End If
            Try
                ' If CheckValueSelected returns -9999, the text is empty, or no item is selected,
                ' Exit Try skips the write and the edit still ends with True.
                If cboCombo.CheckValueSelected = Constants.EMSIDNothing OrElse (cboCombo.Text = String.Empty) OrElse (cboCombo.SelectedIndex = -1) Then
                    Exit Try
                End If
                ' the try...catch is around the following set of code
                ' the code could throw an exception if the data
                ' was invalid
                SetColumnValueAtRow(DataSource, RowNum, cboCombo.SelectedValue)
            Catch ex As Exception
                ' abort the edit and return false

                RollBackChanges()

                ' Return False to indicate that the commit was not successful
                Return False
            End Try
            ' the call to EndEdit could throw an exception
            ' we let that exception propagate to the DataGrid
            ' because at this point we are sure that the DataSource is updated
            ' the exception could come from a Trigger
            EndEdit()
            ' The commit was successful, so return True
            Return True
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Hides the combo and ends editing without writing to the row, so a later Commit returns True
    ''' with no change.
    ''' </summary>
    Protected Overrides Sub ConcedeFocus()
        cboCombo.Visible = False
        blnEditing = False
    End Sub

    Protected Overrides Sub Edit(
       ByVal Source As CurrencyManager,
       ByVal Rownum As Integer,
       ByVal Bounds As Rectangle,
       ByVal [ReadOnly] As Boolean,
       ByVal InstantText As String,
       ByVal CellIsVisible As Boolean)
        Try
            ' A read-only column, or a cell the grid marks read-only, never shows the combo and
            ' blnEditing stays False.
            If Me.ReadOnly OrElse [ReadOnly] Then
                Return
            End If
            ' Clears text left over from the previous cell before this cell's value is loaded.
            cboCombo.Text = System.String.Empty
            Dim RectCombo As Rectangle = Bounds
            ' The combo is inset inside the cell. For example, a 100x20 cell at (0,0) gives combo
            ' bounds of (2,1) at 96x19.
            If CellIsVisible Then
                ' The Location (Column and Row) are visible,
                ' Position the combo within the grid cell 
                ' Otherwise hide it.
                Bounds.Offset(xMargin, yMargin)
                Bounds.Width -= (xMargin * 2)
                Bounds.Height = Bounds.Height - yMargin
                cboCombo.Bounds = Bounds
                cboCombo.Visible = True
            Else
                ' A hidden combo takes the cell rectangle without the inset.
                cboCombo.Bounds = RectCombo
                cboCombo.Visible = False
            End If

            Dim value = GetColumnValueAtRow(Source, Rownum)
            ' A DBNull cell leaves SelectedValue as it was. Only the text was cleared above.
            If value IsNot DBNull.Value Then
                cboCombo.SelectedValue = value.ToString()
            End If

            If InstantText IsNot Nothing Then
                cboCombo.Text = InstantText
            End If

            ' At runtime, you must set the form property RightToLeft
            ' to YES to enable a right-to-left mirror image of
            ' the DataGridTableStyle.ComboBox.
            cboCombo.RightToLeft = Me.DataGridTableStyle.DataGrid.RightToLeft

            cboCombo.Focus()
            ' With no typed text the whole text is selected, so the next keystroke replaces it.
            ' With typed text the caret goes after the last character, so typing carries on.
            If (InstantText Is Nothing) Then
                cboCombo.SelectAll()
            Else
                cboCombo.Select(cboCombo.Text.Length, 0)
            End If
            If cboCombo.Visible Then
                ' RectCombo is the cell rectangle without the inset, so the whole cell is
                ' repainted.
                Me.DataGridTableStyle.DataGrid.Invalidate(RectCombo)
            End If
            ' RollBackChanges restores this value. CInt of Nothing gives 0, and a non-numeric
            ' value throws into the Catch, which leaves blnEditing False so Commit writes nothing.
            intOldValue = CInt(cboCombo.SelectedValue)
            blnEditing = True
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function GetMinimumHeight() As Integer
        Try
            Return cboCombo.PreferredHeight + yMargin
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Function GetPreferredHeight(
       ByVal g As Graphics,
       ByVal Value As Object) _
       As Integer
        Try
            ' Get the Number of multiline	
            Dim lngPos As Integer = 0
            Dim lngCount As Integer = 0
            Dim strPaint As String = Me.GetText(Value)
            If strPaint Is Nothing Then lngPos = -1
            ' Counts one line per CrLf found from index 1 onward, plus one. For example, "A" &
            ' vbCrLf & "B" gives 2, so the height is FontHeight * 2 + 1.
            Do While lngPos <> -1
                lngPos = strPaint.IndexOf(vbCrLf, Math.Min(lngPos + 1, strPaint.Length))
                lngCount = lngCount + 1
            Loop
            Return FontHeight * lngCount + yMargin
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Function GetPreferredSize(
       ByVal g As Graphics,
       ByVal Value As Object) _
       As Size
        Try
            Dim prefSize As Size = Size.Ceiling(g.MeasureString(GetText(Value), Me.DataGridTableStyle.DataGrid.Font))
            ' The width is the text width plus 2 margins and the grid line. For example, text 50
            ' pixels wide gives 55 with solid lines and 54 without.
            prefSize.Width += xMargin * 2 + DataGridTableGridLineWidth
            prefSize.Height = prefSize.Height + yMargin
            Return prefSize
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Sub Paint(
       ByVal g As Graphics,
       ByVal Bounds As Rectangle,
       ByVal Source As CurrencyManager,
       ByVal RowNum As Integer)
        Try
            Paint(g, Bounds, Source, RowNum, False)
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub Paint(
       ByVal g As Graphics,
       ByVal Bounds As Rectangle,
       ByVal Source As CurrencyManager,
       ByVal RowNum As Integer,
       ByVal AlignToRight As Boolean)

        Dim value = GetColumnValueAtRow(Source, RowNum)
        Dim strValue As String = LookupDisplayValue(value)
        ' blnRowSelected is shared by all rows, so it is set just before PaintText reads it and
        ' holds only for this row.
        blnRowSelected = Me.DataGridTableStyle.DataGrid.IsSelected(RowNum)
        PaintText(g, Bounds, strValue, AlignToRight)
    End Sub

    Protected Overloads Sub Paint(
     ByVal g As Graphics,
     ByVal Bounds As Rectangle,
     ByVal Source As CurrencyManager,
     ByVal RowNum As Integer,
     ByVal BackBrush As Brush,
     ByVal ForeBrush As Brush,
     ByVal AlignToRight As Boolean)

        Dim value = GetColumnValueAtRow(Source, RowNum)
        Dim strValue As String = LookupDisplayValue(value)
        blnRowSelected = Me.DataGridTableStyle.DataGrid.IsSelected(RowNum)
        PaintText(g, Bounds, strValue, AlignToRight)

    End Sub

    Protected Overrides Sub SetDataGridInColumn(ByVal Value As System.Windows.Forms.DataGrid)
        MyBase.SetDataGridInColumn(Value)
        ' The combo is removed from any earlier grid before being added, so one grid at most hosts
        ' it. A Nothing grid just detaches it.
        If Not cboCombo.Parent Is DirectCast(Value, Object) AndAlso Not cboCombo.Parent Is Nothing Then
            cboCombo.Parent.Controls.Remove(cboCombo)
        End If
        If Not Value Is Nothing Then
            Value.Controls.Add(cboCombo)
        End If
    End Sub

    Protected Overrides Sub UpdateUI(ByVal Source As CurrencyManager,
       ByVal RowNum As Integer, ByVal InstantText As String)

        ' Shows the stored value as text, or NullText for DBNull, not the display member. Typed
        ' text replaces it.
        cboCombo.Text = GetText((GetColumnValueAtRow(Source, RowNum)))
        If (Not InstantText Is Nothing) Then
            cboCombo.Text = InstantText
        End If
    End Sub

#End Region

#Region "Private methods"

    ''' <summary>
    ''' Only the combo selection is restored. The row itself is written only by a successful Commit
    ''' or by ComboChanged.
    ''' </summary>
    Private Sub RollBackChanges()
        Try
            ' method that rolls back the changes
            cboCombo.SelectedValue = intOldValue
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub HideComboBox()
        Try
            ' set focus to the data grid, so we can hide the combo box
            If cboCombo.Focused Then
                Me.DataGridTableStyle.DataGrid.Focus()
            End If
            ' hide the combo box
            cboCombo.Visible = False
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EndEdit()
        Try
            blnEditing = False
            Invalidate()
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Overload Methods"

    Private Function GetText(ByVal [Value] As Object) As String
        ' Returns the underlying string value.
        Try
            ' Added to take care of DBNull value
            ' We need to retrun NullText in case cell is null 
            If [Value] Is DBNull.Value Then
                Return Me.NullText
            ElseIf Not [Value] Is Nothing Then
                Return [Value].ToString()
            Else
                Return String.Empty
            End If
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "Private Functions"

    Private Function LookupDisplayValue(ByVal LookupObject As Object) As String
        Try
            ' Keys are compared by their string form, so an integer cell value matches a string
            ' value member. When nothing matches the cell paints as an empty string.
            If LookupObject Is DBNull.Value Then
                Return Me.NullText
            Else

                Dim lookupKey As String = LookupObject.ToString()

                Dim intMaxIndex As Integer = cboCombo.Items.Count - 1

                Dim row As DataRowView

                For Each row In cboCombo.DataSource
                    If row(cboCombo.ValueMember).ToString = lookupKey Then
                        Return row(cboCombo.DisplayMember).ToString
                    End If
                Next

            End If

            Return String.Empty
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function

    Private Sub PaintText(ByVal g As Graphics,
       ByVal Bounds As Rectangle,
       ByVal Text As String,
       ByVal AlignToRight As Boolean)

        Dim BackBrush, ForeBrush As Brush
        If blnRowSelected Then
            BackBrush = New SolidBrush(Me.DataGridTableStyle.SelectionBackColor)
            ForeBrush = New SolidBrush(Me.DataGridTableStyle.SelectionForeColor)
        Else
            BackBrush = New SolidBrush(Me.DataGridTableStyle.BackColor)
            ForeBrush = New SolidBrush(Me.DataGridTableStyle.ForeColor)
        End If

        PaintText(g, Bounds, Text, BackBrush, ForeBrush, AlignToRight)
        BackBrush.Dispose()
        ForeBrush.Dispose()

    End Sub

    Private Sub PaintText(ByVal g As Graphics,
     ByVal TextBounds As Rectangle,
     ByVal Text As String,
     ByVal BackBrush As Brush,
     ByVal ForeBrush As Brush,
     ByVal AlignToRight As Boolean)

        Dim r As Rectangle = TextBounds
        Dim stringRect As RectangleF = r

        Dim format As New System.Drawing.StringFormat

        If AlignToRight Then
            format.FormatFlags = StringFormatFlags.DirectionRightToLeft
        End If

        Select Case Me.Alignment
            Case HorizontalAlignment.Left
                format.Alignment = StringAlignment.Near
            Case HorizontalAlignment.Right
                format.Alignment = StringAlignment.Far
            Case HorizontalAlignment.Center
                format.Alignment = StringAlignment.Center
        End Select
        ' Or keeps the right-to-left flag set above.
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.NoWrap

        g.FillRectangle(BackBrush, r)
        r.Offset(0, yMargin)
        r.Height = r.Height - yMargin
        stringRect = r
        g.DrawString(Text, Me.DataGridTableStyle.DataGrid.Font, ForeBrush, stringRect, format)
        format.Dispose()

    End Sub

#End Region

#Region "Events"

    Private Sub ComboChanged(ByVal sender As Object, ByVal e As EventArgs) _
     Handles cboCombo.SelectionChangeCommitted, cboCombo.SelectedValueValidated
        ' ** We have to fire ColumnStartedEditing to notify that the data has been changed. Otherwise, the data not commit to the DataSource.
        ColumnStartedEditing(cboCombo)

        ' ** Updating the DataGrid with the current Value:
        If TypeOf DataGridTableStyle.DataGrid Is DataGrid Then
            ' The current cell is written as soon as the selection is committed, before the grid
            ' calls Commit.
            Dim MyCell As DataGridCell = DataGridTableStyle.DataGrid.CurrentCell
            DataGridTableStyle.DataGrid(MyCell.RowNumber, MyCell.ColumnNumber) = cboCombo.SelectedValue
            DirectCast(DataGridTableStyle.DataGrid, DataGrid).FireDataModifiedEvent(sender, e)
        End If
    End Sub

#End Region

#Region "Constructor"

    ''' <summary>
    ''' The combo starts hidden and is added to a grid only in SetDataGridInColumn.
    ''' GetComboBoxTextValue casts DataSource to DataView, and LookupDisplayValue expects
    ''' DataRowView items.
    ''' </summary>
    Public Sub New(ByRef dvwDataSource As DataView, ByVal strDisplayMember As String, ByVal strValueMember As String, ByVal intComboBoxMaxDropDownItems As Integer)
        Try
            cboCombo = New ComboBox()
            cboCombo.MaxDropDownItems = intComboBoxMaxDropDownItems
            cboCombo.Visible = False
            cboCombo.DataSource = dvwDataSource
            cboCombo.DisplayMember = strDisplayMember
            cboCombo.ValueMember = strValueMember
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Methods"

    Public Function GetComboBoxTextValue(ByVal intID As Integer) As String
        Try
            Dim drwCurrentRow As DataRowView
            Dim dvwDataSource As DataView = DirectCast(cboCombo.DataSource, DataView)
            For Each drwCurrentRow In dvwDataSource
                ' Returns the display text of the first row whose value member equals intID, or an
                ' empty string when none match.
                If drwCurrentRow(cboCombo.ValueMember) = intID Then
                    Return drwCurrentRow(cboCombo.DisplayMember)
                End If
            Next
            Return String.Empty
        Catch ex As Exception
            ' log the error
            Functions.ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function
#End Region

End Class
