Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Globals

''' <summary>
''' Edit form for a web security template.
''' </summary>
Public Class frmWebSecurityTemplateEdit
    Inherits EditForm

    Private strWebRolesFilter As String
    Private blnInitializing As Boolean

#Region "Form Events"

    Public Sub New(ByVal objWebTemplate As WebSecurityTemplate)
        MyBase.New(objWebTemplate)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Text Changed Events"

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged

        Try
            'Change the title of the form to the contents of the first textbox.
            'This keeps the title in sync with the caption in the browse form.
            Text = txtDescription.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Control Events"

    Private Sub chkAllowContacts_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllowContacts.CheckedChanged

        EnableAllowSetDefaultContact()

    End Sub

#End Region

#Region "Form Functions"

    Protected Overrides Sub FillForm()

        Try
            'Set the waiting cursor.
            Cursor = Cursors.WaitCursor

            'Call the base function.
            MyBase.FillForm()

            'Fill the web security template specific fields of the form.
            'Set the security template control's value.
            txtDescription.Text = CType(TELLERAObject, WebSecurityTemplate).Description

            'Set web permission fields.
            chkAllowAddGroups.Checked = CType(TELLERAObject, WebSecurityTemplate).AllowAddGroups
            chkAllowContacts.Checked = CType(TELLERAObject, WebSecurityTemplate).AllowAddContacts
            chkAllowSetDefaultContact.Checked = CType(TELLERAObject, WebSecurityTemplate).AllowSetDefaultContact

            'Set the audit info values.
            DateAdded = CType(TELLERAObject, WebSecurityTemplate).DateAdded
            AddedBy = CType(TELLERAObject, WebSecurityTemplate).AddedBy
            DateChanged = CType(TELLERAObject, WebSecurityTemplate).DateChanged
            ChangedBy = CType(TELLERAObject, WebSecurityTemplate).ChangedBy

            'Set the web roles control's value for Pickers.
            Dim dvRoles As DataView
            If CType(TELLERAObject, WebSecurityTemplate).Roles Is Nothing Then
                ' With no roles loaded yet, the role list is limited by the logo, license keys and
                ' whether web users are licensed.
                dvRoles = Common.List.WebRoles(0,
                            Variables.TELLERASettings.LogoCode = TELLERA.Common.LicenseEnums.LogoCode.Simplicity,
                            Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.TELLERA_EVOLLUTION),
                            Variables.TELLERASettings.WebUserLimit > 0)
            Else
                dvRoles = CType(TELLERAObject, WebSecurityTemplate).Roles
            End If
            ' Keep the roles view's own row filter so the available list and Add All stay within
            ' the rows it already allows. Selected is 0 for available, 1 for selected and 2 for
            ' preselected rows.
            pikRoles.FilterAvailable = dvRoles.RowFilter & " AND Selected = 0"
            pikRoles.FilterAddAll = dvRoles.RowFilter & " AND Selected <> 2"
            pikRoles.Items = dvRoles

            If CType(TELLERAObject, WebSecurityTemplate).ToolTipFields IsNot Nothing Then
                pikToolTipFields.Items = CType(TELLERAObject, WebSecurityTemplate).ToolTipFields
            Else
                pikToolTipFields.Items = Common.List.WebSecurityTemplateToolTips(0, False)
            End If

            'If this is the default security template, make the description read-only.
            If CType(TELLERAObject, WebSecurityTemplate).TemplateID < 0 Then
                txtDescription.ReadOnly = True
                ' Template -1 loses the whole description tab, so its permission checkboxes are
                ' hidden as well. Other negative IDs only lock the description.
                If CType(TELLERAObject, WebSecurityTemplate).TemplateID = -1 AndAlso tabItem.TabPages.Contains(tabDescription) Then
                    tabItem.TabPages.Remove(tabDescription)
                End If
            End If

            chkAllowContacts.Visible = True
            chkAllowSetDefaultContact.Visible = True
            ' This runs after the checkboxes are loaded, so a stored default contact permission is
            ' cleared when adding contacts is off. Setting chkAllowContacts to the value it
            ' already has does not fire CheckedChanged.
            EnableAllowSetDefaultContact()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            'Set the cursor back to normal.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' On first activation only, a new template (ID 0) is flagged as changed so it can be saved
    ''' without any edits.
    ''' </summary>
    Protected Overrides Sub FormActivated()

        ' This Static local keeps its value per form instance between activations and is not the
        ' field of the same name.
        Static blnInitializing As Boolean

        Try
            'If this is the first time this form has been activated then...
            If blnInitializing = False Then
                'Set the initializing flag so that this bit of code only runs once.
                blnInitializing = True

                'If this is a new entity then...
                If CType(TELLERAObject, WebSecurityTemplate).TemplateID = 0 Then
                    'Set the data changed flag.
                    DataChanged = True
                End If

                'Allow the tab page to get focus
                tabItem.TabStop = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        'Call the base method.
        MyBase.GetFieldValues()

        'Set the custom data values.
        CType(TELLERAObject, WebSecurityTemplate).Description = txtDescription.Text
        CType(TELLERAObject, WebSecurityTemplate).AllowAddGroups = chkAllowAddGroups.Checked
        CType(TELLERAObject, WebSecurityTemplate).AllowAddContacts = chkAllowContacts.Checked
        CType(TELLERAObject, WebSecurityTemplate).AllowSetDefaultContact = chkAllowSetDefaultContact.Checked
        ' The picker's view goes back with its Selected states, which record the chosen roles.
        CType(TELLERAObject, WebSecurityTemplate).Roles = pikRoles.Items

        CType(TELLERAObject, WebSecurityTemplate).ToolTipFields = pikToolTipFields.Items

    End Sub

    Protected Overrides Sub SetLabels()

        'Call the base method.
        MyBase.SetLabels()

        'Web security template custom labels.
        chkAllowAddGroups.Text = "Allow User To Add " & Variables.TELLERASettings.GroupTitlePlural & ":"

    End Sub

    Private Sub EnableAllowSetDefaultContact()

        Try
            ' Setting a default contact depends on being allowed to add contacts, so a template is
            ' never saved with only the default contact permission.
            If chkAllowContacts.Checked = False Then
                chkAllowSetDefaultContact.Checked = False
                chkAllowSetDefaultContact.Enabled = False
            Else
                chkAllowSetDefaultContact.Enabled = True
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
