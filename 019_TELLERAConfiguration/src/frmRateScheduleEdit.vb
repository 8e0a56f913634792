' Edits a rate schedule's description on top of EditForm, which receives the RateSchedule through
' the constructor. FillForm copies Description into the text box and GetFieldValues copies it
' back. Each of these calls the base version first, so the base form's own field handling runs
' before this form's.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class frmRateScheduleEdit
    Inherits EditForm

#Region "Public Methods"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Constructor.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal objRateSchedule As RateSchedule)
        ' The object is passed to the base before InitializeComponent creates the controls.
        MyBase.New(objRateSchedule)
        InitializeComponent()
    End Sub

#End Region

#Region "Protected Methods"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Overrides FillForm.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub FillForm()
        Try
            ' The cursor is restored in Finally even when the cast or the base fill throws, and
            ' such errors go to ErrorHandler instead of the caller.
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            Dim rs = CType(TELLERAObject, RateSchedule)
            txtDescription.Text = rs.Description
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Overrides GetFieldValues.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Protected Overrides Sub GetFieldValues()
        ' With no Try here, an error from the cast passes up to the caller.
        MyBase.GetFieldValues()
        Dim rs = CType(TELLERAObject, RateSchedule)
        rs.Description = txtDescription.Text
    End Sub

#End Region

End Class
