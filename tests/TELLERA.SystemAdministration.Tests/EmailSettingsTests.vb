Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.SystemAdministration

''' <summary>
''' Email Settings: Gmail sends through Gmail's server with each user's own sign-in, so its fields
''' are fixed; leaving Gmail clears what Gmail filled in.
''' </summary>
Public Class EmailSettingsTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    <Fact>
    Public Sub Gmail_FixesServerAndPort_AndLeavingItClearsThem()
        Globals.Variables.TELLERASettings.EmailMode = TELLERA.Common.Constants.EmailMode.Gmail
        Globals.Variables.TELLERASettings.SMTPServer = "mail.test.edu"
        Globals.Variables.TELLERASettings.SMTPServerPort = 2525
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As New frmEmailSettings With {.MdiParent = frmBase}
            frm.Show()
            Application.DoEvents()

            Assert.Equal("smtp.gmail.com", Item(Of TextBox)(frm, "txtSMTPServer").Text)
            Assert.False(Item(Of TextBox)(frm, "txtSMTPServer").Enabled)
            Assert.Equal(587.0, Item(Of TELLERA.Common.Controls.NumericTextBox)(frm, "numSMTPServerPort").Value)
            Assert.Equal(CInt(TELLERA.Common.Constants.SMTPMode.Authentication), CInt(Item(Of ComboBox)(frm, "cboSMTPMode").SelectedValue))

            Item(Of RadioButton)(frm, "rdoSMTP").Checked = True
            Application.DoEvents()

            Assert.Equal(String.Empty, Item(Of TextBox)(frm, "txtSMTPServer").Text)
            Assert.True(Item(Of TextBox)(frm, "txtSMTPServer").Enabled)
            Assert.Equal(25.0, Item(Of TELLERA.Common.Controls.NumericTextBox)(frm, "numSMTPServerPort").Value)
            Assert.Equal(String.Empty, Item(Of TextBox)(frm, "txtSMTPUserName").Text)
            Assert.Empty(watcher.Messages)
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' Outlook and SMTP, saved with OK, is the mode that the start-up (Main) gives both Outlook and the SMTP
    ''' settings under (Case StandardSecure). Saving it to the server fails here, after the mode is set.
    ''' </summary>
    <Fact>
    Public Sub OutlookAndSMTP_IsSavedAsTheModeStartUpReadsForOutlookPlusSMTP()
        Globals.Variables.TELLERASettings.EmailMode = TELLERA.Common.Constants.EmailMode.SMTP
        Globals.Variables.TELLERASettings.SMTPMode = TELLERA.Common.Constants.SMTPMode.Unauthenticated
        Globals.Variables.TELLERASettings.SMTPServer = "mail.test.edu"
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As New frmEmailSettings With {.MdiParent = frmBase}
            frm.Show()
            Application.DoEvents()

            Item(Of RadioButton)(frm, "rdoOutlookAndSMTP").Checked = True
            Item(Of Button)(frm, "btnOK").PerformClick()

            Assert.Equal(CInt(TELLERA.Common.Constants.EmailMode.StandardSecure), Globals.Variables.TELLERASettings.EmailMode)
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

End Class
