' Picks a file and applies it as a virtual upgrade. Browse puts the chosen path in the text box,
' and Install checks that path before loading the assembly from the file's bytes. Install then
' reads ServerVersion and VirtualSQLInterface from the assembly's Globals type by late binding and
' compares them with DataAccessComponent. Only when the server versions match and the upgrade's
' interface number is higher does it show the assembly's own form and then record the new number.
' Each failed check is thrown as an exception with TELLERAException as its inner exception, and
' the Catch passes it to ErrorHandler.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports System.Reflection

Public Class frmVirtualUpgrade
    Inherits GenericForm

    Private strVirtualUpgradeFileLocation As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        GetVirtualUpgradeLocation()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnInstall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInstall.Click
        InstallVirtualUpgrade()
    End Sub
    Private Sub frmVirtualUpgrade_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            opnBrowse.InitialDirectory = Application.StartupPath

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub GetVirtualUpgradeLocation()

        Try

            If opnBrowse.ShowDialog(MdiParent) <> DialogResult.Cancel Then
                txtVirtualUpgradeLocation.Text = opnBrowse.FileName
                ' Keeps the folder part of the path. For example,
                ' C:\Upgrades\TELLERA.VirtualUpgrade.dll gives C:\Upgrades.
                strVirtualUpgradeFileLocation = opnBrowse.FileName.Substring(0, opnBrowse.FileName.LastIndexOf("\"))
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub InstallVirtualUpgrade()

        Dim VirtualUpgrade As [Assembly]
        Dim VirtualUpgradeForm As Form
        Dim VirtualUpgradeServerVersion As Integer
        Dim VirtualUpgradeVirtualSQLInterface As Integer


        Try

            ' The checks run in order: an empty path first, then a file name that must end in
            ' TELLERA.VIRTUALUPGRADE.DLL, compared in upper case so letter case does not matter.
            ' Each failure focuses Browse and throws.
            If txtVirtualUpgradeLocation.Text = String.Empty Then
                btnBrowse.Focus()

                Throw New Exception("Virtual Upgrade file location required.", TELLERAException)
            ElseIf Not txtVirtualUpgradeLocation.Text.ToUpper.EndsWith("TELLERA.VIRTUALUPGRADE.DLL") Then
                btnBrowse.Focus()

                Throw New Exception("File is not a valid TELLERA Virtual Upgrade file.", TELLERAException)
            Else

                VirtualUpgrade = [Assembly].Load(My.Computer.FileSystem.ReadAllBytes(txtVirtualUpgradeLocation.Text))
                ' Each value comes from a new Globals instance through late binding and is
                ' converted with CInt. If the type name is absent, GetType returns Nothing,
                ' CreateInstance throws, and the Catch reports the error.
                VirtualUpgradeServerVersion = CInt(Activator.CreateInstance(VirtualUpgrade.GetType("TELLERA.VirtualUpgrade.Globals")).ServerVersion)
                VirtualUpgradeVirtualSQLInterface = CInt(Activator.CreateInstance(VirtualUpgrade.GetType("TELLERA.VirtualUpgrade.Globals")).VirtualSQLInterface)

                ' A mismatch in either direction rejects the file.
                If VirtualUpgradeServerVersion <> Common.DataAccessComponent.ServerVersion Then
                    Throw New Exception("Virtual Upgrade is invalid. Virtual Upgrade is a different Server Version.", TELLERAException)
                End If

                ' Only a strictly higher number installs. If the current number is 3, an upgrade
                ' with 4 runs, while one with 3 or 2 reports that it is already applied.
                If VirtualUpgradeVirtualSQLInterface > Common.DataAccessComponent.VirtualSQLInterface Then
                    VirtualUpgradeForm = CType(Activator.CreateInstance(VirtualUpgrade.GetType("TELLERA.VirtualUpgrade.frmVirtualUpgrade")), Form)
                    ' The upgrade form receives the current server through late binding before it
                    ' is shown modally.
                    CObj(VirtualUpgradeForm).Server = TELLERA.Common.DataAccessComponent.Server
                    VirtualUpgradeForm.ShowDialog(MdiParent)
                    VirtualUpgradeForm.Dispose()
                    VirtualUpgradeForm = Nothing

                    ' The number is updated after the dialog closes, whatever the dialog returned,
                    ' so installing the same file again reports that it is already applied.
                    TELLERA.Common.DataAccessComponent.VirtualSQLInterface = VirtualUpgradeVirtualSQLInterface

                    MessageBox.Show("Virtual Upgrade installed successfully.", "Virtual Upgrade Installed", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' An OK result tells whoever opened this form that the upgrade was installed.
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                Else
                    MessageBox.Show("Virtual Upgrade has already been applied.", "Virtual Upgrade Applied", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                VirtualUpgrade = Nothing

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
