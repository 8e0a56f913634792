Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.Windows.Forms

''' <summary>
''' Text-box cell holding an Int32 colour value, painted as a swatch.
''' </summary>
Public Class ColorCell
    Inherits DataGridViewTextBoxCell

    Sub New()


    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The cast holds because EditType names ColorEditingControl, so the grid creates that
        ' control.
        Dim dec As ColorEditingControl = DirectCast(Me.DataGridView.EditingControl, ColorEditingControl)
        dec.BackColor = Drawing.Color.FromArgb(Me.Value)
    End Sub

    '// Return the type of the editing contol that ColorColumn uses.
    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(ColorEditingControl)
        End Get
    End Property

    '// Return the type of the value that ColorColumn contains.
    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(Int32)
        End Get
    End Property

    '// Return a default value for new rows
    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return 0
        End Get
    End Property

    Protected Overrides Sub Paint(ByVal graphics As System.Drawing.Graphics, ByVal clipBounds As System.Drawing.Rectangle, ByVal cellBounds As System.Drawing.Rectangle, ByVal rowIndex As Integer, ByVal cellState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)

        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)

        Dim lblColor As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        lblColor.AutoSize = False
        lblColor.Width = cellBounds.Width + 8

        ' A Nothing or empty value sets no colour, so the label keeps its default background.
        If Nz(value, String.Empty) <> String.Empty Then
            ' If the color cell does not have the focus, draw it's backcolor normally.
            ' If it does, this code block will come into effect to draw it's back color. 
            If DataGridView.Rows(rowIndex).Selected Then
                lblColor.BackColor = SystemColors.Highlight
            Else
                ' The value is a packed ARGB integer: -65536 (&HFFFF0000) paints opaque red, and
                ' the new-row default 0 is fully transparent.
                lblColor.BackColor = Color.FromArgb(value)
            End If
        End If

        Dim bm As Bitmap = New Bitmap(cellBounds.Width + 5, cellBounds.Height)
        lblColor.DrawToBitmap(bm, New Rectangle(0, 0, cellBounds.Width + 5, cellBounds.Height))
        ' The bitmap is stretched over the whole cell, covering what the base Paint drew.
        graphics.DrawImage(bm, cellBounds)
        bm.Dispose()
        lblColor.Dispose()

    End Sub

End Class
