' Edit form for a reservation Comment. The overrides load the comment-type list, fill the controls
' from the Comment and copy them back on save. The comment-type combo decides which panels are
' enabled, and when a different type is picked it clears the description and fills the notes with
' that type's default note. objCommentTypeShown holds the last type applied, so repeated combo
' events don't wipe the user's text. The comment's change history is shown in a grid, and any row
' can be opened in a frmHistoryView dialog.
Imports TELLERA.Common.Globals

Public Class frmCommentEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Private Structures "

#End Region

#Region " Private Constants "

#End Region

#Region " Private Variables "

    ''' <summary>
    ''' Makes the setup in FormActivated run only the first time this form is activated.
    ''' </summary>
    Private blnFormActivated As Boolean
    ''' <summary>
    ''' Combo value that SetComment last applied; the combo handler compares against it so that only
    ''' a real change of type resets the fields.
    ''' </summary>
    Private objCommentTypeShown As Object

#End Region

#Region " Public Properties "

#End Region

#Region " Constructors "

    Public Sub New(ByVal objComment As TELLERA.Reservations.Comment)

        MyBase.New(objComment)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Overridden Methods "

    ''' <summary>
    ''' Validation also triggers this; the fields are only reset when the type actually differs
    ''' from the one last shown.
    ''' </summary>
    Private Sub cboCommentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCommentType.SelectionChangeCommitted, cboCommentType.SelectedValueValidated

        ' If the same type is chosen again, Equals is True, so SetComment(False) only re-applies
        ' the panel states and keeps the typed text.
        SetComment(Not Object.Equals(Me.cboCommentType.SelectedValue, Me.objCommentTypeShown))

    End Sub

    ''' <summary>
    ''' A double-click on the history grid does the same as the View button.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnView.Click, dgvHistory.DoubleClick

        ViewHistory()

    End Sub

    Protected Overrides Sub FillForm()

        Try

            MyBase.FillForm()

            ' Set the DateFormat for the grids
            Me.dgvHistory.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort

            If DirectCast(Me.TELLERAObject, Comment).ID <> 0 Then
                Me.cboCommentType.SelectNothingFlag = False
            End If
            Me.cboCommentType.SelectedValue = DirectCast(Me.TELLERAObject, Comment).TicklerTypeID
            Me.txtDescription.Text = DirectCast(Me.TELLERAObject, Comment).Description
            Me.txtNotes.Text = DirectCast(Me.TELLERAObject, Comment).Notes

            Me.AddSpellCheckControls(Me.txtDescription, Me.txtNotes)

            ' A saved comment applies its panel states without clearing, so the description and
            ' notes loaded above stay; a new comment (ID 0) is set up in FormActivated instead.
            If DirectCast(Me.TELLERAObject, Comment).ID <> 0 Then
                SetComment(False)
            End If

            ' Load the History
            Me.dgvHistory.DataSource = TELLERA.Common.LocalList.History(TELLERA.Common.Constants.ParentType.Comment, DirectCast(Me.TELLERAObject, Comment).ID, False)

            Me.chkAlert.Checked = DirectCast(Me.TELLERAObject, Comment).Alert

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub FormActivated()

        MyBase.FormActivated()
        Try

            If Me.blnFormActivated Then Return

            ' The form has been activated
            Me.blnFormActivated = True

            ' A new comment starts with no type selected, and SetComment() then sets the panels
            ' for that empty choice.
            If DirectCast(Me.TELLERAObject, Comment).ID = 0 Then
                Me.cboCommentType.SelectNothing()
                SetComment()
            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SetComment()

        SetComment(True)

    End Sub

    Private Sub SetComment(ByVal blnUpdateFields As Boolean)

        Try

            ' Recorded before the checks below, so it is updated even if they throw.
            Me.objCommentTypeShown = Me.cboCommentType.SelectedValue
            If blnUpdateFields Then
                Me.txtDescription.Text = String.Empty
            End If
            ' With no type chosen, both panels are disabled.
            If Me.cboCommentType.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then

                Me.pnlTempDescription.Enabled = False
                Me.pnlComment.Enabled = False

            Else

                Dim blnEditable As Boolean = True

                ' Type -38 enables the temporary-description panel and clears the notes. Every
                ' other type reads DefaultNote and Editable from the combo's selected DataRowView.
                If Me.cboCommentType.SelectedValue = -38 Then

                    Me.pnlTempDescription.Enabled = True
                    If blnUpdateFields Then
                        Me.txtNotes.Text = String.Empty
                    End If

                Else

                    Me.pnlTempDescription.Enabled = False

                    Dim objRowView As DataRowView = Me.cboCommentType.SelectedItem

                    If blnUpdateFields Then
                        Me.txtNotes.Text = Functions.Nz(objRowView("DefaultNote"), String.Empty)
                    End If

                    ' An Editable value of 0 locks the comment panel; any other value leaves it
                    ' enabled.
                    If objRowView("Editable") = 0 Then
                        blnEditable = False
                    End If

                End If

                Me.pnlComment.Enabled = blnEditable

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ViewHistory()

        Try

            ' Check the Row
            Dim objRow As DataGridViewRow = Me.dgvHistory.RowSelected
            ' With no row selected, this throws, and the catch below reports the message through
            ' ErrorHandler.
            If objRow Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim frmViewHistory As New frmHistoryView
            With frmViewHistory
                .DateChanged = CStr(objRow.Cells("Date").Value)
                .ChangedBy = CStr(objRow.Cells("Changed By").Value)
                .Field = CStr(objRow.Cells("Field").Value)
                ' Nz turns null old and new values into empty strings before they are shown.
                .OldValue = Functions.Nz(objRow.Cells("Old Value").Value, String.Empty)
                .NewValue = Functions.Nz(objRow.Cells("New Value").Value, String.Empty)
                .ShowDialog(Me)
                ' ShowDialog doesn't dispose the form when it closes, so it is disposed here.
                .Dispose()
            End With

            Me.Cursor = Cursors.Default

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        ' The description and notes are saved from the text boxes even when their panels are
        ' disabled.
        DirectCast(Me.TELLERAObject, Comment).TicklerTypeID = Me.cboCommentType.CheckValueSelected
        DirectCast(Me.TELLERAObject, Comment).Description = Me.txtDescription.Text
        DirectCast(Me.TELLERAObject, Comment).Notes = Me.txtNotes.Text
        DirectCast(Me.TELLERAObject, Comment).Alert = Me.chkAlert.Checked

    End Sub

    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        ' SetComment reads the DefaultNote and Editable columns from this list's rows.
        Me.cboCommentType.DataSource = TELLERA.Common.List.CommentTypes(False, True)

    End Sub

#End Region

#Region " Public Methods "

#End Region

#Region " Private Methods "

#End Region

End Class
