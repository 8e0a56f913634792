' Provides a DataGrid column that shows numbers as money, fixed-decimal or percent text and edits
' them in one shared NumericTextBox. Edit places the box over the cell, loads the row value and
' records it. Commit writes the box value back to the row, or restores the recorded value if the
' write fails. Abort also restores the recorded value, while ConcedeFocus only hides the box. The
' blnEditing flag links these steps: Edit sets it, and Commit writes nothing unless it is set.
' Painting formats the row value directly and does not read the box.
#Region " Imports "

Imports System.Drawing
Imports System.Windows.Forms

Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

#End Region

Public Class DataGridNumericTextBox
   Inherits System.Windows.Forms.DataGridColumnStyle

#Region " Variable Declarations "

   ''' <summary>
   ''' One editor control shared by every row of the column; the constructor creates it and
   ''' SetDataGridInColumn parents it to the grid.
   ''' </summary>
   Private WithEvents txtNumber As NumericTextBox

   ''' <summary>
   ''' Value shown in the box when Edit finished; RollBackChanges puts it back after an Abort or a
   ''' failed write.
   ''' </summary>
   Private dblOldValue As Double

   ''' <summary>
   ''' True only between a completed Edit and the next Commit, Abort or ConcedeFocus.
   ''' </summary>
   Private blnEditing As Boolean
   Private xMargin As Integer = 2
   Private yMargin As Integer = 1

   ''' <summary>
   ''' Set by Paint just before PaintText, which reads it to choose selection or normal colours.
   ''' </summary>
   Private blnRowSelected As Boolean

#End Region

#Region " Private Properites "

   ''' <summary>
   ''' Adds 1 pixel to the preferred width when grid lines are solid, and 0 otherwise.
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

#End Region

#Region " Public Properites "

   Public Property NumberType() As NumericTextBox.NumericType
      Get
         Return txtNumber.NumberType
      End Get
      Set(ByVal Value As NumericTextBox.NumericType)
         txtNumber.NumberType = Value
      End Set
   End Property

   Public Property DecimalPlaces() As Integer
      Get
         Return txtNumber.DecimalPlaces
      End Get
      Set(ByVal Value As Integer)
         txtNumber.DecimalPlaces = Value
      End Set
   End Property

   ''' <summary>
   ''' The box's bound is converted to Integer on read, so the column exposes whole-number limits
   ''' only.
   ''' </summary>
   Public Property MinimumValue() As Integer
      Get
         Return CType(txtNumber.MinimumValue, Integer)
      End Get
      Set(ByVal Value As Integer)
         txtNumber.MinimumValue = Value

      End Set
   End Property

   Public Property MaximumValue() As Integer
      Get
         Return CType(txtNumber.MaximumValue, Integer)
      End Get
      Set(ByVal Value As Integer)
         txtNumber.MaximumValue = Value

      End Set
   End Property
#End Region

