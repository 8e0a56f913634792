' Shows the About dialog. On load, FillForm fills its labels with the title, the licensed user
' count and company block from Variables.TELLERASettings, the connected server and database, and
' version, patch and path details. Link labels either open their text through the shell or pass it
' to Email, which asks the main frmBase window to open a message and then closes the dialog. Each
' handler sends exceptions to ErrorHandler instead of letting them escape.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Fill the form
        FillForm()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub lblKeyoti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblKeyoti.LinkClicked
        Try
            ' Takes the label text from the link's start for Link.Length minus Link.Start
            ' characters and hands it to the shell to open.
            System.Diagnostics.Process.Start(lblKeyoti.Text.Substring(e.Link.Start, e.Link.Length - e.Link.Start))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWebSite.LinkClicked

        Try
            ' The whole label text is passed to the shell, so the label must hold only the
            ' address.
            System.Diagnostics.Process.Start(lblWebSite.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub lblSales_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSales.LinkClicked
        Email(lblSales.Text)
    End Sub

    Private Sub lblSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSupport.LinkClicked
        Email(lblSupport.Text)
    End Sub

    Private Sub FillForm()
        Try
            Me.Text = "About TELLERA Software"
            lblTELLERAEnterpriseVersion.Text = "TELLERA Software"

            picGeneric.Visible = True

            lblLicensedUserCount.Text = "This product is licensed for " & Variables.TELLERASettings.UserLimit & " user(s) to:"
            ' Blank address lines still add their line breaks.
            txtCompany.Text = Variables.TELLERASettings.CompanyName & vbNewLine & Variables.TELLERASettings.CompanyAddress1 & vbNewLine & Variables.TELLERASettings.CompanyAddress2 & vbNewLine & Variables.TELLERASettings.CompanyAddress3 & vbNewLine & Variables.TELLERASettings.CompanyAddress4

            ' In app-facade mode a non-empty user server wins over the facade's own server and
            ' database; otherwise the direct connection values are shown.
            If DataAccessComponent.UseAppFacadeUrl() Then
                If Not DataAccessComponent.UserServer = String.Empty Then
                    lblServer.Text = DataAccessComponent.UserServer
                    lblDatabase.Text = DataAccessComponent.UserDatabase
                Else
                    lblServer.Text = DataAccessComponent.AppFacadeServer
                    lblDatabase.Text = DataAccessComponent.AppFacadeDatabase
                End If
            Else
                lblServer.Text = DataAccessComponent.Server
                lblDatabase.Text = DataAccessComponent.Database
            End If

            ' Fixed text "44.1", not read from the server.
            lblServerVersion.Text = CStr(44) & "." & CStr(1)

            lblApplicationVersion.Text = Application.ProductVersion
            lblPatchNumber.Text = Common.Functions.FormatPatchNumber(DataAccessComponent.PatchNumber)
            lblDatabaseScriptVersion.Text = DataAccessComponent.DatabaseScriptVersion
            lblClientPath.Text = Application.ExecutablePath
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Email(ByVal strEmailAddress As String)
        Try
            ' If BaseForm is not a frmBase, the cast throws before Close, so the dialog stays open
            ' and the error goes to ErrorHandler.
            CType(DataAccessComponent.BaseForm, frmBase).OpenEmail(strEmailAddress)
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
