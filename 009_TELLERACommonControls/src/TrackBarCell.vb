Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing

''' <summary>
''' Grid cell that stores an Integer and draws a slider over the normal text cell. Editing is
''' done by TrackBarEditingControl, which EditType names.
''' </summary>
Public Class TrackBarCell
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub InitializeEditingControl( _
        ByVal rowIndex As Integer, _
        ByVal initialFormattedValue As Object, _
        ByVal dataGridViewCellStyle As DataGridViewCellStyle _
        )
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The grid builds its editing control from EditType, so this cast holds only while
        ' EditType returns TrackBarEditingControl.
        Dim control As TrackBarEditingControl = _
            CType(DataGridView.EditingControl, TrackBarEditingControl)

        ' Maximum is set before Value because a TrackBar throws on a Value above its Maximum;
        ' with the default Maximum of 10, a cell value of 500 would fail.
        control.Maximum = 1000

        ' The cell value must lie within 0 to 1000 or the assignment throws. A Nothing value
        ' converts to 0.
        control.Value = CType(Me.Value, Integer)

    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            ' Return the type of the editing contol that TrackBarCell uses.
            Return GetType(TrackBarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            ' Return the type of the value that TrackBarCell contains.
            Return GetType(Integer)
        End Get
    End Property

    ''' <summary>
    ''' New rows start at 0, the slider's minimum.
    ''' </summary>
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            ' Return the default value for a new row.
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' The base text cell is painted first, then a rendered slider image is drawn over the
    ''' whole cell.
    ''' </summary>
    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As System.Windows.Forms.DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As System.Windows.Forms.DataGridViewCellStyle, ByVal advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, ByVal paintParts As System.Windows.Forms.DataGridViewPaintParts)

        ' Paint the TrackBarCell: 
        MyBase.Paint( _
            graphics, clipBounds, cellBounds, _
            rowIndex, cellState, value, formattedValue, _
            errorText, cellStyle, _
            advancedBorderStyle, (paintParts))

        ' Same range and order as the editing control, so the painted thumb matches the edited
        ' position.
        Dim TrackBar1 As New TrackBar
        TrackBar1.Maximum = 1000
        TrackBar1.Value = CType(value, Integer)

        ' The bitmap is 5 pixels wider than the cell and DrawImage scales it into cellBounds:
        ' a 100-pixel cell gets a 105-pixel slider squeezed to 100.
        Dim bgImage As New Bitmap(cellBounds.Width + 5, cellBounds.Height)
        TrackBar1.DrawToBitmap(bgImage, New Rectangle(0, 0, cellBounds.Width + 5, cellBounds.Height))


        graphics.DrawImage(bgImage, cellBounds)
        bgImage.Dispose()
        TrackBar1.Dispose()

    End Sub

    ' Override the OnMouseMove event.
    Protected Overrides Sub OnMouseMove(ByVal e As DataGridViewCellMouseEventArgs)
        ' Call the base class OnMouseMove method
        MyBase.OnMouseMove(e)
        ' If this cell's DataGridView doesn't have the focus, set the focus.
        If Not DataGridView.Focused Then
            ' Set the focus.
            DataGridView.Focus()
        End If
        ' Set the current selected cell.
        DataGridView.CurrentCell = DataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex)
    End Sub

End Class
