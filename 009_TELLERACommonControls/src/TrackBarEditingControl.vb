' Acts as the TrackBar that a DataGridView hosts while a TrackBarCell is edited, and hands the
' thumb position to the grid as a string through the formatted-value members. The three fields
' hold what the grid assigns: its own reference, the row index and the changed flag. Moving the
' thumb raises OnValueChanged, which sets that flag and marks the current cell dirty so the grid
' later reads the value back. Only navigation keys are claimed from the grid, so they move the
' thumb and all other keys go to the grid.
Imports System.Windows.Forms
Imports System.ComponentModel

Class TrackBarEditingControl
    Inherits TrackBar
    Implements IDataGridViewEditingControl

    ' Implements the IDataGridViewEditingControl interface.

    Private dataGridViewControl As System.Windows.Forms.DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer

    Public Property EditingControlFormattedValue() As Object Implements _
        IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            Return Me.Value.ToString()
        End Get
        Set(ByVal value As Object)
            ' Only strings are accepted and anything else is ignored. CType turns "250" into 250,
            ' a non-numeric string throws InvalidCastException, and a number outside
            ' Minimum..Maximum (0..1000 as TrackBarCell sets it) is rejected by TrackBar.Value.
            If TypeOf value Is String Then
                Me.Value = CType(value, Integer)
            End If
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As  _
        DataGridViewDataErrorContexts) As Object Implements _
        IDataGridViewEditingControl.GetEditingControlFormattedValue

        Return Me.Value.ToString()
    End Function

    ' Implements the IDataGridViewEditingControl.ApplyCellStyleToEditingControl 
    ' method.
    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As  _
        DataGridViewCellStyle) Implements _
        IDataGridViewEditingControl.ApplyCellStyleToEditingControl

        Me.Font = dataGridViewCellStyle.Font

    End Sub

    Public Property EditingControlRowIndex() As Integer Implements _
        IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey( _
        ByVal key As System.Windows.Forms.Keys, _
        ByVal dataGridViewWantsInputKey As Boolean _
        ) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey

        ' Masking with KeyCode drops Shift, Ctrl and Alt, so Shift+Left still counts as Left.
        ' PageUp and PageDown (Prior and Next), Home, End and the arrows stay with the trackbar;
        ' every other key is left to the grid.
        Select Case key And Keys.KeyCode
            Case Keys.Prior, Keys.Next, Keys.End, Keys.Home, Keys.Left, Keys.Up, _
                Keys.Right, Keys.Down
                Return True
            Case Else
                Return False
        End Select

    End Function

    ' Implements the IDataGridViewEditingControl.PrepareEditingControlForEdit 
    ' method.
    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
        Implements IDataGridViewEditingControl.PrepareEditingControlForEdit

        ' No preparation needs to be done.
    End Sub

    ' Implements the IDataGridViewEditingControl 
    ' .RepositionEditingControlOnValueChange property.
    Public ReadOnly Property RepositionEditingControlOnValueChange() As Boolean _
        Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange

        Get
            Return False
        End Get

    End Property

    ' Implements the IDataGridViewEditingControl.EditingControlDataGridView 
    ' property.
    Public Property EditingControlDataGridView() As System.Windows.Forms.DataGridView Implements _
        IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As System.Windows.Forms.DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    ' Implements the IDataGridViewEditingControl 
    ' .EditingControlValueChanged property.
    Public Property EditingControlValueChanged() As Boolean Implements  _
        IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    ' Implements the IDataGridViewEditingControl.EditingPanelCursor property.
    Public Shadows ReadOnly Property EditingPanelCursor() As Cursor _
        Implements IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get

    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Notify the DataGridView that the contents of the cell
        ' have changed.
        valueIsChanged = True
        ' Marking the cell dirty makes the grid treat the edit as pending, so it commits the
        ' trackbar value when editing ends; this needs the grid to have set
        ' EditingControlDataGridView first.
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub


End Class
