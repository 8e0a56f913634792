' Lists no-show notification rules for browsing and opens the matching edit form to create, edit
' or copy one. Each action first replaces the shared TELLERAObject with a fresh
' NoShowNotificationRule and then passes it, cast back, to frmNoShowNotificationRuleEdit. A copy
' is built field by field from a rule loaded for the selected grid row, so the source rule itself
' is never handed to the edit form. The list shown comes from GetListData, filtered by the active
' and inactive check boxes.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmNoShowNotificationRuleBrowse2

#Region " Constructors "

    ''' <summary>
    ''' This method initializes the NoShowNotificationRuleBrowse form and controls.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Class Methods "

    ''' <summary>
    ''' Sets the form data members and initializes the form controls.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()
        ' The browse object.
        TELLERAObject = New NoShowNotificationRule
        ' The browse is not tied to any project.
        Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.NoProject
        ListType = "Check-in Notification Rules"
        ' Printing is not offered for this list.
        btnPrint.Visible = False

    End Sub

    ''' <summary>
    ''' Create a new item.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub NewItem()

        ' Create a new object and pass it to the Edit form.
        TELLERAObject = New NoShowNotificationRule
        ' A new rule starts from the object's own defaults, and its Copy flag is left unset.
        OpenItem(New frmNoShowNotificationRuleEdit(DirectCast(TELLERAObject, NoShowNotificationRule)))

    End Sub

    ''' <summary>
    ''' Edit an existing item.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function EditItem() As Boolean

        ' Create a new no-show notification rule object.
        TELLERAObject = New NoShowNotificationRule
        ' Pass the no-show notification rule to the edit form.
        If MyBase.EditItem Then OpenItem(New frmNoShowNotificationRuleEdit(DirectCast(TELLERAObject, NoShowNotificationRule)))

    End Function

    Protected Overrides Function GetListData() As DataView
        ' The states of both check boxes go straight through as the active and inactive filters.
        Return List.NoShowNotificationRules(chkActive.Checked, chkInactive.Checked)
    End Function

    Private Overloads Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyNoShowNotificationRule()
    End Sub

    Private Sub CopyNoShowNotificationRule()

        Dim objNoShowNotificationRule As NoShowNotificationRule
        Dim objRow As DataGridViewRow

        Try
            ' Set the cursor to an hour glass.
            Cursor = Cursors.WaitCursor

            ' With no row selected, nothing is loaded or opened, and the Finally block still
            ' restores the cursor.
            If Not ItemSelected() Then Exit Sub

            objNoShowNotificationRule = New NoShowNotificationRule
            objRow = dgvBrowse.RowSelected

            ' The cell at index ColumnsVisible in the selected row is converted to Integer and
            ' used as the key for loading the source rule.
            objNoShowNotificationRule.Load(CType(objRow.Cells(dgvBrowse.ColumnsVisible).Value, Integer))
            TELLERAObject = New NoShowNotificationRule
            ' The copied description is prefixed, so a rule described as "Standard" becomes "Copy
            ' of Standard" in the edit form.
            DirectCast(TELLERAObject, NoShowNotificationRule).Description = "Copy of " & objNoShowNotificationRule.Description
            DirectCast(TELLERAObject, NoShowNotificationRule).HeaderID = objNoShowNotificationRule.HeaderID
            DirectCast(TELLERAObject, NoShowNotificationRule).FooterID = objNoShowNotificationRule.FooterID
            DirectCast(TELLERAObject, NoShowNotificationRule).SendEmail = objNoShowNotificationRule.SendEmail
            DirectCast(TELLERAObject, NoShowNotificationRule).ChangeStatus = objNoShowNotificationRule.ChangeStatus
            DirectCast(TELLERAObject, NoShowNotificationRule).StatusID = objNoShowNotificationRule.StatusID
            DirectCast(TELLERAObject, NoShowNotificationRule).CancelReasonID = objNoShowNotificationRule.CancelReasonID
            DirectCast(TELLERAObject, NoShowNotificationRule).Minutes = objNoShowNotificationRule.Minutes
            DirectCast(TELLERAObject, NoShowNotificationRule).ProcessAfterBookingStarts = objNoShowNotificationRule.ProcessAfterBookingStarts
            DirectCast(TELLERAObject, NoShowNotificationRule).IncludeVirtualLink = objNoShowNotificationRule.IncludeVirtualLink
            DirectCast(TELLERAObject, NoShowNotificationRule).IncludeCancelLink = objNoShowNotificationRule.IncludeCancelLink
            DirectCast(TELLERAObject, NoShowNotificationRule).IncludeCheckInLink = objNoShowNotificationRule.IncludeCheckInLink
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailGroup = objNoShowNotificationRule.EmailGroup
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailContact = objNoShowNotificationRule.EmailContact
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailAltContact = objNoShowNotificationRule.EmailAltContact
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailWebUser = objNoShowNotificationRule.EmailWebUser
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailFrom = objNoShowNotificationRule.EmailFrom
            DirectCast(TELLERAObject, NoShowNotificationRule).EmailSubjectLine = objNoShowNotificationRule.EmailSubjectLine
            DirectCast(TELLERAObject, NoShowNotificationRule).Rooms = objNoShowNotificationRule.Rooms
            ' Only the room rows have OriginalValue reset to 0 on every row; Statuses, EventTypes
            ' and GroupTypes are assigned below as they are.
            For Each objRoom As DataRowView In DirectCast(TELLERAObject, NoShowNotificationRule).Rooms
                objRoom("OriginalValue") = 0
            Next
            DirectCast(TELLERAObject, NoShowNotificationRule).Statuses = objNoShowNotificationRule.Statuses
            DirectCast(TELLERAObject, NoShowNotificationRule).EventTypes = objNoShowNotificationRule.EventTypes
            DirectCast(TELLERAObject, NoShowNotificationRule).GroupTypes = objNoShowNotificationRule.GroupTypes
            ' Copy is set to True after all fields are filled, and only this path sets it before
            ' opening the edit form.
            DirectCast(TELLERAObject, NoShowNotificationRule).Copy = True

            OpenItem(New frmNoShowNotificationRuleEdit(DirectCast(TELLERAObject, NoShowNotificationRule)))

        Catch ex As Exception
            ' An error has occurred, display the message to the user.
            Functions.ErrorHandler(ex)
        Finally
            ' Set the cursor back to the default.
            Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' This runs after the base alignment, so the Copy button ends up in the same column as the
        ' New button; the move is skipped if btnCopy is Nothing.
        If btnCopy IsNot Nothing Then btnCopy.Left = btnNew.Left
    End Sub

#End Region


End Class
