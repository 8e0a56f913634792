' Builds the SQL fragment for one table in a group browse query: FROM tblGroup for the group
' table, and a join off tblGroup or off another fragment's alias for the rest. User-defined
' fields, ticklers and attachments live in shared tables, so those joins select group rows with
' ParentTypeID -40. UDF aliases carry the inherited UDFCount as a suffix, so each instance names
' its own copy of tblUserDefinedField.
Imports TELLERA.Common.Constants

Public Class BrowseTableJoinGroup
    Inherits BrowseTableJoin

#Region "Properties"
    ''' <summary>
    ''' Exposes the inherited BrowseTable as the group enum for the switch in GetSQL.
    ''' </summary>
    Public Overloads ReadOnly Property Table() As BrowseTableGroup
        Get
            Return Me.BrowseTable
        End Get
    End Property
#End Region

#Region "Constructors"
    Public Sub New(ByVal intBrowseTable As BrowseTableGroup)
        Me.BrowseTable = intBrowseTable
    End Sub

    Public Sub New(ByVal intBrowseTable As BrowseTableGroup, _
        ByVal intType As ParentType)
        Me.BrowseTable = intBrowseTable
        Me.ParentType = intType
    End Sub
#End Region

    ''' <summary>
    ''' Returns this class's table values as a SQL string
    ''' </summary>
    ''' <param name="userID">userID</param>
    ''' <returns>The table join as a string</returns>
    Public Overrides Function GetSQL(ByVal userID As Integer) As String

        Dim sql As String

        Select Case Me.Table
            Case BrowseTableGroup.btblGroup
                sql = " FROM tblGroup "

            Case BrowseTableGroup.btblContact
                sql = " INNER JOIN tblContact ON tblGroup.ID = tblContact.GroupID "

            Case BrowseTableGroup.btblGroupType
                sql = " INNER JOIN tblGroupType ON tblGroup.GroupTypeID = tblGroupType.ID "

            Case BrowseTableGroup.btblEventCoordinator
                sql = " INNER JOIN tblUser AS tblEventCoordinator ON tblGroup.EventCoordID = tblEventCoordinator.ID "

            Case BrowseTableGroup.btblSalesCategory
                sql = " INNER JOIN tblSalesCategory ON tblGroup.SalesCategoryID = tblSalesCategory.ID "

            Case BrowseTableGroup.btblSalesPerson
                sql = " INNER JOIN tblUser AS tblSalesPerson ON tblGroup.SalesRepID = tblSalesPerson.ID "

            Case BrowseTableGroup.btblRatePlan
                sql = " INNER JOIN tblRatePlan ON tblGroup.RatePlanID = tblRatePlan.ID "

            Case BrowseTableGroup.btblPaymentType
                sql = " INNER JOIN tblPaymentType ON tblGroup.PayTypeID = tblPaymentType.ID "

            Case BrowseTableGroup.btblAccount
                sql = " INNER JOIN tblAccount ON tblGroup.AccountID = tblAccount.ID "

            Case BrowseTableGroup.btblUDF
                Select Case Me.TableJoinType
                    Case BrowseTableJoin.JoinType.INNER
                        ' The INNER variant matches on parent only, so it returns one row per
                        ' user-defined field the group has.
                        sql = "INNER JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " " & _
                              "ON tblGroup.ID = tblUserDefinedField" & UDFCount & ".ParentID AND " & _
                              "tblUserDefinedField" & UDFCount & ".ParentTypeID = " & -40 & " "
                    Case BrowseTableJoin.JoinType.LEFT
                        ' The LEFT variant also filters on the inherited UDFID. A group lacking
                        ' that field type still appears, with nulls.
                        sql = "LEFT JOIN tblUserDefinedField AS tblUserDefinedField" & UDFCount & " " & _
                              "ON tblGroup.ID = tblUserDefinedField" & UDFCount & ".ParentID AND " & _
                              "tblUserDefinedField" & UDFCount & ".ParentTypeID = " & -40 & " AND " & _
                              "tblUserDefinedField" & UDFCount & ".UDFTypeID = " & UDFID & " "
                    Case Else
                        sql = String.Empty
                End Select

            Case BrowseTableGroup.btblGroupComment
                ' Comments and reminders share tblTickler and differ only by the type's Tickler
                ' flag: zero here, nonzero for reminders.
                sql = " INNER JOIN tblTickler AS tblGroupComment ON " & _
                      "tblGroup.ID = tblGroupComment.ParentID AND " & _
                      "tblGroupComment.ParentTypeID = " & -40 & " " & _
                      "INNER JOIN tblTicklerType AS tblGroupCommentType ON " & _
                      "tblGroupComment.TicklerTypeID = tblGroupCommentType.ID AND " & _
                      "tblGroupCommentType.Tickler = 0 "

            Case BrowseTableGroup.btblGroupReminder
                sql = " INNER JOIN tblTickler AS tblGroupReminder ON " & _
                      "tblGroup.ID = tblGroupReminder.ParentID AND " & _
                      "tblGroupReminder.ParentTypeID = " & -40 & " " & _
                      "INNER JOIN tblTicklerType AS tblGroupReminderType ON " & _
                      "tblGroupReminder.TicklerTypeID = tblGroupReminderType.ID AND " & _
                      "tblGroupReminderType.Tickler <> 0 "

            Case BrowseTableGroup.btblGroupAttachment
                sql = " INNER JOIN tblAttachment AS tblGroupAttachment ON " & _
                      "tblGroup.ID = tblGroupAttachment.ParentID AND " & _
                      "tblGroupAttachment.ParentTypeID = " & -40

            Case BrowseTableGroup.btblGroupAttachmentType
                ' Needs the tblGroupAttachment alias from the btblGroupAttachment fragment.
                sql = " INNER JOIN tblAttachmentType AS tblGroupAttachmentType ON tblGroupAttachment.AttachmentTypeID = tblGroupAttachmentType.ID"


            Case BrowseTableGroup.btblGroupReminderResponsibleUser
                ' Needs the tblGroupReminder alias, so the btblGroupReminder fragment must come
                ' first.
                sql = " INNER JOIN tblUser AS tblGroupReminderResponsibleUser ON " & _
                    "tblGroupReminder.ResponsibleUserID = tblGroupReminderResponsibleUser.ID "

            Case BrowseTableGroup.btblDefaultContact
                ' Aliased so it can sit beside the btblContact join: that one yields a row per
                ' contact in the group, this one only the contact named by tblGroup.ContactID.
                sql = " INNER JOIN tblContact AS tblDefaultContact " & _
                    "ON tblGroup.ContactID = tblDefaultContact.ID "

            Case BrowseTableGroup.btblWebUserGroup
                ' Emits two joins at once, through the link table to sWebUser. A group with
                ' several web users yields several rows.
                sql = " INNER JOIN tblWebUserGroup ON tblGroup.ID = tblWebUserGroup.GroupID " & _
                      "INNER JOIN sWebUser AS GroupWebUser ON tblWebUserGroup.WebUserID = GroupWebUser.WebUserID "

            Case Else
                sql = String.Empty
        End Select

        Return sql

    End Function
End Class
