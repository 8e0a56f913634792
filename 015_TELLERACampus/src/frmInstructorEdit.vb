Imports TELLERA.Common.Globals

Public Class frmInstructorEdit

#Region " Constructor "

    ''' <summary>
    ''' The instructor goes to the base edit form, and FillForm and GetFieldValues read it back
    ''' through TELLERAObject.
    ''' </summary>
    Public Sub New(ByVal objCampusInstructor As Instructor)

        MyBase.New(objCampusInstructor)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Event Handlers "

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged

        Try

            ' The window caption follows the read-only instructor text, so FillForm also sets the
            ' title.
            Me.Text = Me.txtDescription.Text

        Catch oException As System.Exception

            Functions.ErrorHandler(oException)

        End Try

    End Sub

#End Region

#Region " Methods "

    Protected Overrides Sub FillForm()

        Try

            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            MyBase.ShowInActiveCheckBox = True
            Me.txtDescription.Text = CType(MyBase.TELLERAObject, Instructor).Description
            Me.chkImportant.Checked = CType(Me.TELLERAObject, Instructor).Important

        Catch oException As System.Exception

            Functions.ErrorHandler(oException)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()
        ' Base values are gathered first; only Important is copied back, since the description box
        ' is read-only.
        CType(Me.TELLERAObject, Instructor).Important = Me.chkImportant.Checked

    End Sub

#End Region

End Class
