Option Strict On
Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' Column style that shows a hidden CalendarDropDown over the cell while editing and paints the
''' stored value as text in DateFormat. Commit writes to the row only while blnEditing is True.
''' </summary>
Public Class DataGridCalendarDropDown
    Inherits DataGridColumnStyle

    Private WithEvents calDropDown As CalendarDropDown

    'Saves the date before an edit occurrs. 
    Private dteOldValue As DateTime
    'Indicates whether a successful edit is currently going, or editing was 
    'cancelled by user changes. 
    Private blnEditing As Boolean
    'Used in the painting phase (Paint).
    Private xMargin As Integer = 2
    Private yMargin As Integer = 1
    'Holds the format in which the date appears, e.g. mm/dd/yy. 
    Private strFormat As String
    'Holds whether the current painting phase is for selected rows or not. 
    Private blnRowSelected As Boolean

    Public Property DateFormat() As String
        Get
            Return Me.strFormat
        End Get
        Set(ByVal Value As String)
            Me.strFormat = Value
            ' Forwards the format so the editor and the painted cells use the same pattern.
            Me.calDropDown.DateFormat = Me.strFormat
        End Set
    End Property

    Private ReadOnly Property DataGridTableGridLineWidth() As Integer ' Specifies the width (in pixels) of gridlines.  
        Get
            ' Only solid grid lines take space; any other style counts as zero width.
            If MyBase.DataGridTableStyle.GridLineStyle = DataGridLineStyle.Solid Then
                Return 1
            Else
                Return 0
            End If
        End Get
    End Property

    Public WriteOnly Property BuildingID() As Integer
        Set(ByVal Value As Integer)
            ' Zero is ignored, so the drop-down keeps its previous building.
            If Value = 0 Then Return
            Me.calDropDown.BuildingID = Value
        End Set
    End Property

#Region " Add Code "

    Public Sub New()
        Try
            Me.calDropDown = New CalendarDropDown
            ' Stays hidden until Edit places it over a cell.
            Me.calDropDown.Visible = False
            Me.calDropDown.ParentIsGrid = True
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

#End Region

