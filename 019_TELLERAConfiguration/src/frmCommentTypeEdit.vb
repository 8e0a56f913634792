' Loads a CommentType's description, default note, web description and flags into the edit
' controls, then writes the control values back onto the same object. FillForm and GetFieldValues
' each let EditForm do its part first and then handle the same seven properties in opposite
' directions.
Imports TELLERA.Common.BaseObjects

''' <summary>
''' Every field access casts TELLERAObject to CommentType, so the object passed to the constructor
''' must be a CommentType.
''' </summary>
Public Class frmCommentTypeEdit
    Inherits EditForm
    ''' <summary>
    ''' A wait cursor is shown while loading, and the Finally block restores the default cursor even
    ''' when loading fails.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            Me.txtDescription.Text = DirectCast(TELLERAObject, CommentType).Description
            Me.chkInternal.Checked = DirectCast(TELLERAObject, CommentType).Internal
            Me.txtComments.Text = DirectCast(TELLERAObject, CommentType).DefaultNote
            Me.chkConfirmationFooter.Checked = DirectCast(TELLERAObject, CommentType).ConfirmationFooter
            Me.chkEditable.Checked = DirectCast(TELLERAObject, CommentType).Editable
            Me.chkDisplayOnWeb.Checked = DirectCast(TELLERAObject, CommentType).DisplayOnWeb
            Me.txtWebDescription.Text = DirectCast(TELLERAObject, CommentType).WebDescription
            ' Only the three free-text boxes are registered for spell checking; the checkboxes are
            ' not.
            AddSpellCheckControls(Me.txtDescription, Me.txtComments, Me.txtWebDescription)
        Catch ex As System.Exception
            ' The error goes to ErrorHandler and is not rethrown, so the form may stay open partly
            ' filled.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' There is no Try here, so an error while copying values goes to the caller.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        DirectCast(TELLERAObject, CommentType).Description = Me.txtDescription.Text
        DirectCast(TELLERAObject, CommentType).Internal = Me.chkInternal.Checked
        DirectCast(TELLERAObject, CommentType).DefaultNote = Me.txtComments.Text
        DirectCast(TELLERAObject, CommentType).ConfirmationFooter = Me.chkConfirmationFooter.Checked
        DirectCast(TELLERAObject, CommentType).Editable = Me.chkEditable.Checked
        DirectCast(TELLERAObject, CommentType).DisplayOnWeb = Me.chkDisplayOnWeb.Checked
        DirectCast(TELLERAObject, CommentType).WebDescription = Me.txtWebDescription.Text
    End Sub

End Class
