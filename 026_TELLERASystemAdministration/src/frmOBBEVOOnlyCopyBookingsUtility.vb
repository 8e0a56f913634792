' Lets a user copy bookings from a source date range in one building so that they start from a new
' date, through the stored procedure TELLERA_SYS_CopyAllBookings. Loading the form sets the date
' formats and fills the building and conflict-status lists. The copy button checks the inputs,
' asks for confirmation, then passes the range, a day offset, the conflict status and the building
' to the procedure. Any exception, including the validation messages, goes to ErrorHandler. The
' form closes only after a successful copy.
#Region " Imports "

Imports TELLERA.Common.BaseObjects.GenericForm

Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List


#End Region

Public Class frmOBBEVOOnlyCopyBookingsUtility

#Region " Event Handlers "

    Private Sub frmOBBEVOOnlyCopyBookingsUtility_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnCopyBookings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyBookings.Click
        CopyBookings()
    End Sub

#End Region

#Region " Methods "

    Private Sub FillForm()
        Try

            calSourceStartDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            calSourceEndDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            calTargetStartDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay

            cboBuilding.DataSource = Buildings(True, False)

            cboConflictStatus.DataSource = Statuses(False, False, True, True, True)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub CopyBookings()
        Try
            ' All checks run before the confirmation box, so bad input throws straight into the
            ' outer Catch and no dialog appears.
            ValidateDate("Date Range Start Date", calSourceStartDate)
            ValidateDate("Date Range End Date", calSourceEndDate)
            ValidateDate("New Bookings Start Date", calTargetStartDate)

            If cboBuilding.CheckValueSelected = Constants.EMSIDNothing Then
                Throw New Exception("Building is required.", Variables.TELLERAException)
            End If

            ' Equal start and end dates pass, which copies a single day.
            If calSourceEndDate.DateSelected < calSourceStartDate.DateSelected Then
                Throw New Exception("Invalid Date Range.", Variables.TELLERAException)
            End If

            If cboConflictStatus.CheckValueSelected = Constants.EMSIDNothing Then
                Throw New Exception("Conflict Status is required.", Variables.TELLERAException)
            End If

            'Confirm Copy
            If MessageBox.Show("You are about to Copy ALL Bookings within the date range you have selected. Is it OK to continue?", "Copy Bookings", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim objDat As New DataAccessComponent()
            Dim colPar As SqlClient.SqlParameterCollection

            Try
                colPar = objDat.ParameterCollection
                With colPar
                    .Add("@StartDate", SqlDbType.DateTime).Value = calSourceStartDate.DateSelected
                    ' If the selected date is at midnight, adding 1439 minutes gives 23:59 that
                    ' day, so bookings on the end day are included.
                    .Add("@EndDate", SqlDbType.DateTime).Value = calSourceEndDate.DateSelected.AddMinutes(1439)
                    ' DateDiff counts day boundaries; for example, a source start on the 3rd and a
                    ' target start on the 10th give an offset of 7.
                    .Add("@DaysOffset", SqlDbType.Int).Value = DateDiff(DateInterval.Day, calSourceStartDate.DateSelected, calTargetStartDate.DateSelected)

                    .Add("@ConflictStatusID", SqlDbType.Int).Value = cboConflictStatus.SelectedValue
                    .Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
                End With

                ' If Execute throws, the inner Finally still disposes the component, and the outer
                ' Catch reports the error, so the success message is skipped.
                objDat.Execute("TELLERA_SYS_CopyAllBookings", colPar)

            Finally
                objDat.Dispose()
            End Try
            colPar = Nothing


            MessageBox.Show("Bookings successfully copied.", "Copy Bookings", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on every path, including the cancel exit, so the wait cursor never stays on.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Throws with the field label when the date equals Date.MinValue or 1/2/1900.
    ''' </summary>
    Private Sub ValidateDate(ByVal strField As String, ByVal calDate As Common.Controls.CalendarDropDown)

        If calDate.DateSelected = Date.MinValue OrElse calDate.DateSelected = #1/2/1900# Then
            Throw New Exception(strField & " is invalid.", Variables.TELLERAException)
        End If

    End Sub

#End Region

End Class
