' Edit form for one AttachmentType. FillForm copies its Description into txtDescription and
' GetFieldValues copies the text back, each after the base EditForm step, using the object handed
' to the base constructor.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmAttachmentTypeEdit
    Inherits EditForm

    Public Sub New(ByVal objAttachmentType As AttachmentType)
        MyBase.New(objAttachmentType)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            Dim objAttachmentType As AttachmentType = DirectCast(TELLERAObject, AttachmentType)

            'General
            txtDescription.Text = objAttachmentType.Description

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' This runs in Finally, so the wait cursor is cleared even when loading fails and the
            ' error goes to Functions.ErrorHandler.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        Dim objAttachmentType As AttachmentType = DirectCast(TELLERAObject, AttachmentType)

        'Gen
        objAttachmentType.Description = txtDescription.Text
    End Sub

End Class
