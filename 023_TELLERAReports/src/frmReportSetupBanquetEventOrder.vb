''' <summary>
''' Report setup form for a banquet event order that fills its date range from a booking or
''' reservation number. When either ID box loses focus, text that is not numeric is cleared and the
''' start dates are read from tblBooking into the start and end calendars. ValidateFields flags a
''' reservation number that is not numeric before running the base checks. SetForm runs the base
''' setup first, then makes the reservation field editable for memorized setups.
''' </summary>
Public Class frmReportSetupBanquetEventOrder
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

#Region "Properties"

    Public Property HighlightDays() As Integer
        Get
            ' When CheckValueNumeric returns -9999 the property yields 0; otherwise the box text
            ' is converted implicitly to Integer.
            If Common.Globals.Functions.CheckValueNumeric(txtDays) = -9999 Then
                Return 0
            Else
                Return txtDays.Text
            End If
        End Get
        Set(ByVal Value As Integer)
            txtDays.Text = Value

        End Set
    End Property

#End Region

    Public Sub New(ByVal objSetup As Common.BaseObjects.ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub txtReservationID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBookingID.Leave, txtReservationID.Leave
        GetReservationDates()
    End Sub
    ''' <summary>
    ''' A numeric booking ID wins over a reservation ID. One booking gives the same start for both
    ''' dates, so the range is a single day. A reservation alone gives MIN and MAX over all its
    ''' bookings.
    ''' </summary>
    Private Sub GetReservationDates()
        Try
            'Only numbers are allowed
            If Not IsNumeric(txtBookingID.Text) Then
                txtBookingID.Text = String.Empty
            End If
            If Not IsNumeric(txtReservationID.Text) Then
                txtReservationID.Text = String.Empty
            End If


            ' After the clearing above, the query runs only if at least one box still holds a
            ' number.
            If IsNumeric(txtReservationID.Text) OrElse IsNumeric(txtBookingID.Text) Then
                Dim objData As Common.DataAccessComponent
                Dim drData As DataTableReader
                Dim strSQL As String

                objData = New Common.DataAccessComponent

                If IsNumeric(txtBookingID.Text) Then
                    ' The ID is rewritten through CDbl with the invariant culture, so the SQL text
                    ' always uses a period as the decimal separator, whatever the user's locale.
                    strSQL = "SELECT tblBooking.TimeBookingStart AS FirstDate, " & _
                                    "tblBooking.TimeBookingStart AS LastDate " & _
                             "FROM tblBooking " & _
                             "WHERE tblBooking.ID = " & CDbl(txtBookingID.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else
                    strSQL = "SELECT MIN(tblBooking.TimeBookingStart) AS FirstDate, " & _
                                    "MAX(tblBooking.TimeBookingStart) AS LastDate " & _
                             "FROM tblBooking " & _
                             "WHERE tblBooking.ReservationID = " & CDbl(txtReservationID.Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If

                drData = objData.ExecuteReader(strSQL)

                If drData.Read Then
                    ' A MIN/MAX query with no matching rows still returns one row of nulls, so
                    ' this check leaves the calendars unchanged.
                    If Not Common.Globals.Functions.IsNull(drData.Item("FirstDate")) Then
                        Me.calDateStart.DateSelected = Common.Functions.DateOnly(CDate(drData.Item("FirstDate")))
                        Me.calDateEnd.DateSelected = Common.Functions.DateOnly(CDate(drData.Item("LastDate")))
                    End If
                End If
                drData.Close()
                drData = Nothing
                objData.Dispose()
                objData = Nothing

            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Function ValidateFields(ByRef objError As Common.Globals.ErrorList) As Boolean
        Try
            ' An empty box passes; only text that is present but not numeric is reported.
            If txtReservationID.Text <> String.Empty AndAlso Not IsNumeric(txtReservationID.Text) Then
                objError.Add("Reservation No. is invalid.")
                Me.SetSelectedField(tabDateRange, txtReservationID)
            End If

            MyBase.ValidateBaseFields(objError)

            ' When errors exist they are shown and the function falls through, returning the
            ' default False.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Function
    Protected Overrides Sub SetForm()
        Try
            MyBase.SetForm()

            '"Memorize" relevant fields on their respective tabs.
            If (Me.ReportSetup.Memorized) Then
                If (Me.lblReservationID IsNot Nothing) Then
                    System.Windows.Forms.Application.DoEvents()
                    Me.lblReservationID.Enabled = True
                    Me.txtReservationID.ReadOnly = False
                End If
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


End Class
