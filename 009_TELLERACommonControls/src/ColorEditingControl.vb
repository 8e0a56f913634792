' Shows a grid cell's color while it is being edited, using the label's background as the value.
' The DataGridView writes the row index, owning grid and formatted value into the control, then
' reads the value back as a signed ARGB integer. Only the cell style's font is applied. The fields
' hold what the grid assigns, and nothing in the class reads them for its own use.
Imports TELLERA.Common.Globals

Public Class ColorEditingControl
    Inherits Label
    Implements IDataGridViewEditingControl
    ' Implements the IDataGridViewEditingControl interface.

#Region "IDataGridViewEditingControl Members"

    ''' <summary>
    ''' Owning grid, stored and returned through EditingControlDataGridView.
    ''' </summary>
    Private dataGridViewControl As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' In this class the flag changes only through the EditingControlValueChanged setter, so the
    ''' label never sets it to True on its own.
    ''' </summary>
    Private valueIsChanged As Boolean
    Private rowIndexNum As Integer

    Public Sub New()
        Me.valueIsChanged = False
    End Sub

    Public Property EditingControlFormattedValue() As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Packs the color into a signed ARGB integer, so Color.Red gives -65536.
            ' GetEditingControlFormattedValue returns the same number whatever context is passed.
            Return Me.BackColor.ToArgb()
        End Get
        Set(ByVal value As Object)
            ' Only string values are applied, and any other type leaves the color unchanged. CInt
            ' turns "-65536" into red, but a non-numeric string throws.
            If TypeOf value Is String Then
                Me.BackColor = Color.FromArgb(CInt(value))
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.BackColor.ToArgb()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' The value is carried by BackColor, so only the font is copied from the cell style and
        ' the style's back color is ignored.
        Me.Font = dataGridViewCellStyle.Font
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal dataGridViewWantsInputKey As Boolean) _
        As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey

    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
        Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        ' No preparation needs to be done.
    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean _
        Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' The label's size never depends on the color, so the grid need not move it after a
            ' change.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As System.Windows.Forms.DataGridView _
        Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean _
        Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return Me.valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            Me.valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor _
        Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            ' Reports the cursor inherited from Label as the editing panel's cursor.
            Return MyBase.Cursor
        End Get
    End Property

#End Region
End Class
