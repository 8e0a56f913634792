' Lets the current user change their password: OK reloads their user record by ID, checks the old
' and re-entered new passwords, then saves. Each failure is thrown as an exception handed to the
' shared ErrorHandler.
Imports System.Windows.Forms

Public Class frmChangePassword
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Public Sub New()

        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ChangePassword()

    End Sub

    Private Sub ChangePassword()

        Try

            Dim objUser As New TELLERA.SystemAdministration.User
            objUser.Load(Common.Globals.Variables.TELLERAUser.ID)

            ' Exact, case-sensitive match against the stored Password; on mismatch the field is
            ' cleared and focused before throwing.
            If txtOldPassword.Text <> objUser.Password Then
                txtOldPassword.Text = String.Empty
                txtOldPassword.Focus()
                Throw New Exception("Old Password is invalid.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            ' Both new-password fields must match exactly; two empty fields pass.
            If txtNewPassword.Text <> txtReEnterNewPassword.Text Then
                txtNewPassword.Focus()
                Throw New Exception("New Password could not be verified.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            objUser.Password = txtNewPassword.Text

            Dim blnResult As Boolean = objUser.Save()

            ' The form closes before the throw, and the Catch below still handles it.
            If Not blnResult Then
                Me.Close()
                Throw New Exception("Save operation failed. Password was not changed.", TELLERA.Common.Globals.Variables.TELLERAException)
            Else
                MessageBox.Show("Password changed successfully", "Change Password", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If


        Catch ex As Exception
            ' Any error clears both new-password fields; the old password stays unless cleared
            ' above.
            txtNewPassword.Text = String.Empty
            txtReEnterNewPassword.Text = String.Empty
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

End Class