#Region " Intercept Grid Handling "
    ' handle close in the grid object
    Protected Overrides Sub Abort(ByVal RowNum As Integer)
        ' Hiding runs before EndEdit so focus goes back to the grid while the calendar is
        ' still the focused control.
        Try
            RollBackChanges()
            HideCalendar()
            EndEdit()
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ' handle exit in the grid object
    Protected Overrides Function Commit(ByVal DataSource As CurrencyManager, ByVal RowNum As Integer) As Boolean
        Try
            HideCalendar()
            ' When no edit is active, such as a read-only column or after ConcedeFocus,
            ' nothing is written and True lets the grid move on with the cell unchanged.
            If Not blnEditing Then Return True

            Try
                ' Date.MinValue is the "no selection" marker that EndEdit leaves behind, so an
                ' untouched or cleared calendar never writes MinValue into the row.
                If Me.calDropDown.DateSelected <> Date.MinValue Then
                    'Rest Date Selected is reten only for the Grid cell ....
                    'Call to set the new selected value from CalenderDropDown to grid 
                    SetColumnValueAtRow(DataSource, RowNum, Me.calDropDown.DateSelected)
                End If
            Catch ex As Exception
                If ex.InnerException Is TELLERAException Then
                    ErrorHandler(ex)
                End If
                ' EndEdit is skipped here, so blnEditing stays True and a later Commit tries
                ' the write again; returning False keeps the grid on this cell.
                RollBackChanges()
                Return False
            End Try

            EndEdit()
            Return True
        Catch exc As Exception
            ' If an outer step throws, the function ends without a Return and gives the
            ' Boolean default, False.
            ErrorHandler(exc)
        End Try

    End Function

    ' handle lost focus in the grid object
    Protected Overrides Sub ConcedeFocus()

        ' Hides without writing. Clearing blnEditing makes any following Commit return True
        ' with no change.
        Me.calDropDown.Visible = False
        Me.blnEditing = False
    End Sub

    ' handle gridobject request to start edit
    Protected Overrides Sub Edit(ByVal Source As CurrencyManager, ByVal Rownum As Integer, ByVal Bounds As Rectangle, ByVal [ReadOnly] As Boolean, ByVal InstantText As String, ByVal CellIsVisible As Boolean)
        Try
            ' A read-only column, or a cell the grid marks read-only, never shows the calendar
            ' or sets blnEditing, so Commit does nothing for it.
            If Me.ReadOnly = True OrElse [ReadOnly] Then Exit Sub

            ' Define the bounding rectangle that the grid 
            ' specifies for the edit control.
            Dim rect As Rectangle = Bounds

            ' Update the contents of the edit control with the current 
            ' data grid cell data.
            If CellIsVisible Then
                ' Insets the editor inside the cell. For example, a cell at (10,40) sized
                ' 100x20 gives a drop-down at (12,41) sized 96x19.
                Bounds.Offset(Me.xMargin, Me.yMargin)
                Bounds.Width -= xMargin * 2
                Bounds.Height -= yMargin

                ' Ensure the drop down MonthCalendar form is set to the 
                ' same position as the data grid.
                ' This is needed because the form renders itself over 
                ' Windows Form, unlike the MonthCalendar control which 
                ' renders itself inside the depicted Windows Form itself.
                Me.calDropDown.Bounds = Bounds

                ' Make now the drop down MonthCalendar form visible.
                Me.calDropDown.Visible = True
            Else
                ' Set an invalid bounds for the drop down MonthCalendar;
                ' this is needed when we scroll thru a data grid which 
                ' contains the DataGridMonthCalDropDown column. If we do 
                ' not do this we will always see the MonthCalendar in the 
                ' position we set it the first time; this is because in 
                ' the Paint (with 6 parameters) method we never hide the 
                ' MonthCalendar.
                Me.calDropDown.Bounds = rect
                Me.calDropDown.Visible = False
            End If

            'get the old value for the rollback 
            Dim objValue As Object = Me.GetColumnValueAtRow(Source, Rownum)
            ' For DBNull the drop-down is reset to the no-selection marker. Other
            ' values go through their text, so text that does not convert to a Date throws
            ' into ErrorHandler before blnEditing is set.
            If objValue IsNot DBNull.Value Then
                Me.calDropDown.DateSelected = CType(objValue.ToString(), Date)
            Else
                Me.calDropDown.DateSelected = Date.MinValue
            End If

            If InstantText Is Nothing = False Then ' if edit started with a char welded set MonthCalendar instant text
                Me.calDropDown.Text = InstantText
            End If

            ' Copied on every edit so the drop-down follows the grid's current RightToLeft.
            Me.calDropDown.RightToLeft = Me.DataGridTableStyle.DataGrid.RightToLeft

            'Set focus on the dropdown control 
            Me.calDropDown.Focus()

            ' we need to do a little surgery so the grid does not erase the drawing of the calendarDropdown.  
            ' We need to reset the invalidated region to exclude the combo box bounds.  
            If Me.calDropDown.Visible = True Then
                ' Invalidates the cell's full, uninset rectangle so the grid repaints that
                ' area now that the drop-down is showing.
                Me.DataGridTableStyle.DataGrid.Invalidate(rect)
            End If

            ' Save the original value (before editing takes place).
            Me.dteOldValue = Me.calDropDown.DateSelected

            ' Update flag indicating an edit operation is under 
            ' execution in order to avoid painting in the grid with 
            ' the range of methods and events during that edit. 
            Me.blnEditing = True
        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Sub

    ' handle grid object min height
    Protected Overrides Function GetMinimumHeight() As Integer

        Try
            ' The row must fit the drop-down. For example, a 21-pixel control gives 21 + 1 + 1
            ' = 23.
            Return Me.calDropDown.Height + Me.yMargin + 1
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Function

    ' handle grid object preferred heigth
    Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal Value As Object) As Integer

        Try
            'Various uses of variables prefixed n (such as nNumchars) 
            Dim nNumChars As Integer = 0
            Dim nIndex As Integer = 0
            Dim strText As String = Me.GetText(Value)

            ' Nothing skips the loop, so the height is yMargin alone.
            If strText Is Nothing Then
                nIndex = -1
            End If

            'Count the lines of the text 
            Do While Not nIndex = -1
                ' Counts lines. For "a" & vbCrLf & "b", the search from 1 finds index 1 (count
                ' 1), the search from 2 finds -1 (count 2), so the height is FontHeight * 2 +
                ' 1.
                nIndex = strText.IndexOf(vbCrLf, Math.Min(nIndex + 1, strText.Length))
                nNumChars += 1
            Loop

            Return FontHeight * nNumChars + Me.yMargin
        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Function

    ' handle grid object preferred width
    Protected Overrides Function GetPreferredSize(ByVal g As Graphics, ByVal Value As Object) As Size

        Try
            Dim szText As Size = Size.Ceiling(g.MeasureString(Me.GetText(Value), Me.DataGridTableStyle.DataGrid.Font))
            ' For example, text measured at 60 pixels gives 60 + 4 + 1 = 65 with solid grid
            ' lines, or 64 otherwise.
            szText.Width += xMargin * 2 + DataGridTableGridLineWidth
            szText.Height += yMargin
            Return szText
        Catch exc As Exception
            ErrorHandler(exc)
        End Try

    End Function

    ' handle grid object row paint
    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer)
        Try
            'The Paint method is overloaded. This method is more well-equipped, 
            Paint(g, Bounds, Source, RowNum, False)
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    'Painting with RightToLeft option. If 'AlignToRight' is passed 'True' 
    'when called, alignment of the text will be reversed, i.e. right flushed 
    'rather than left flushed. 
    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal AlignToRight As Boolean)

        'Gets the value pointed at by the cell. 
        Dim objValue As Object = Me.GetColumnValueAtRow(Source, RowNum)
        'Setting blnRowSelected and then calling PaintText() makes the code shorter. 
        Me.blnRowSelected = Me.DataGridTableStyle.DataGrid.IsSelected(RowNum)
        ' A null value or empty text paints only the background.
        If Nz(objValue, Nothing) Is Nothing OrElse objValue.ToString.Length = 0 Then
            Me.PaintText(g, Bounds, Nothing, AlignToRight)
        Else
            Me.PaintText(g, Bounds, Format(objValue, strFormat), AlignToRight)
        End If
    End Sub

    Protected Overloads Sub Paint(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal BackBrush As Brush, ByVal ForeBrush As Brush, ByVal AlignToRight As Boolean)

        'Get the value pointed at by the cell. 
        Dim objValue As Object = Me.GetColumnValueAtRow(Source, RowNum)
        'Setting blnRowSelected and then calling PaintText() makes the code shorter. 

        Me.blnRowSelected = Me.DataGridTableStyle.DataGrid.IsSelected(RowNum)

        If Nz(objValue, Nothing) Is Nothing OrElse objValue.ToString.Length = 0 Then
            Me.PaintText(g, Bounds, Nothing, AlignToRight)
        Else
            Me.PaintText(g, Bounds, Format(objValue, strFormat), AlignToRight)
        End If

    End Sub

    ' handle grid object data source change
    Protected Overrides Sub SetDataGridInColumn(ByVal Value As System.Windows.Forms.DataGrid)
        MyBase.SetDataGridInColumn(Value)
        ' The drop-down must be a child of the grid it serves so its Bounds are in that grid's
        ' coordinates; it is moved out of any earlier grid.
        If Me.calDropDown.Parent IsNot Value Then
            If Me.calDropDown.Parent IsNot Nothing Then _
               Me.calDropDown.Parent.Controls.Remove(Me.calDropDown)
        End If
        If Not (Value Is Nothing) Then _
            Value.Controls.Add(Me.calDropDown)
    End Sub

    ' handle scroll 
    Protected Overrides Sub UpdateUI(ByVal Source As CurrencyManager, ByVal RowNum As Integer, ByVal InstantText As String)
        Me.calDropDown.Text = Me.GetText(GetColumnValueAtRow(Source, RowNum))
        If InstantText IsNot Nothing Then
            ' Typed text replaces the stored value's text.
            Me.calDropDown.Text = Format(InstantText, Me.strFormat)
        End If
    End Sub

