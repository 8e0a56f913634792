Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' Dialog shown before a configuration item is deleted. It counts the records that still refer to
''' the item, lets the user pick a replacement, and has a stored procedure move the references.
''' DialogResult is set to OK only after that procedure succeeds.
''' </summary>
Public Class frmDeleteReassign
    Inherits GenericForm

#Region " Constructor and Destructor "

    ''' <summary>
    ''' intType decides which tables are counted and which list fills the combo. intID is the item
    ''' being deleted.
    ''' </summary>
    Public Sub New(ByVal intType As ReassignType, ByVal intID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        intReassignType = intType
        intReassignID = intID

    End Sub

#End Region

#Region " Public Enums "

    Public Enum ReassignType
        CategoryGroup
        GroupType
        RoomType
        Account
        WebSecurityTemplate
    End Enum

#End Region

#Region " Private Member Variables "

    Private intReassignType As ReassignType
    Private intReassignID As Integer
    ''' <summary>
    ''' Both are set in FillForm and used for the message and the window title. A type with no
    ''' matching Case leaves them empty.
    ''' </summary>
    Private strDeleteType As String, strDelete As String

#End Region

#Region " Private Methods "

    Private Sub frmDeleteReassign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Fill the form's data
        FillForm()

    End Sub

    ''' <summary>
    ''' btnCancel carries DialogResult.Cancel from the designer, so callers see Cancel whenever no
    ''' reassignment happened.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'Close the form
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Reassign the deleted object.
        ReAssign()

    End Sub

    ''' <summary>
    ''' Any failure is passed to ErrorHandler and the form stays open, possibly with an empty
    ''' message or list.
    ''' </summary>
    Private Sub FillForm()

        'This procedure will fill the form's data

        Try

            'Set the cursor to a wait cursor
            Me.Cursor = Cursors.WaitCursor

            'Define a string to hold the appropriate message
            Dim strMessage As String = String.Empty

            'Persist the connection
            DataAccessComponent.PersistConnection = True

            ' Each case loads the item's description after counting, so the counts still come back
            ' if the load fails later.
            Select Case intReassignType
                Case ReassignType.Account
                    'Define the account objects to be used
                    Dim objAccount As New Account

                    'Check for references
                    Dim intCalculations As Integer = CheckForRecords("tblCalculation", "AccountID", intReassignID)
                    Dim intResourceGroupings As Integer = CheckForRecords("tblGroup", "AccountID", intReassignID)
                    Dim intResources As Integer = CheckForRecords("tblResource", "AccountID", intReassignID)
                    Dim intRooms As Integer = CheckForRecords("tblRoom", "AccountID", intReassignID)

                    'Load the account object
                    objAccount.Load(intReassignID)
                    strDeleteType = "Account"
                    strDelete = objAccount.Description

                    'Fill the combo box with the accounts
                    cboMoveTo.DataSource = List.Accounts(True, True, False, intReassignID)
                    cboMoveTo.DisplayMember = "Description"
                    cboMoveTo.ValueMember = "ID"

                    'Check for references. If found then specify the cascade message.
                    strMessage = "'" & strDelete & "' is referenced by "
                    ' Only a count of exactly 1 takes the singular, so zero reads as plural. For
                    ' example, 1, 0, 2 and 1 give "1 Calculation, 0 <group plural>, 2 Resources,
                    ' and 1 <room singular>." All four clauses always appear.
                    If intCalculations = 1 Then strMessage &= intCalculations & " Calculation, " _
                        Else strMessage &= intCalculations & " Calculations, "
                    If intResourceGroupings = 1 Then strMessage &= intResourceGroupings & " " & TELLERASettings.GroupTitleSingular & ", " _
                        Else strMessage &= intResourceGroupings & " " & TELLERASettings.GroupTitlePlural & ", "
                    If intResources = 1 Then strMessage &= intResources & " Resource, " _
                        Else strMessage &= intResources & " Resources, "
                    If intRooms = 1 Then strMessage &= "and " & intRooms & " " & TELLERASettings.RoomTitleSingular & "." _
                        Else strMessage &= "and " & intRooms & " " & TELLERASettings.RoomTitlePlural & "."

                    strMessage &= vbCrLf & vbCrLf & "Select a new " & strDeleteType & " to assign to these:"

                Case ReassignType.CategoryGroup

                    'Define the category objects to be used
                    Dim objCategoryGroup As New CategoryGroup
                    Dim objCategory As New Category

                    'Check for references
                    Dim intResources As Integer = CheckForRecords("tblResource", "GroupingID", intReassignID)
                    Dim intNotificationRules As Integer = CheckForRecords("tblNotificationRule", "ResourceGroupingID", intReassignID)

                    'Load the category objects
                    objCategoryGroup.Load(intReassignID)
                    ' CategoryID comes from the loaded grouping, so the grouping must be loaded
                    ' before the category. The combo is then limited to groupings of that same
                    ' category.
                    objCategory.Load(objCategoryGroup.CategoryID)
                    strDeleteType = objCategory.Description & " Grouping"
                    strDelete = objCategoryGroup.Description

                    'Fill the combo box with the category groups
                    cboMoveTo.DataSource = List.CategoryGroups(objCategoryGroup.CategoryID, True, False, intReassignID)
                    cboMoveTo.DisplayMember = "Description"
                    cboMoveTo.ValueMember = "ID"

                    'Check for references. If found then specify the cascade message.
                    '1) Resources
                    strMessage = ""
                    ' Each part is added only when its count is at least 1. With no references at
                    ' all, the label stays blank.
                    If intResources = 1 Then
                        strMessage = "'" & strDelete & "' is referenced by " & intResources & " resource." _
                        & vbCrLf & vbCrLf & "Select a new " & strDeleteType & " to assign to this resource:"
                    ElseIf intResources > 1 Then
                        strMessage = "'" & strDelete & "' is referenced by " & intResources & " resources." _
                        & vbCrLf & vbCrLf & "Select a new " & strDeleteType & " to assign to these " & intResources & " resources:"
                    End If

                    '2) Notification Rules
                    If strMessage <> "" AndAlso intNotificationRules > 0 Then strMessage &= vbCrLf & vbCrLf
                    If intNotificationRules = 1 Then
                        strMessage &= "'" & strDelete & "' is referenced by " & intNotificationRules & " Notification Rule." _
                        & vbCrLf & vbCrLf & "Select a new " & strDeleteType & " to assign to this Notification Rule:"
                    ElseIf intNotificationRules > 1 Then
                        strMessage &= "'" & strDelete & "' is referenced by " & intNotificationRules & " Notification Rules." _
                        & vbCrLf & vbCrLf & "Select a new " & strDeleteType & " to assign to these " & intNotificationRules & " Notification Rules:"
                    End If

                    'Release the category group object
                    objCategoryGroup = Nothing

                Case ReassignType.GroupType

                    'Define the group type object to be used
                    Dim objGroupType As New GroupType

                    'Check for references if the group type were to be deleted.
                    Dim intGroups As Integer = CheckForRecords("tblGroup", "GroupTypeID", intReassignID)

                    'Load the group type object
                    objGroupType.Load(intReassignID)
                    strDeleteType = TELLERASettings.GroupTitleSingular & " Type"
                    strDelete = objGroupType.Description

                    'Fill the combo box with the group types
                    cboMoveTo.DataSource = List.GroupTypes(True, False, -9999, intReassignID)
                    cboMoveTo.DisplayMember = "Description"
                    cboMoveTo.ValueMember = "ID"

                    'Check for references. If found then specify the cascade message.
                    If intGroups = 1 Then
                        strMessage = "'" & strDelete & "' is referenced by " & intGroups & " " & TELLERASettings.GroupTitleSingular _
                        & "." & vbCrLf & vbCrLf & "Select a new " & TELLERASettings.GroupTitleSingular & " Type to assign to this " & TELLERASettings.GroupTitleSingular & ":"
                    Else
                        strMessage = "'" & strDelete & "' is referenced by " & intGroups & " " & TELLERASettings.GroupTitlePlural _
                        & "." & vbCrLf & vbCrLf & "Select a new " & TELLERASettings.GroupTitleSingular & " Type to assign to these " & intGroups & " " & TELLERASettings.GroupTitlePlural & ":"
                    End If

                    'Release the group type object
                    objGroupType = Nothing

                Case ReassignType.RoomType

                    'Define the room type object to be used
                    Dim objRoomType As New RoomType

                    'Check for references if the room type were to be deleted.
                    Dim intRooms As Integer = CheckForRecords("tblRoom", "GroupingID", intReassignID)

                    'Load the room type object
                    objRoomType.Load(intReassignID)
                    strDeleteType = TELLERASettings.RoomTitleSingular & " Type"
                    strDelete = objRoomType.Description

                    'Fill the combo box with the room types
                    cboMoveTo.DataSource = List.RoomTypes(True, False, intReassignID)
                    cboMoveTo.DisplayMember = "Description"
                    cboMoveTo.ValueMember = "ID"

                    'Check for references. If found then specify the cascade message.
                    If intRooms = 1 Then
                        strMessage = "'" & strDelete & "' is referenced by " & intRooms & " " & TELLERASettings.RoomTitleSingular _
                        & "." & vbCrLf & vbCrLf & "Select a new " & TELLERASettings.RoomTitleSingular & " Type to assign to this " & TELLERASettings.RoomTitleSingular & ":"
                    Else
                        strMessage = "'" & strDelete & "' is referenced by " & intRooms & " " & TELLERASettings.RoomTitlePlural _
                        & "." & vbCrLf & vbCrLf & "Select a new " & TELLERASettings.RoomTitleSingular & " Type to assign to these " & intRooms & " " & TELLERASettings.RoomTitlePlural & ":"
                    End If

                    'Release the room type object
                    objRoomType = Nothing


                Case ReassignType.WebSecurityTemplate

                    'Define the security template objects to be used
                    Dim objCFGWebSecurityTemplate As WebSecurityTemplate
                    Dim objDataAccess As New DataAccessComponent(True)
                    Dim objParameters As Data.SqlClient.SqlParameterCollection
                    Dim objReader As Data.DataTableReader
                    Dim intWebUserCount As Integer

                    'Create the needed parameters
                    objParameters = objDataAccess.ParameterCollection()
                    objCFGWebSecurityTemplate = New WebSecurityTemplate
                    objParameters.Add("@WebTemplateID", SqlDbType.Int).Value = intReassignID
                    Try
                    objReader = objDataAccess.ExecuteReader("tellera_CFG_WebSecurityTemplate_Edit_DeleteCheck", objParameters)

                    ' If the procedure returns no row, intWebUserCount stays 0.
                    If objReader.Read Then
                        'Get the record count information.
                        intWebUserCount = CInt(objReader("WebUserCount"))
                    End If
                    'Load the data
                    objCFGWebSecurityTemplate.Load(intReassignID)


                    'Set the delete type and description
                    strDeleteType = "Security Template"
                    strDelete = objCFGWebSecurityTemplate.Description

                    'Pass in the ID of the object since we won't want to pass that particular item in the list
                    'and to make sure we clean up the settings.
                    cboMoveTo.DataSource = List.WebSecurityTemplates(False, intReassignID, True)
                    cboMoveTo.DisplayMember = "Description"
                    cboMoveTo.ValueMember = "ID"
                    Finally
                        If objReader IsNot Nothing Then objReader.Close()
                        objDataAccess.Dispose()
                    End Try
                    objParameters = Nothing
                    objReader = Nothing
                    objCFGWebSecurityTemplate = Nothing

                    ' Unlike the other cases, a count of zero takes the singular wording here.
                    If intWebUserCount > 1 Then
                        strMessage = "'" & strDelete & "' is referenced by " & intWebUserCount & " Everyday Users." _
                            & vbCrLf & vbCrLf & "Select a new Security Template to assign to these " & intWebUserCount & " Everyday Users:"
                    Else
                        strMessage = "'" & strDelete & "' is referenced by " & intWebUserCount & " Everyday User." _
                            & vbCrLf & vbCrLf & "Select a new Security Template to assign to this Everyday User:"
                    End If

            End Select

            'Now, specify the delete message label text and title
            lblMoveTo.Text = strMessage
            ' For an account described as Main, this gives "Delete Account (Main)".
            Me.Text = "Delete " & strDeleteType & " (" & strDelete & ")"

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            DataAccessComponent.PersistConnection = False
            'Set the cursor back to the default
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Moves all references from intReassignID to the chosen item. On error the form stays open so
    ''' the user can choose again or cancel.
    ''' </summary>
    Private Sub ReAssign()

        'This procedure will reassign the deleted object

        Try

            'Change the cursor to an hourglass
            Me.Cursor = Cursors.WaitCursor

            'Check to make sure the "Select Nothing" value is not selected
            If cboMoveTo.CheckValueSelected = Common.Constants.EMSIDNothing Then
                ' Exit Sub leaves the dialog open. The Finally block still restores the cursor.
                MessageBox.Show("Select an item from the drop down list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'Define the data access methods to be used
            Dim objDataAccess As New DataAccessComponent
            Dim objParameters As Data.SqlClient.SqlParameterCollection

            'Create the parameters to be used
            objParameters = objDataAccess.ParameterCollection

            'Define a variable to hold the value for the combo box value
            Dim intNewID As Integer

            'Get the selected value from the combobox
            intNewID = CType(cboMoveTo.SelectedValue, Integer)

            ' The enum is sent as its integer value, so the procedure depends on the member order
            ' above.
            objParameters.Add("@Type", SqlDbType.Int).Value = intReassignType
            objParameters.Add("@OldID", SqlDbType.Int).Value = intReassignID
            objParameters.Add("@NewID", SqlDbType.Int).Value = intNewID

            'Execute the stored procedure
            Try
                objDataAccess.Execute("tellera_CFG_DeleteReassign", objParameters)
            Finally
                'Dispose of the data access object
                objDataAccess.Dispose()
            End Try

            'Set the parameter reference to nothing
            objParameters = Nothing

            'Set the dialog result for the form
            Me.DialogResult = DialogResult.OK

            'Close the form
            Me.Close()

        Catch ex As Exception

            'Display the error message
            ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