#Region " Methods "

   ''' <summary>
   ''' Cancels the edit in three steps: restore the recorded value, hide the box with focus returned
   ''' to the grid, then clear the editing flag and repaint.
   ''' </summary>
   Protected Overrides Sub Abort(ByVal RowNum As Integer)
      Try

         RollBackChanges()
         HideNumericTextBox()
         EndEdit()

      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Sub

   End Sub

   Protected Overrides Function Commit(ByVal DataSource As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer) As Boolean
      Try
         ' The box is hidden before the flag check, so a Commit with no active edit still removes
         ' it from view.
         HideNumericTextBox()

         If Not blnEditing Then Return True

         Try
            SetColumnValueAtRow(DataSource, RowNum, txtNumber.Value)
         Catch ex As Exception
            ' Only failures whose inner exception is Variables.TELLERAException are reported; any
            ' failure restores the old value and returns False.
            If ex.InnerException Is Variables.TELLERAException Then
               Functions.ErrorHandler(ex)
            End If
            RollBackChanges()
            Return False
         End Try

         EndEdit()

         Return True
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Function

   End Function

   ''' <summary>
   ''' Hides the box without writing and clears the flag, so a later Commit returns True without
   ''' writing anything.
   ''' </summary>
   Protected Overrides Sub ConcedeFocus()
      txtNumber.Visible = False
      blnEditing = False
   End Sub

   Protected Overrides Sub Edit(ByVal Source As System.Windows.Forms.CurrencyManager, ByVal Rownum As Integer, ByVal Bounds As System.Drawing.Rectangle, ByVal [ReadOnly] As Boolean, ByVal InstantText As String, ByVal CellIsVisible As Boolean)

      Try
         If Me.ReadOnly OrElse [ReadOnly] Then Exit Sub
         ' Clears the value left by the previous row, so a DBNull cell starts at 0.
         txtNumber.Value = 0

         Dim editBounds As Rectangle = Bounds

         ' The box is inset by the margins. For example, a 100x20 cell at (10,5) gives a 96x19 box
         ' at (12,6). The untouched editBounds is kept to repaint the whole cell.
         If CellIsVisible Then
            Bounds.Offset(xMargin, yMargin)
            Bounds.Width -= xMargin * 2
            Bounds.Height -= yMargin
            txtNumber.Bounds = Bounds
            txtNumber.Visible = True
         Else
            txtNumber.Bounds = editBounds
            txtNumber.Visible = False
         End If

         Dim objValue As Object = GetColumnValueAtRow(Source, Rownum)
         If objValue IsNot System.DBNull.Value Then
            txtNumber.Value = CDbl(objValue.ToString)
         End If

         ' Typed text that started the edit replaces the loaded value.
         If Not InstantText Is Nothing Then txtNumber.Text = InstantText

         txtNumber.RightToLeft = DataGridTableStyle.DataGrid.RightToLeft
         txtNumber.Focus()
         If txtNumber.Visible Then DataGridTableStyle.DataGrid.Invalidate(editBounds)

         ' Recorded last, after the row value and any instant text are applied, so a rollback
         ' returns to what the box showed when editing began.
         dblOldValue = txtNumber.Value
         blnEditing = True
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try


   End Sub

   Protected Overrides Function GetMinimumHeight() As Integer
      Try
         ' Box height plus the 1-pixel yMargin plus 1, so the row can always hold the editor.
         Return txtNumber.Height + yMargin + 1

      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Function
   End Function

   Protected Overrides Function GetPreferredHeight(ByVal g As System.Drawing.Graphics, ByVal Value As Object) As Integer
      Try
         Dim strText As String

         Dim lineBreakIndex As Integer = 0
         Dim rowCount As Integer = 0

         'Simplified Algorithm for counting the number of lines in the string

         strText = GetText(Value)

         If strText Is Nothing Then
            lineBreakIndex = -1
         End If

         ' Counts lines by searching for CRLF from one past the last hit. For example, "a" &
         ' vbCrLf & "b" finds index 1, then -1, giving 2 rows and FontHeight * 2 + 1.
         While (lineBreakIndex <> -1)
            lineBreakIndex = strText.IndexOf(vbCrLf, System.Math.Min(lineBreakIndex + 1, strText.Length))
            rowCount += 1

         End While

         Return FontHeight * rowCount + yMargin

      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try


   End Function

   Protected Overrides Function GetPreferredSize(ByVal g As System.Drawing.Graphics, ByVal Value As Object) As System.Drawing.Size
      Try

         Dim PreferredSize As Size
         Dim strText As String

         strText = GetText(Value)

         ' Measured size is rounded up, then padded. For example, 40.3x13.2 becomes 41x14, then
         ' 46x15 with solid grid lines.
         PreferredSize = System.Drawing.Size.Ceiling(g.MeasureString(strText, DataGridTableStyle.DataGrid.Font))
         PreferredSize.Width += xMargin * 2 + DataGridTableGridLineWidth
         PreferredSize.Height += yMargin
         Return PreferredSize
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try


   End Function


   Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal Bounds As System.Drawing.Rectangle, ByVal Source As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer)
      Try

         ' Delegates with left-to-right drawing.
         Paint(g, Bounds, Source, RowNum, False)
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try


   End Sub

   Protected Overrides Sub Paint(ByVal g As System.Drawing.Graphics, ByVal Bounds As System.Drawing.Rectangle, ByVal Source As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer, ByVal AlignToRight As Boolean)
      Dim obj As Object = GetColumnValueAtRow(Source, RowNum)

      ' Null or empty row values are painted as 0.
      If Nz(obj, Nothing) Is Nothing OrElse obj.ToString.Length = 0 Then
         obj = 0
      End If

      ' For example, with DecimalPlaces 2 the Number case uses "f2", turning 3.14159 into "3.14",
      ' and the Percent case uses "p2", turning 0.125 into a 12.50 percent string before
      ' TrimPercent. Other NumberType values are painted unformatted.
      Select Case txtNumber.NumberType
         Case NumericTextBox.NumericType.Money
            obj = Format(obj, TELLERACurrencyFormat)
         Case NumericTextBox.NumericType.Number
            obj = Format(obj, "f" & txtNumber.DecimalPlaces)
         Case NumericTextBox.NumericType.Percent
            obj = Functions.TrimPercent(Format(obj, "p" & txtNumber.DecimalPlaces))

      End Select
      blnRowSelected = DataGridTableStyle.DataGrid.IsSelected(RowNum)
      PaintText(g, Bounds, obj, AlignToRight)

   End Sub

   ''' <summary>
   ''' Follows the same formatting and colour path as the five-argument overload.
   ''' </summary>
   Protected Overloads Sub Paint(ByVal g As System.Drawing.Graphics, ByVal Bounds As System.Drawing.Rectangle, ByVal Source As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer, ByVal BackBrush As System.Drawing.Brush, ByVal ForeBrush As System.Drawing.Brush, ByVal AlignToRight As Boolean)

      Dim obj As Object = GetColumnValueAtRow(Source, RowNum)

      If Nz(obj, Nothing) Is Nothing OrElse obj.ToString.Length = 0 Then
         obj = 0
      End If

      Select Case txtNumber.NumberType
         Case NumericTextBox.NumericType.Money
            obj = Format(obj, TELLERACurrencyFormat)
         Case NumericTextBox.NumericType.Number
            obj = Format(obj, "f" & txtNumber.DecimalPlaces)
         Case NumericTextBox.NumericType.Percent
            obj = Functions.TrimPercent(Format(obj, "p" & txtNumber.DecimalPlaces))

      End Select
      blnRowSelected = DataGridTableStyle.DataGrid.IsSelected(RowNum)
      PaintText(g, Bounds, obj, AlignToRight)

   End Sub

   ''' <summary>
   ''' The box must be a child of the grid to appear over its cells. It is detached from a different
   ''' previous parent before being added to the new grid.
   ''' </summary>
   Protected Overrides Sub SetDataGridInColumn(ByVal Value As System.Windows.Forms.DataGrid)
      MyBase.SetDataGridInColumn(Value)
      If txtNumber.Parent IsNot Value Then
         If Not txtNumber.Parent Is Nothing Then
            txtNumber.Parent.Controls.Remove(txtNumber)
         End If
      End If
      If Not Value Is Nothing Then
         Value.Controls.Add(txtNumber)
      End If

   End Sub

   ''' <summary>
   ''' Refreshes the box from the row: null or empty gives 0, and anything else is parsed with CDbl
   ''' from its text.
   ''' </summary>
   Protected Overrides Sub UpdateUI(ByVal Source As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer, ByVal InstantText As String)
      Dim objValue As Object = GetColumnValueAtRow(Source, RowNum)
      If Nz(objValue, Nothing) Is Nothing OrElse objValue.ToString.Length = 0 Then
         txtNumber.Value = 0
      Else
         txtNumber.Value = CDbl(GetText(objValue))
      End If

   End Sub

   Private Sub RollBackChanges()
      Try
         txtNumber.Value = dblOldValue
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Sub

   End Sub

   ''' <summary>
   ''' Focus goes back to the grid first if the box had it, so focus does not stay on a hidden
   ''' control.
   ''' </summary>
   Private Sub HideNumericTextBox()
      Try

         If txtNumber.Focused Then DataGridTableStyle.DataGrid.Focus()
         txtNumber.Visible = False
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Sub

   End Sub

   Private Sub EndEdit()
      Try
         blnEditing = False
         Invalidate()

      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
      Exit Sub

   End Sub

   ''' <summary>
   ''' DBNull shows the column's NullText, and Nothing becomes an empty string.
   ''' </summary>
   Private Overloads Function GetText(ByVal Value As Object) As String
      Try

         If Value Is System.DBNull.Value Then
            Return NullText
         ElseIf Not Value Is Nothing Then
            Return Value.ToString()
         Else
            Return String.Empty
         End If
      Catch ex As Exception
         Functions.ErrorHandler(ex)
         Return String.Empty
      End Try


   End Function

   ''' <summary>
   ''' Creates brushes from the selection flag set by Paint and disposes them in Finally even if
   ''' drawing throws.
   ''' </summary>
   Private Overloads Sub PaintText(ByVal g As System.Drawing.Graphics, ByVal Bounds As Rectangle, ByVal Text As String, ByVal AlignToRight As Boolean)
      Dim backBrush As Brush
      Dim foreBrush As Brush

      If blnRowSelected Then
         backBrush = New System.Drawing.SolidBrush(DataGridTableStyle.SelectionBackColor)
         foreBrush = New System.Drawing.SolidBrush(DataGridTableStyle.SelectionForeColor)
      Else
         backBrush = New System.Drawing.SolidBrush(DataGridTableStyle.BackColor)
         foreBrush = New System.Drawing.SolidBrush(DataGridTableStyle.ForeColor)
      End If

      Try
         PaintText(g, Bounds, Text, backBrush, foreBrush, AlignToRight)
      Finally
         backBrush.Dispose()
         foreBrush.Dispose()
      End Try

   End Sub

   Private Overloads Sub PaintText(ByVal g As System.Drawing.Graphics, ByVal TextBounds As Rectangle, ByVal Text As String, ByVal BackBrush As Brush, ByVal ForeBrush As Brush, ByVal AlignToRight As Boolean)

      Dim rect As Rectangle = TextBounds
      Dim rectF As RectangleF = rect
      Dim format As New System.Drawing.StringFormat

      ' RightToLeft is set first; NoWrap is OR-ed in later so it keeps that flag.
      If AlignToRight Then format.FormatFlags = System.Drawing.StringFormatFlags.DirectionRightToLeft
      Select Case Alignment
         Case HorizontalAlignment.Left
            format.Alignment = System.Drawing.StringAlignment.Near
         Case HorizontalAlignment.Right
            format.Alignment = System.Drawing.StringAlignment.Far
         Case HorizontalAlignment.Center
            format.Alignment = System.Drawing.StringAlignment.Center
      End Select

      format.FormatFlags = format.FormatFlags Or StringFormatFlags.NoWrap

      ' The whole cell is filled, but the text is drawn yMargin lower in a shorter area. For
      ' example, a 20-high cell gets a 19-high text area starting 1 pixel down.
      g.FillRectangle(BackBrush, rect)

      rect.Offset(0, yMargin)
      rect.Height -= yMargin
      rectF = rect

      g.DrawString(Text, DataGridTableStyle.DataGrid.Font, ForeBrush, rectF, format)

      format.Dispose()

   End Sub

#End Region

#Region " Constructors "

   Public Sub New()
      MyBase.New()

      Try

         ' Right-aligned and hidden until Edit shows it over a cell.
         txtNumber = New NumericTextBox
         txtNumber.Visible = False
         txtNumber.TextAlign = HorizontalAlignment.Right
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try

   End Sub

#End Region

End Class