#End Region

#Region " Helper Functions "

    'Rolls back any changes to the edited combo box.
    Private Sub RollBackChanges()
        Try
            ' Restores the date captured when Edit started.
            Me.calDropDown.DateSelected = Me.dteOldValue
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ' Hides the edit control.
    Private Sub HideCalendar()
        Try
            ' If the calendar has focus after the cell was 'blanked', return focus to the grid.
            ' Hiding the control without returning focus causes this column to stop editing.  If
            ' the BindingManager's position is subsequently changed the edit code is re-invoked 
            ' for this column resulting Me.Value = Me.Value.
            ' When the code attempts to re-edit the control after doing this, it does not initialize 
            ' correctly.  Setting focus back to the grid allows editing to remain active hiding this
            ' bug.
            If Me.calDropDown.Focused Then
                ' Returning focus to the grid before hiding keeps the grid's edit state
                ' active.
                Me.DataGridTableStyle.DataGrid.Focus()
            End If

            Me.calDropDown.Visible = False
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ' Updates the state of the column to indicate that an edit 
    ' operation has been successfully completed.
    Private Sub EndEdit()
        Try
            ' Resets to the no-selection marker so the next Commit writes nothing unless a
            ' date is picked again.
            Me.calDropDown.DateSelected = Date.MinValue
            Me.blnEditing = False
            Me.Invalidate()
        Catch exc As Exception
            ErrorHandler(exc)
        End Try
    End Sub

    ' Obtains the text from the passed in text.
    Private Function GetText(ByVal Value As Object) As String
        Try
            ' DBNull shows the column's NullText; Nothing shows an empty string.
            If Value Is DBNull.Value Then
                Return MyBase.NullText
            Else
                If Not Value Is Nothing Then
                    Return Value.ToString()
                Else
                    Return String.Empty
                End If
            End If
        Catch exc As Exception
            ErrorHandler(exc)
            Return String.Empty
        End Try

    End Function

    ' Prints the passed text.
    Private Sub PaintText(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Text As String, ByVal AlignToRight As Boolean)
        'Declares two brushes that, when needed, will be 
        'passed to PaintText(). 
        Dim backBrush As Brush
        Dim foreBrush As Brush

        'The brushes in use are assigned during painting according 
        'to whether we paint a selected row or not. 
        If Me.blnRowSelected = True Then
            'Try painting using the DataGrid's SelectionBackColor property 
            'and the SelectionForeColor property. 
            backBrush = New SolidBrush(Me.DataGridTableStyle.SelectionBackColor)
            foreBrush = New SolidBrush(Me.DataGridTableStyle.SelectionForeColor)
        Else
            'Paint a cell in a non-selected row (using the BackColor 
            'property and the ForeColor property. 
            backBrush = New SolidBrush(Me.DataGridTableStyle.BackColor)
            foreBrush = New SolidBrush(Me.DataGridTableStyle.ForeColor)
        End If

        'Call the Paint method that does the painting. 
        Me.PaintText(g, Bounds, Text, backBrush, foreBrush, AlignToRight)
        backBrush.Dispose()
        foreBrush.Dispose()
    End Sub

    ' Prints the passed text.
    Private Sub PaintText(ByVal g As Graphics, ByVal TextBounds As Rectangle, ByVal Text As String, ByVal BackBrush As Brush, ByVal ForeBrush As Brush, ByVal AlignToRight As Boolean)
        'The code below has been taken from the ColumnFormatColumn example 
        'found in the DataGrid topic in the SDK documentation and changed 
        'to work with RightToLeft. 

        Dim rect As Rectangle = TextBounds
        Dim rectF As RectangleF = rect

        ' Define format for string drawing.
        Dim StringFormatFlags As New StringFormat

        'If AlignToRight has been set, then the AlignToRight and
        'DirectionRightToLeft constants are set so that strings will be
        'right aligned. This is then reflected by the Format method which
        'is the method in which strings are actually drawn on the grid.
        If AlignToRight Then
            ' Assigns rather than adds the flag, so NoWrap must be ORed in afterwards.
            StringFormatFlags.FormatFlags = System.Drawing.StringFormatFlags.DirectionRightToLeft
        End If

        'For alignment of arabic/hebrew text
        If Me.Alignment = HorizontalAlignment.Left Then
            StringFormatFlags.Alignment = StringAlignment.Near
        ElseIf Me.Alignment = HorizontalAlignment.Right Then
            StringFormatFlags.Alignment = StringAlignment.Far
        ElseIf Me.Alignment = HorizontalAlignment.Center Then
            StringFormatFlags.Alignment = StringAlignment.Center
        End If

        ' NoWrap keeps the date on one line inside the cell.
        StringFormatFlags.FormatFlags = StringFormatFlags.FormatFlags Or System.Drawing.StringFormatFlags.NoWrap

        'Erase the cell. 
        g.FillRectangle(BackBrush, rect)
        'Draw the text. 
        rect.Offset(0, Me.yMargin)   ' add a little buffer at the top of the cell text
        rect.Height -= Me.yMargin
        rectF = rect

        g.DrawString(Text, Me.DataGridTableStyle.DataGrid.Font, ForeBrush, rectF, StringFormatFlags)
        StringFormatFlags.Dispose()
    End Sub

#End Region

#Region " CalendarDropDown_TextChanged "

    Private Sub CalendarDropDown_DateChanged() Handles calDropDown.DateChanged
        ' Telling the grid the cell changed is what makes it call Commit when the user leaves
        ' the cell; without this a picked date is not saved.
        Me.ColumnStartedEditing(Me.calDropDown)
    End Sub

#End Region


End Class
