' Edits a WebIntent in a form built on EditForm. FillForm copies the intent's name, start and end
' times, menu sequence and available templates into the controls, and GetFieldValues writes the
' edited values back onto the same object. Both methods cast the base class's TELLERAObject to
' WebIntent.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals


Partial Public Class frmWebIntentEdit
    Inherits EditForm

    Public Sub New(objWebIntent As WebIntent)
        MyBase.New(objWebIntent)

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keeps the window caption in step with the intent name as it is typed.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            Me.Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            ' The intent's ID selects which templates are loaded into the picker below.
            Dim ID As Integer = DirectCast(TELLERAObject, WebIntent).IntentID

            txtDescription.Text = DirectCast(TELLERAObject, WebIntent).IntentName

            ' Both time pickers display times in the current user's time format.
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            timEndTime.TimeFormat = TELLERAUser.FormatTime

            timStartTime.TimeSelected = DirectCast(TELLERAObject, WebIntent).StartTime
            timEndTime.TimeSelected = DirectCast(TELLERAObject, WebIntent).EndTime
            numMenuSequence.Value = DirectCast(TELLERAObject, WebIntent).MenuSequence

            pikTemplates.Items = Common.List.WebIntentsWebTemplates(ID)


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        DirectCast(TELLERAObject, WebIntent).IntentName = txtDescription.Text
        DirectCast(TELLERAObject, WebIntent).StartTime = timStartTime.TimeSelected
        DirectCast(TELLERAObject, WebIntent).EndTime = timEndTime.TimeSelected
        DirectCast(TELLERAObject, WebIntent).MenuSequence = CInt(numMenuSequence.Value)

        ' The picker's current selection is assigned as the intent's template list.
        DirectCast(TELLERAObject, WebIntent).WebTemplates = pikTemplates.SelectedItems

    End Sub

End Class
