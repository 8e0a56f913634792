Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Public Class frmCancelReasonEdit

    Public Sub New(ByVal objCancelReason As CancelReason)
        ' The CancelReason is handed to the base as TELLERAObject. The casts in FillForm and
        ' GetFieldValues depend on it staying a CancelReason.
        MyBase.New(CType(objCancelReason, TELLERAObject))

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Custom Methods "
    ''' ********************************************************************************
    ''' <summary>
    ''' Setting field values from TELLERAObject properties here.
    ''' </summary>
    ''' <remarks></remarks>
    '''********************************************************************************
    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            txtDescription.Text = CType(Me.TELLERAObject, CancelReason).Description
            chkRequireNotes.Checked = CType(Me.TELLERAObject, CancelReason).RequireNotes
            chkDisplayOnWeb.Checked = CType(Me.TELLERAObject, CancelReason).DisplayOnWeb

        Catch ex As Exception
            ' Errors are reported here and not rethrown, so the form can open with some fields
            ' unfilled. Finally still restores the cursor.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' ********************************************************************************
    ''' <summary>
    ''' Getting values from fields and set TELLERAObject properties here.
    ''' </summary>
    ''' <remarks></remarks>
    '''********************************************************************************
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        ' The text is copied as typed, with no trimming or empty check in this form.
        CType(Me.TELLERAObject, CancelReason).Description = txtDescription.Text
        CType(Me.TELLERAObject, CancelReason).RequireNotes = chkRequireNotes.Checked
        CType(Me.TELLERAObject, CancelReason).DisplayOnWeb = chkDisplayOnWeb.Checked
    End Sub

#End Region

End Class
