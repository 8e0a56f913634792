' Installs a patch assembly the user picks from disk. Browse fills the path box, and Install reads
' that box, so a typed path is used as well. The file's name is checked first. The assembly is
' then loaded from the file's bytes, and its major and minor version must equal the server's. Its
' Globals type supplies a patch number, and only a number higher than the stored one runs the
' patch's own frmPatch form. Closing that form with OK stores the number and closes this form with
' OK.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Public Class frmPatch
    Inherits GenericForm

#Region " Form Events "
    Private Sub frmPatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The browse dialog opens in the application's own folder.
            opnBrowse.InitialDirectory = Application.StartupPath
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Button Events "
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        GetPatchLocation()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        InstallPatch()
    End Sub
#End Region

#Region " Functions/Subs"
    Dim strPatchFileLocation As String
    Private Sub GetPatchLocation()
        Try
            ' Cancelling leaves the path box and the saved folder as they were.
            If opnBrowse.ShowDialog(Me.MdiParent) = DialogResult.Cancel Then Exit Sub
            Me.txtPatchLocation.Text = opnBrowse.FileName
            ' This keeps the folder part of the path, for example "C:\P\TELLERA.Patch.dll" gives
            ' "C:\P".
            strPatchFileLocation = opnBrowse.FileName.Substring(0, opnBrowse.FileName.LastIndexOf("\"))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub InstallPatch()
        Try
            If Me.txtPatchLocation.Text = String.Empty Then
                btnBrowse.Focus()
                Throw New Exception("Patch file location required.", Variables.TELLERAException)
            End If
            ' The name check ignores case, so any path ending in "tellera.patch.dll" passes.
            If Not Me.txtPatchLocation.Text.ToUpper.EndsWith("TELLERA.PATCH.DLL") Then
                btnBrowse.Focus()
                Throw New Exception("File is not a valid TELLERA Patch file.", Variables.TELLERAException)
            End If

            Dim asm As Reflection.Assembly = Reflection.Assembly.Load(My.Computer.FileSystem.ReadAllBytes(Me.txtPatchLocation.Text))
            ' If the patch has no TELLERA.Patch.frmPatch type, GetType returns Nothing and this
            ' line throws, which ErrorHandler reports.
            Dim major As Integer = Reflection.Assembly.GetAssembly(asm.GetType("TELLERA.Patch.frmPatch")).GetName.Version.Major
            Dim minor As Integer = Reflection.Assembly.GetAssembly(asm.GetType("TELLERA.Patch.frmPatch")).GetName.Version.Minor
            ' Both parts must match. For example, a 5.2 patch against a 5.3 server is rejected.
            If major <> DataAccessComponent.ServerMajorVersion OrElse minor <> DataAccessComponent.ServerMinorVersion Then
                Throw New Exception("Patch is invalid. Patch is a different Server Version.", Variables.TELLERAException)
            End If
            ' A fresh Globals instance is created and its PatchNumber is read through late
            ' binding.
            Dim patchNumber As Integer = CInt(Activator.CreateInstance(asm.GetType("TELLERA.Patch.Globals")).PatchNumber)
            ' The patch must be strictly newer. With a stored 12, patch 12 shows "already applied"
            ' and patch 13 runs.
            If patchNumber > DataAccessComponent.PatchNumber Then
                Dim frm As Form = Activator.CreateInstance(asm.GetType("TELLERA.Patch.frmPatch"))
                ' Server is set through late binding on the patch form, so this form needs no
                ' compile-time reference to the patch type.
                CObj(frm).Server = Common.DataAccessComponent.Server
                Dim patchResult As Windows.Forms.DialogResult = frm.ShowDialog(Me.MdiParent)
                frm.Dispose()
                frm = Nothing
                ' Any result other than OK leaves the stored number unchanged and this form open.
                If patchResult <> Windows.Forms.DialogResult.OK Then Exit Sub
                ' The new number is stored after the patch dialog closes with OK, so installing the
                ' same file again reports it as applied.
                DataAccessComponent.PatchNumber = patchNumber

                MessageBox.Show("Patch installed successfully.", "Patch Installed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                MessageBox.Show("Patch has already been applied.", "Patch Applied", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            asm = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
