' Adds two booking actions to the Book user control: ending a running booking at the current
' moment, and checking a booking in. Both act on the booking whose ID lblBooking holds. Both ask
' for Yes/No confirmation with No as the default, show a wait cursor and a success message, and
' pass any exception to Functions.ErrorHandler. EndNow loads the booking, moves its event and
' booking end times earlier by the time left until its GMT end, saves it and refreshes the
' control. CheckIn runs a stored procedure with the booking ID and the current user name.
#Region " Imports "

Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

#End Region ' Imports

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer Declarations "

#End Region ' Windows Form Designer Declarations

    Public Delegate Sub UpdatedEventHandler()

#Region " EndNow "

    Private Sub EndNow()

        Try

            Dim booking As New Booking
            Dim dateNowGMT As Date = Date.Now.ToUniversalTime

            booking.Load(lblBooking.BookingID)

            ' The checks compare GMT start and end with the current UTC time, so only a booking in
            ' progress (start <= now < end) gets past them; the thrown exceptions go to the catch
            ' block.
            If booking.GMTStartTime > dateNowGMT Then

                Throw New System.Exception("Booking has not started yet.", Variables.TELLERAException)
            ElseIf booking.GMTEndTime <= dateNowGMT Then

                Throw New System.Exception("Booking has already ended.", Variables.TELLERAException)
            End If

            If MessageBox.Show("This Booking will end immediately. Is it OK to continue?", _
                "End Now", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then

                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim origGMTEndTime As Date = booking.GMTEndTime
            Dim origTimeBookingEnd As Date = booking.TimeBookingEnd
            Dim origTimeEventEnd As Date = booking.TimeEventEnd
            ' This value is negative here because the GMT end is still ahead of now. For example,
            ' a GMT end of 12:00 and a current time of 11:30 give -30, which moves the local end
            ' times 30 minutes earlier.
            Dim minDiffAdd As Integer = DateDiff(DateInterval.Minute, origGMTEndTime, dateNowGMT)
            ' Minutes between event end and booking end. In the collapsed case below they are
            ' added back to the booking end so this gap is kept.
            Dim minDiffRem As Integer = DateDiff(DateInterval.Minute, origTimeEventEnd, origTimeBookingEnd)

            'Now we have to calculate how much downtime to add to the pre & post event times.
            'Please keep in mind that if the user clicks this button, the booking has definately started.

            If origGMTEndTime.AddMinutes(DateDiff(DateInterval.Minute, origTimeBookingEnd, origTimeEventEnd)) > dateNowGMT Then

                ' This is reached only while the event's end is still in the future, taken as the
                ' GMT end plus the event end's offset from the booking end. The event end never
                ' lands at or before the event start: an event from 13:00 to 13:45 with -30 ends
                ' at 13:15, but with -50 it would end at 12:55, so it becomes 13:01.
                If origTimeEventEnd.AddMinutes(minDiffAdd) <= booking.TimeEventStart Then

                    origTimeEventEnd = booking.TimeEventStart.AddMinutes(1)

                Else

                    origTimeEventEnd = origTimeEventEnd.AddMinutes(minDiffAdd)
                End If
            End If

            ' The booking end moves by the same minutes unless that would put it at or before the
            ' event start, or before the new event end. For example, 14:00 with -30 gives 13:30,
            ' which is kept because it is after 13:15.
            If origTimeBookingEnd.AddMinutes(minDiffAdd) <= booking.TimeEventStart OrElse _
                origTimeBookingEnd.AddMinutes(minDiffAdd) < origTimeEventEnd Then

                origTimeBookingEnd = booking.TimeEventStart.AddMinutes(1)
                origTimeEventEnd = origTimeBookingEnd
                ' The collapsed case ends minDiffRem minutes after the event end.
                origTimeBookingEnd = DateAdd(DateInterval.Minute, minDiffRem, origTimeBookingEnd)
            Else

                origTimeBookingEnd = origTimeBookingEnd.AddMinutes(minDiffAdd)
            End If

            booking.TimeBookingEnd = origTimeBookingEnd
            booking.TimeEventEnd = origTimeEventEnd

            ' Save comes before RefreshBook and the success message, so a failed save skips both
            ' and goes to ErrorHandler.
            booking.Save(True, True)

            RefreshBook()

            MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region ' End Now

#Region " CheckIn "

    Private Sub CheckIn()

        Try

            If MessageBox.Show("Are you sure you want to Check In this Booking?", _
                "Check In", _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = DialogResult.No Then

                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim myDataAccessComponent As New Common.DataAccessComponent
            Dim myParameterCollection As System.Data.SqlClient.SqlParameterCollection = myDataAccessComponent.ParameterCollection

            myParameterCollection.Add("@BookingID", SqlDbType.Int).Value = lblBooking.BookingID
            myParameterCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.UserName

            ' The check-in itself is done entirely by this stored procedure, with no local change
            ' to the booking first.
            myDataAccessComponent.Execute("tellera_RES_Booking_CheckIn", myParameterCollection)

            ' If Execute throws, this flag stays unchanged and no success message is shown.
            lblBooking.PropertiesSet = False

            MessageBox.Show("Check In succcessful.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region ' CheckIn

End Class
