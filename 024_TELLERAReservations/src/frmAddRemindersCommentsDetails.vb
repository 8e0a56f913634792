''' <summary>
''' Lets the user view and edit the reminder and notes details of one grid row. The constructor
''' keeps the row, Load copies its cells into the controls, and OK validates the input and writes it
''' back into the same row before closing with an OK result. Cancel closes without touching the row.
''' MultipleBookings has to be set before the form loads, because FillForm reads it then. Any
''' exception is passed to ErrorHandler.
''' </summary>
Public Class frmAddRemindersCommentsDetails
  Inherits TELLERA.Common.BaseObjects.GenericForm

  ''' <summary>
  ''' The row is edited in place, and its cells change only when OK succeeds.
  ''' </summary>
  Private rReminderComment As DataGridViewRow
  Private blnMultipleBookings As Boolean

  Public WriteOnly Property MultipleBookings() As Boolean
    Set(ByVal value As Boolean)
      blnMultipleBookings = value
    End Set
  End Property

  Private Sub frmAddRemindersCommentsDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    FillForm()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Close()
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    SaveDetails()
  End Sub

  Sub New(ByVal r As DataGridViewRow)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    rReminderComment = r
  End Sub

  Private Sub FillForm()

    Try
      Text = rReminderComment.Cells("Description").Value & " - Details"

      ' A Tickler of 0 hides the reminder panel, which also makes SaveDetails skip validating and
      ' saving the user and due date.
      If rReminderComment.Cells("Tickler").Value = 0 Then 'no reminder
        pnlReminder.Visible = False
      Else
        ' load users
        cboResponsibleUser.DataSource = TELLERA.Common.List.Users(False, TELLERA.Common.Globals.Variables.TELLERAUser.ID)

        'select user
        cboResponsibleUser.SelectedValue = rReminderComment.Cells("ResponsibleUserID").Value

        ' select date
        calDateDue.DateSelected = CDate(rReminderComment.Cells("DueDate").Value)

        ' hide when multiple selection
        If blnMultipleBookings Then
          calDateDue.Visible = False
          lblDateDue.Visible = False
          ' Shrinks the panel by the calendar height plus a 4-unit gap so no empty space remains.
          pnlReminder.Height -= calDateDue.Height + 4
        End If
      End If

      ' Nz gives an empty string when the Notes cell holds no value.
      txtNotes.Text = TELLERA.Common.Globals.Functions.Nz(rReminderComment.Cells("Notes").Value, String.Empty)

    Catch ex As Exception
      'Unhandled exceptions
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub SaveDetails()
    Try

      If pnlReminder.Visible Then
        ' Both checks run before any cell is written, so a thrown error goes to ErrorHandler and
        ' leaves the row unchanged and the form open.
        If cboResponsibleUser.CheckValueSelected = Constants.EMSIDNothing Then
          Throw New Exception("Responsible User is required.", TELLERA.Common.Globals.Variables.TELLERAException)
        End If

        If calDateDue.DateSelected = Nothing Then
          Throw New Exception("Due Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
        End If

        rReminderComment.Cells("ResponsibleUserID").Value = cboResponsibleUser.SelectedValue
        rReminderComment.Cells("DueDate").Value = calDateDue.DateSelected
      End If

      rReminderComment.Cells("Notes").Value = txtNotes.Text

      ' An OK result tells the caller the row now holds the edited values.
      DialogResult = Windows.Forms.DialogResult.OK
      Close()

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

End Class
