Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices


''' <summary>
''' Grid column that edits a time of day through one hosted TimeDropDown and paints each cell with
''' TimeFormat. Committed values always carry the date part 1/1/1900.
''' </summary>
Public Class DataGridTimeDropDown
    Inherits DataGridColumnStyle
    ''' <summary>
    ''' One drop-down instance serves every row. SetDataGridInColumn adds it to the grid's controls.
    ''' </summary>
    Private WithEvents timDropDown As TimeDropDown
    ''' <summary>
    ''' Value captured at the end of Edit. Abort puts it back through RollBackChanges.
    ''' </summary>
    Private dteOldValue As Date
    ''' <summary>
    ''' Only Edit sets this true. While it is false, Commit writes nothing and still reports
    ''' success.
    ''' </summary>
    Private blnEditing As Boolean
    ''' <summary>
    ''' Insets used for the drop-down bounds and for the preferred cell size.
    ''' </summary>
    Private xMargin As Integer = 2
    Private yMargin As Integer = 1
    Private strFormat As String

    'Expose the date format
    Public Property TimeFormat() As String
        Get
            Return strFormat
        End Get
        Set(ByVal Value As String)
            strFormat = Value
            ' timDropDown is created in the constructor, so it exists before this setter can run.
            timDropDown.TimeFormat = strFormat
        End Set
    End Property

    ''' <summary>
    ''' A solid grid line adds one pixel to the preferred width. Other line styles add nothing.
    ''' </summary>
    Private ReadOnly Property DataGridTableGridLineWidth() As Integer
        Get
            If DataGridTableStyle.GridLineStyle = DataGridLineStyle.Solid Then
                Return 1
            Else
                Return 0
            End If
        End Get
    End Property

    ''' <summary>
    ''' Overrides base method that is called when the user
    ''' enters the ESC key. This method needs to abort the
    ''' edit and restore the column to its previous state.
    ''' </summary>
    Protected Overrides Sub Abort(ByVal RowNum As Integer)
        Try

            ' Restore prev value.
            RollBackChanges()

            ' The value is restored before hiding. Hiding first hands focus back to the grid, and
            ' only then does the edit end.
            HideTimeDropDown()

            EndEdit()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overrides base method that is called before dataset
    ''' is updated with the final value chosen from the data
    ''' grid's drop down control
    ''' </summary>
    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal RowNum As Integer) As Boolean
        Try

            ' The drop-down is hidden even when nothing changed.
            HideTimeDropDown()

            ' If no changes made then exit with success.
            If blnEditing = False Then Return True

            ' Set the value of the column with the selection
            ' from the drop-down.
            Try
                ' While the drop-down holds 1/2/1900, the row is left untouched, yet the commit
                ' still succeeds.
                If timDropDown.TimeSelected <> #1/2/1900# Then

                    ' The time is formatted with strFormat and re-parsed on 1/1/1900. With
                    ' "HH:mm", a pick of 14:30:45 is stored as 1/1/1900 14:30, so any part the
                    ' format omits is dropped.
                    Call SetColumnValueAtRow(dataSource, RowNum, CDate("1/1/1900" & " " & Format(timDropDown.TimeSelected, strFormat)))

                End If

            Catch ex As Exception
                If ex.InnerException Is TELLERAException Then
                    Call ErrorHandler(ex)
                End If

                ' On failure the drop-down returns to the value from Edit, and False tells the
                ' grid the commit failed. EndEdit is skipped, so blnEditing stays true.
                RollBackChanges()
                Return False
            End Try

            EndEdit()

            Return True
        Catch ex As Exception
            ' After ErrorHandler the function falls through and returns the default False.
            Call ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' This function lets the grid know what control's 
    ''' should receive focus.  
    ''' This method changes focus back to the grid.
    ''' </summary>
    Protected Overrides Sub ConcedeFocus()
        timDropDown.Visible = False
        ' Clearing the flag makes a later Commit write nothing.
        blnEditing = False
    End Sub

    ''' <summary>
    ''' Overrides base method that's called when the user first
    ''' clicks into the cell (e.g. pressing F2). Problem is
    ''' that when using keyboard to start editing.
    '''
    ''' This is the main method to override if you are creating a more
    ''' complex column type such as a DataGridColumnTELLERA.
    ''' </summary>
    Protected Overrides Sub Edit(ByVal Source As CurrencyManager, ByVal Rownum As Integer, ByVal Bounds As Rectangle, _
            ByVal [ReadOnly] As Boolean, ByVal InstantText As String, ByVal CellIsVisible As Boolean)
        Try
            If Me.ReadOnly OrElse [ReadOnly] Then
                Exit Sub
            End If

            ' We do not assign a value at this time.
            ' Because of the async nature of the date dropdown.
            ' you do not get the popped up control back right away
            ' if you call the .showdropdown method.
            timDropDown.TimeSelected = Nothing

            ' Set up the drop-down to the previous selected value
            ' or to the NullText property of the column style
            ' if the field holds a null.
            Dim bounds1 = Bounds

            ' Example with xMargin 2 and yMargin 1: a 100x20 cell at (10,40) gives a drop-down at
            ' (12,41) sized 96x19. Rectangle is a structure, so bounds1 keeps the untouched cell.
            If CellIsVisible Then
                ' This repositions and resizes the sub-dropdown 
                ' to be flush with the lower right corner of the cell.
                Bounds.Offset(xMargin, yMargin)
                Bounds.Width = Bounds.Width - (xMargin * 2)
                Bounds.Height = Bounds.Height - yMargin
                timDropDown.Bounds = Bounds

                ' Make it visible and give it focus.
                timDropDown.Visible = True
            Else
                ' For a cell that is off screen, the drop-down takes the full cell bounds but
                ' stays hidden.
                timDropDown.Bounds = bounds1
                timDropDown.Visible = False
            End If

            ' Get the current value from the source.
            Dim objColumnValue = GetColumnValueAtRow(Source, Rownum)

            ' A DBNull leaves TimeSelected at Nothing, the Date default of 1/1/0001 00:00. Other
            ' values go through ToString and CDate, so they rely on the current culture to
            ' round-trip.
            If objColumnValue IsNot DBNull.Value Then
                ' Set the value that the drop-down control should display.
                timDropDown.TimeSelected = CDate(objColumnValue.ToString)
            End If

            ' If this routine runs and wasn't clicked, ignore it.
            If InstantText IsNot Nothing Then
                ' Text typed to start the edit replaces the value just loaded.
                timDropDown.Text = InstantText
            End If


            timDropDown.RightToLeft = DataGridTableStyle.DataGrid.RightToLeft

            timDropDown.Focus()

            ' Only the full original cell is invalidated, and only when the drop-down is shown.
            If timDropDown.Visible = True Then
                'Has to be called before showing the cell for the first time.
                DataGridTableStyle.DataGrid.Invalidate(bounds1)

            End If

            ' Save the current value of the column to restore it, if 
            ' the user cancels the entry with the Esc key.
            dteOldValue = timDropDown.TimeSelected

            ' Set this control's state to editing
            blnEditing = True
        Catch ex As Exception
            ' If anything above throws, blnEditing keeps its previous value.
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overrides a base method that indicates the height to
    ''' make the row that contains cells in this column.
    ''' </summary>
    Protected Overrides Function GetMinimumHeight() As Integer
        Try
            ' Example: a 20-pixel drop-down with yMargin 1 gives a minimum row height of 22.
            Return timDropDown.Height + yMargin + 1
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Overrides base method to indicate the height to
    ''' make the row that contains cells in this column.
    ''' </summary>
    Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal Value As Object) As Integer
        Try
            Dim strValue As String
            Dim intPosition As Integer = 0
            Dim intLines As Integer = 0

            strValue = Me.GetText(Value)

            If strValue Is Nothing Then
                intPosition = -1
            End If

            ' The loop counts its last pass, so text without a match counts as one line, giving
            ' FontHeight + yMargin. Nothing text skips the loop and returns yMargin alone.
            Do While intPosition <> -1
                intPosition = strValue.IndexOf(vbCrLf, Math.Min(intPosition + 1, strValue.Length))

                intLines += 1
            Loop

            Return FontHeight * intLines + yMargin

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal Value As Object) As System.Drawing.Size
        Try
            ' Example: text measuring 50.2 wide becomes 51, plus 4 for the margins and 1 for solid
            ' lines, giving 56.
            Dim nSize As Size = Size.Ceiling(g.MeasureString(Me.GetText(Value), DataGridTableStyle.DataGrid.Font))

            nSize.Width = nSize.Width + xMargin * 2 + DataGridTableGridLineWidth
            nSize.Height = nSize.Height + yMargin

            Return nSize

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Overrides base method to paint the grid cell.
    ''' </summary>
    Protected Overrides Overloads Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer)
        Try
            ' This overload always paints left-aligned.
            Paint(g, Bounds, Source, RowNum, False)

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Overloads Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal AlignToRight As Boolean)
        Dim objValue As Object
        objValue = Me.GetColumnValueAtRow(Source, RowNum)
        ' PaintText chooses its brushes from this field, so it has to be set before every
        ' PaintText call.
        Me.blnRowSelected = DataGridTableStyle.DataGrid.IsSelected(RowNum)

        ' An empty value paints as midnight on 1/1/1900 in strFormat, e.g. "00:00" with "HH:mm",
        ' instead of NullText.
        If Nz(objValue, Nothing) Is Nothing OrElse objValue.ToString.Length = 0 Then
            Me.PaintText(g, Bounds, Format(New System.DateTime(1900, 1, 1, 0, 0, 0, 0), Me.strFormat), AlignToRight)
        Else
            Me.PaintText(g, Bounds, Format(objValue, Me.strFormat), AlignToRight)
        End If
    End Sub

    ''' <summary>
    ''' Overrides base method to paint the grid cell.
    ''' </summary>
    Protected Overloads Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal BackBrush As Brush, ByVal ForeBrush As Brush, ByVal AlignToRight As Boolean)
        Dim objValue As Object
        objValue = Me.GetColumnValueAtRow(Source, RowNum)
        Me.blnRowSelected = DataGridTableStyle.DataGrid.IsSelected(RowNum)

        If Nz(objValue, Nothing) Is Nothing OrElse objValue.ToString.Length = 0 Then
            Me.PaintText(g, Bounds, Format(New System.DateTime(1900, 1, 1, 0, 0, 0, 0), Me.strFormat), AlignToRight)
        Else
            Me.PaintText(g, Bounds, Format(objValue, Me.strFormat), AlignToRight)
        End If
    End Sub

    Protected Overrides Sub SetDataGridInColumn(ByVal Value As System.Windows.Forms.DataGrid)
        MyBase.SetDataGridInColumn(Value)

        ' A control has only one parent, so it is removed from the previous grid first. A Nothing
        ' grid just detaches it.
        If timDropDown.Parent IsNot Value AndAlso timDropDown.Parent IsNot Nothing Then
            timDropDown.Parent.Controls.Remove(timDropDown)
        End If

        If Value IsNot Nothing Then
            Value.Controls.Add(timDropDown)
        End If
    End Sub

    ''' <summary>
    ''' Used to set the display text when the column is
    ''' displayed but not in edit mode.
    ''' </summary>
    Protected Overrides Sub UpdateUI(ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal InstantText As String)
        ' Text typed to start the edit takes precedence over the stored value.
        timDropDown.Text = Me.GetText(Me.GetColumnValueAtRow(Source, RowNum))

        'If come here directly from Edit event, rather use these values.
        If InstantText IsNot Nothing Then
            timDropDown.Text = Format(InstantText, Me.strFormat)
        End If
    End Sub

    ' Internal Helper Methods
    Private Sub RollBackChanges()
        Try
            ' Only the drop-down is restored. The data source changes only through Commit.
            timDropDown.TimeSelected = dteOldValue

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub HideTimeDropDown()
        Try
            ' If the TimeDropDown has focus, reset the
            ' focus back to the grid.
            If timDropDown.Focused Then
                ' Focus goes back to the grid before hiding, so it never stays on a hidden
                ' control.
                DataGridTableStyle.DataGrid.Focus()
            End If

            ' Hide the drop-down.
            timDropDown.Visible = False

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EndEdit()
        Try
            blnEditing = False
            ' Repaints the column so the cell shows the committed value.
            Invalidate()

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Function GetText(ByVal Value As Object) As String
        Try
            ' DBNull paints as NullText and Nothing as empty text. Anything else uses its own
            ' ToString.
            If Value Is DBNull.Value Then
                Return Me.NullText
            ElseIf Value IsNot Nothing Then
                ' If a TimeZone was assigned to the source, it
                ' could do a translation here.
                Return Value.ToString
            Else
                Return String.Empty
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Written by Paint and read by PaintText.
    ''' </summary>
    Private blnRowSelected As Boolean

    ''' <summary>
    '''  Draw's the base text and positions it at the
    '''  left/center/right of the cell based on the text 
    '''  alignment property.
    ''' </summary>
    Private Sub PaintText(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Text As String, ByVal AlignToRight As Boolean)
        Dim backBrush As Brush
        Dim foreBrush As Brush

        If blnRowSelected Then
            backBrush = New SolidBrush(Me.DataGridTableStyle.SelectionBackColor)
            foreBrush = New SolidBrush(Me.DataGridTableStyle.SelectionForeColor)
        Else
            backBrush = New SolidBrush(Me.DataGridTableStyle.BackColor)
            foreBrush = New SolidBrush(Me.DataGridTableStyle.ForeColor)
        End If

        Me.PaintText(g, Bounds, Text, backBrush, foreBrush, AlignToRight)

        backBrush.Dispose()
        foreBrush.Dispose()
    End Sub

    Private Sub PaintText(ByVal g As Graphics, ByVal TextBounds As Rectangle, ByVal Text As String, ByVal BackBrush As Brush, ByVal ForeBrush As Brush, ByVal AlignToRight As Boolean)
        Dim CellRect = TextBounds
        Dim r As RectangleF = CType(CellRect, RectangleF)
        Dim sf As New StringFormat
        If AlignToRight Then
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
        End If
        Select Case Me.Alignment
            Case HorizontalAlignment.Left
                sf.Alignment = StringAlignment.Near

            Case HorizontalAlignment.Right
                sf.Alignment = StringAlignment.Far

            Case HorizontalAlignment.Center
                sf.Alignment = StringAlignment.Center
        End Select
        ' Or keeps the right-to-left flag set above.
        sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap

        ' The background fills the whole cell before the text is drawn.
        g.FillRectangle(BackBrush, CellRect)

        CellRect.Offset(0, Me.yMargin)
        CellRect.Height = CellRect.Height - Me.yMargin
        r = CType(CellRect, RectangleF)

        g.DrawString(Text, Me.DataGridTableStyle.DataGrid.Font, ForeBrush, r, sf)

        sf.Dispose()
    End Sub


    ''' <summary>
    ''' Called when the drop-down time changes in some way.
    ''' 
    ''' You will only get this event when the dropdown is visible
    ''' which can be a problem if using this for the first
    ''' time.
    ''' 
    ''' You can force editing when the value first changes
    ''' to ensure that everything gets updated and you will pickup
    ''' this changed event.
    ''' </summary>
    Private Sub TimeDropDown_TimeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles timDropDown.TimeChanged
        ' Any change in the drop-down marks the column as editing, so the grid later calls Commit.
        ColumnStartedEditing(timDropDown)
    End Sub

    Public Sub New()
        Try

            timDropDown = New TimeDropDown
            ' Kept hidden until Edit positions it over a cell.
            timDropDown.Visible = False


        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

End Class
