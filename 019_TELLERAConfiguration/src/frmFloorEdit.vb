Imports TELLERA.Common.Globals

Public Class frmFloorEdit

#Region " Form Routines "

    '*************************************************
    'frmFloorEdit.NEW
    '
    '
    'Description:  This constructor receives the objFloor
    'object to be used within this instance of the 
    'EditForm.
    '
    'Parameters:  objFloor - A Floor object.
    '
    'Modification history:
    '
    ' Date      Reason
    ' 07/18/05	Created
    '**************************************************
    Public Sub New(ByVal objFloor As Floor)

        ' The Floor goes to the base EditForm before InitializeComponent runs, so TELLERAObject
        ' already holds it when the controls are built.
        MyBase.New(objFloor)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region


#Region " Support Routines "

    '*************************************************
    'frmFloorEdit.FillForm
    '
    '
    'Description:  The form's controls are populated 
    'with their related properties.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 07/18/05	Created
    '**************************************************
    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The base fill runs first. The two lines below then write the Floor's own description
            ' and sequence into the form.
            MyBase.FillForm()

            Me.txtDescription.Text = CType(Me.TELLERAObject, Floor).Description

            Me.txtSeqNo.Value = CType(Me.TELLERAObject, Floor).SeqNo

        Catch ex As Exception
            ' Any failure while filling the form goes to ErrorHandler. The Finally below still
            ' resets the cursor.
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    '*************************************************
    'frmFloorEdit.GetFieldValues
    '
    '
    'Description:  The object's properties are populated
    'with the value of their related controls.
    '
    'Parameters: None
    '
    'Return value: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 07/18/05	Created
    '**************************************************

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, Floor).Description = Me.txtDescription.Text

        ' CInt rounds the Double held by txtSeqNo. The control is set to whole numbers from 0 to
        ' 999999, so the value always fits an Integer.
        CType(Me.TELLERAObject, Floor).SeqNo = CInt(Me.txtSeqNo.Value)

    End Sub

#End Region

End Class
