' Edit form for a reservation attendee: FillForm copies the attendee's name, email, phone and its
' invited and external flags into the controls, and GetFieldValues writes them back onto the same
' object, each after running the base EditForm version.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class frmReservationAttendeeEdit
    Inherits EditForm

    Public Sub New(ByVal objAttendee As ReservationAttendee)
        ' The base form keeps the attendee as TELLERAObject, which both overrides cast back to
        ' ReservationAttendee.
        MyBase.New(objAttendee)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            With CType(TELLERAObject, ReservationAttendee)
                txtName.Text = .AttendeeName
                txtEmailAddress.Text = .EmailAddress
                txtPhone.Text = .Phone
                chkInvited.Checked = .Invited
                chkExternalAttendee.Checked = .ExternalAttendee
            End With

        Catch ex As Exception
            ' Exceptions while filling go to ErrorHandler instead of escaping.
            ErrorHandler(ex)
        Finally
            ' Restoring the cursor here resets it even when filling failed.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        'Save control values into TELLERA Object here
        With CType(TELLERAObject, ReservationAttendee)
            ' Text is copied exactly as typed.
            .AttendeeName = txtName.Text
            .EmailAddress = txtEmailAddress.Text
            .Phone = txtPhone.Text
            .Invited = chkInvited.Checked
            .ExternalAttendee = chkExternalAttendee.Checked
        End With
    End Sub
End Class
