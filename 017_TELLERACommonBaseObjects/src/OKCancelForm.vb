Imports TELLERA.Common.Globals

''' <summary>
''' Base dialog with OK and Cancel buttons under a separator line. Subclasses place their fields
''' above the line and override OKClick to check and keep the values before the dialog closes.
''' </summary>
Public Class OKCancelForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Closes the dialog with OK. Overrides that find a missing value leave DialogResult unset, so
    ''' the dialog stays open.
    ''' </summary>
    Public Overridable Sub OKClick()
        Try
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        OKClick()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
