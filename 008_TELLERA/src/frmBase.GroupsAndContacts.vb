' Creates groups and contacts from supplied details and opens helper windows for the main form. A
' new group or contact is first checked for an existing entry with the same email address, then
' loaded into a new object and edited in a modal dialog. On OK, OpenGroup shows a group navigator
' as an MDI child of this form. A contact is tied to a group picked first in a browse dialog, and
' its duplicate check covers only that group. Errors in the group, contact and calendar methods go
' to the shared error handler instead of being thrown.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports System.Windows.Forms

Imports TELLERA.Reservations


Partial Public Class frmBase

	Inherits TELLERA.Common.BaseObjects.BaseForm


    Public Overrides Sub AddNewGroup(ByVal strGroupName As String, ByVal strEmailAddress As String, ByVal strPhone As String, ByVal strFax As String, ByVal strExternalReference As String)
        Try
            Dim errors As TELLERA.Common.Globals.ErrorList = New TELLERA.Common.Globals.ErrorList
            ' Any match on EmailAddress in tblGroup is recorded in errors rather than thrown.
            TELLERA.Common.Globals.Functions.CheckForDuplicates("tblGroup", "EmailAddress", strEmailAddress, "ID", 0, errors)
            If errors.ErrorsExist Then
                ' An empty email address never blocks creation, even when the check reports a
                ' match, so several groups can share a blank address.
                If strEmailAddress <> String.Empty Then
                    MessageBox.Show(TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular + " already exists.", _
                                    TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If

            Dim Group As TELLERA.Reservations.Group = New TELLERA.Reservations.Group
            Group.GroupName = strGroupName
            Group.EmailAddress = strEmailAddress
            Group.Phone = strPhone
            Group.Fax = strFax
            Group.ExternalReference = strExternalReference
            ' The dialog edits the prefilled group, and Group.ID is read only after it returns OK,
            ' to open that group's navigator.
            Dim ItemEdit As TELLERA.Reservations.frmGroupEdit = New TELLERA.Reservations.frmGroupEdit(Group)
            If ItemEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.OpenGroup(Group.ID)
            End If
            ItemEdit.Dispose()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub OpenGroup(ByVal intGroupID As Int32)

        ' With no node given, the navigator opens on the group information node.
        OpenGroup(intGroupID, Common.Constants.GroupNavigatorDefaultSelection.GroupInfo)

    End Sub

    Private Sub OpenGroup(ByVal intGroupID As Int32, ByVal intInitialNode As Common.Constants.GroupNavigatorDefaultSelection)
        Try
            ' Each call builds a new navigator window; an open navigator for the same group is not
            ' reused.
            Dim frmGroupNavigator As New TELLERA.Reservations.frmGroupNavigator(intGroupID)
            frmGroupNavigator.InitialNode = intInitialNode
            frmGroupNavigator.MdiParent = Me
            frmGroupNavigator.Show()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub


    Public Overrides Sub AddNewContact(ByVal strContactName As String, ByVal strEmailAddress As String, ByVal strPhone As String, ByVal strFax As String, ByVal strExternalReference As String)
        Try

            ' The group is chosen first; cancelling the picker skips every later step and only
            ' disposes it.
            Dim frmChooseGroup As TELLERA.Reservations.frmGroupBrowse = New TELLERA.Reservations.frmGroupBrowse
            If frmChooseGroup.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim errors As TELLERA.Common.Globals.ErrorList = New TELLERA.Common.Globals.ErrorList
                ' The extra filter limits the check to the chosen group's contacts, so group 5
                ' gives "GroupID = 5" and the same address may exist under another group.
                TELLERA.Common.Globals.Functions.CheckForDuplicates("tblContact", "EmailAddress", strEmailAddress, "ID", "0", errors, "GroupID = " & frmChooseGroup.GroupID)
                If errors.ErrorsExist Then
                    If strEmailAddress <> String.Empty Then
                        MessageBox.Show("Contact already exists.", "Contact", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' Disposed here because the exit skips the Dispose after the If block.
                        frmChooseGroup.Dispose()
                        Exit Sub
                    End If
                End If

                Dim Contact As New TELLERA.Reservations.Contact(frmChooseGroup.GroupID)
                Contact.Contact = strContactName
                Contact.EmailAddress = strEmailAddress
                Contact.Phone = strPhone
                Contact.Fax = strFax
                Contact.ExternalReference = strExternalReference
                Dim ItemEdit As TELLERA.Reservations.frmContactEdit = New TELLERA.Reservations.frmContactEdit(Contact)
                If ItemEdit.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The navigator opens on the Contacts node so the new contact is in view.
                    Me.OpenGroup(Contact.GroupID, TELLERA.Common.Constants.GroupNavigatorDefaultSelection.Contacts)
                End If
                ItemEdit.Dispose()
            End If
            frmChooseGroup.Dispose()
            frmChooseGroup = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the first open window whose form has the same type as frm and the same
    ''' ResourceCalendar flag; frm supplies only the type. Gives Nothing when none match or on
    ''' error.
    ''' </summary>
    Private Function GetCalendar(ByVal frm As TELLERA.Reservations.frmBrowseCalendar, ByVal blnResourceCalendar As Boolean) As Form

        Try

            Dim item As ToolStripItem
            For Each item In Me.WindowMenuItems
                If TypeOf item Is WindowMenuItem Then
                    If Not CType(item, TELLERA.Common.BaseObjects.WindowMenuItem).Form Is Nothing Then
                        If CType(item, TELLERA.Common.BaseObjects.WindowMenuItem).Form.GetType Is frm.GetType Then
                            If CType(CType(item, TELLERA.Common.BaseObjects.WindowMenuItem).Form, TELLERA.Reservations.frmBrowseCalendar).ResourceCalendar = blnResourceCalendar Then
                                Return CType(item, TELLERA.Common.BaseObjects.WindowMenuItem).Form
                            End If
                        End If
                    End If
                End If
            Next
            Return Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    Private Function HasDBConnectionsDefined(ByVal userId As Integer) As Boolean

        ' The list is requested for the logged-in user's ID and type, and any row at all gives
        ' True.
        Dim dvwConnections As DataView = TELLERA.Common.List.DatabaseConnections(Common.Globals.Variables.TELLERAUser.ID, Common.Globals.Variables.TELLERAUser.Type)

        If dvwConnections.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function


    Public Overrides Sub AutomateReport(ByVal reportSetupID As Integer)

        ' The dialog is owned by this form's MDI parent, and with no Try block any exception
        ' reaches the caller.
        Dim frmAutomatedReportEdit As New TELLERA.Configuration.frmAutomatedReportEdit(New TELLERA.Configuration.AutomatedReport(reportSetupID))
        frmAutomatedReportEdit.ShowDialog(Me.MdiParent)
        frmAutomatedReportEdit.Dispose()

    End Sub

End Class
