' Builds a confirmation or invoice report for reservations on top of ReportSetup, with data and
' options drawn either from the setup form or from the Settings view. The constructors set the
' report type, title and filter flags, record the parent context and an optional connection, and
' call GetData; overloads that take a reservation then store its ID and date range. ShowForm
' decides whether several reservations are in play, which SetFormats uses to pick the format
' choices, and then opens the setup form. GetReport calls LoadReportData for the chosen FormatID
' and binds the header, detail and department views to an ActiveReports report.
' PrintDevExpressReport hands the same three views, as they stand when it is called, to a
' DevExpress report.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Partial Public Class Confirmation

    Inherits ReportSetup

    ''' <summary>
    ''' Zero means no single reservation was given; ShowForm then switches to multiple-reservation
    ''' mode.
    ''' </summary>
    Private intReservationID As Integer

    Private intBookingID As Integer

    ''' <summary>
    ''' Header rows bound as the main data source; each row carries a ReservationID that
    ''' PrintDevExpressReport reads.
    ''' </summary>
    Private dvwHeader As New DataView

    Private dvwDetail As New DataView

    Private dvwDepartment As New DataView

    ''' <summary>
    ''' Passed unchanged as HeaderFields to both the ActiveReports and the DevExpress report.
    ''' </summary>
    Private aintHeaderFields As New ArrayList

    ''' <summary>
    ''' Set to True only in ShowForm, when intReservationID is 0; SetFormats reads it to offer the
    ''' extra date formats.
    ''' </summary>
    Private blnMultipleReservations As Boolean

    ''' <summary>
    ''' When True, both the Title property and the report title and name become "Invoice".
    ''' </summary>
    Private blnLiteInvoice As Boolean

    Private blnSettingsOnly As Boolean

    Private blnHideCopiesToPrint As Boolean

    Private blnTELLERASystemUserSettings As Boolean

    Private intMaxRoomLength As Integer

    Public ReadOnly Property DetailData() As DataView

        Get
            Return dvwDetail
        End Get

    End Property

    Public ReadOnly Property HeaderData() As DataView

        Get

            Return dvwHeader
        End Get

    End Property

    Public ReadOnly Property LiteInvoice() As Boolean

        Get

            Return blnLiteInvoice
        End Get

    End Property

    Public Property SettingsOnly() As Boolean

        Get
            Return blnSettingsOnly
        End Get

        Set(ByVal Value As Boolean)

            blnSettingsOnly = Value

        End Set

    End Property

    Public Property HideCopiesToPrint() As Boolean

        Get
            Return blnHideCopiesToPrint
        End Get

        Set(ByVal Value As Boolean)

            blnHideCopiesToPrint = Value

        End Set

    End Property

    Public Property TELLERASystemUserSettings() As Boolean

        Get
            Return blnTELLERASystemUserSettings
        End Get

        Set(ByVal Value As Boolean)

            blnTELLERASystemUserSettings = Value

        End Set

    End Property

    Public Sub New()

        ' Chains to the main constructor with no connection, parent ID 0 and ParentType 0, as a
        ' non-system user.
        MyClass.New(False, Nothing, 0, 0)

    End Sub

    Public Sub New(ByVal blnTELLERASystemUser As Boolean, ByVal intParentID As Int32, ByVal intParentType As ParentType)

        Me.New(blnTELLERASystemUser, Nothing, intParentID, intParentType)

    End Sub

    ''' <summary>
    ''' Any exception is routed to Functions.ErrorHandler, so construction does not throw even if
    ''' GetData fails.
    ''' </summary>
    Public Sub New(ByVal blnTELLERASystemUser As Boolean, ByVal cnn As SqlClient.SqlConnection, ByVal intParentID As Int32, ByVal intParentType As ParentType)

        Try

            ReportType = ReportType.[Confirmations]

            Title = "Confirmation"

            UseBuildings = True

            UseStatuses = True

            UseCategories = True

            ShowStatusBookedSpace = True

            ShowStatusInfoOnly = True

            ShowStatusCanceled = True

            ShowStatusWait = True

            ShowCategoryACT = True
            ShowCategoryATT = True
            ShowCategoryCAT = True
            ShowCategoryNOT = True
            ShowCategoryRES = True
            ShowCategoryROM = True
            ShowCategoryRSO = True

            ' A system user is flagged in blnTELLERASystemUserSettings and gets the fixed UserID
            ' -99 in place of any other UserID.
            If blnTELLERASystemUser = True Then

                blnTELLERASystemUserSettings = True
                UserID = -99

            End If

            ' TempConnection is assigned only when a connection is given, so overloads passing
            ' Nothing leave it untouched.
            If Not (cnn Is Nothing) Then

                TempConnection = cnn

            End If

            ParentID = intParentID
            ParentType = intParentType

            ' GetData runs last, after the connection and parent context are assigned, so those
            ' values are in place when it runs.
            GetData()
        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal dteStart As Date, ByVal dteEnd As Date)

        Me.New(intReservation, dteStart, dteEnd, False, False, 0, ParentType.Unknown)

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal dteStart As Date, ByVal dteEnd As Date, ByVal blnInvoice As Boolean)

        Me.New(intReservation, dteStart, dteEnd, blnInvoice, False, 0, ParentType.Unknown)

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal dteStart As Date, ByVal dteEnd As Date, ByVal blnInvoice As Boolean, ByVal blnTELLERASystemUser As Boolean, ByVal intParentID As Int32, ByVal intParentTypeID As ParentType)

        ' The chained constructor has already called GetData by the time the reservation ID and
        ' dates below are stored.
        MyClass.New(blnTELLERASystemUser, intParentID, intParentTypeID)

        blnLiteInvoice = blnInvoice

        ' Overrides the "Confirmation" title set by the main constructor.
        If blnLiteInvoice Then

            Title = "Invoice"

        End If

        intReservationID = intReservation
        StartDate = dteStart
        EndDate = dteEnd

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal dteStart As Date, ByVal dteEnd As Date)

        Me.New(intReservation, intBooking, dteStart, dteEnd, False)

    End Sub

    Public Sub New(ByVal intReservation As Integer, ByVal intBooking As Integer, ByVal dteStart As Date, ByVal dteEnd As Date, ByVal blnInvoice As Boolean)

        ' Uses the parameterless chain, so parent context is 0 and the system-user settings stay
        ' off; only this overload also stores a booking ID.
        MyClass.New()

        blnLiteInvoice = blnInvoice

        If blnLiteInvoice Then

            Title = "Invoice"

        End If

        intReservationID = intReservation
        intBookingID = intBooking
        StartDate = dteStart
        EndDate = dteEnd

    End Sub

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing

            rptTemp = New rptConfirmation

            ' Report data is loaded for the current FormatID before any view is bound to the
            ' report.
            LoadReportData(FormatID)

            rptTemp.DataSource = dvwHeader
            CType(rptTemp, rptConfirmation).HeaderFields = aintHeaderFields
            CType(rptTemp, rptConfirmation).SubReportData = dvwDetail
            CType(rptTemp, rptConfirmation).DepartmentData = dvwDepartment
            CType(rptTemp, rptConfirmation).LiteInvoice = blnLiteInvoice


            If blnLiteInvoice Then

                CType(rptTemp, rptConfirmation).ReportTitle = "Invoice"
                CType(rptTemp, rptConfirmation).ReportName = "Invoice"

            Else

                If Not (Form) Is Nothing Then

                    ' The reservation ID is appended to the name only when the form holds a
                    ' nonzero one, e.g. title "Confirmation" and ID 42 give "Confirmation-42".
                    If CType(Form, frmReportSetupConfirmation).ReservationID <> 0 Then CType(rptTemp, rptConfirmation).ReportName = CType(Form, frmReportSetupConfirmation).txtConfirmationTitle.Text & "-" & CType(Form, frmReportSetupConfirmation).ReservationID

                    CType(rptTemp, rptConfirmation).ReportTitle = CType(Form, frmReportSetupConfirmation).txtConfirmationTitle.Text

                Else

                    Dim strTitle As String = String.Empty

                    ' Changing RowFilter narrows the shared Settings view for later readers too;
                    ' each lookup sets its own filter first.
                    Settings.RowFilter = "FieldName = 'Title'"

                    If Settings.Count = 0 Then

                        strTitle = "Confirmation"

                    Else

                        strTitle = Settings(0)("FieldValue")

                    End If

                    CType(rptTemp, rptConfirmation).ReportTitle = strTitle

                    ' Nothing for an Integer is 0, so the name gets the reservation suffix only
                    ' when intReservationID is nonzero.
                    If Not intReservationID = Nothing Then

                        CType(rptTemp, rptConfirmation).ReportName = strTitle & "-" & intReservationID

                    End If

                End If

            End If

            If Not (Form) Is Nothing Then

                CType(rptTemp, rptConfirmation).SuppressPricing = CType(Form, frmReportSetupConfirmation).chkSuppressPricing.Checked

            Else

                ' With no SuppressPricing row, the report's SuppressPricing keeps its default;
                ' otherwise FieldValue is converted to Boolean.
                Settings.RowFilter = "FieldName = 'SuppressPricing'"

                If Settings.Count <> 0 Then

                    CType(rptTemp, rptConfirmation).SuppressPricing = Settings(0)("FieldValue")

                End If

            End If

            Return rptTemp

        Catch ex As Exception

            Functions.ErrorHandler(ex)

            ' Callers receive Nothing when building the report failed.
            Return Nothing

        End Try

    End Function

    Public Sub PrintDevExpressReport()

        PrintDevExpressReport(False)

    End Sub

    ''' <summary>
    ''' Data is not loaded here; the report is built from whatever dvwHeader, dvwDetail and
    ''' dvwDepartment hold at call time.
    ''' </summary>
    Public Sub PrintDevExpressReport(ByVal blnPrint As Boolean)

        Try

            Dim rptConfirmation As rptDXConfirmation = Nothing
            Dim lstReservations As New List(Of Integer)
            Dim strReservations As New Text.StringBuilder
            Dim blnSuppressPricing As Boolean
            Dim strConfirmationTitle As String = String.Empty

            ' The form's checkbox and title take precedence; Settings is read only when no form
            ' exists, defaulting the title to "Confirmation".
            If Not (Form) Is Nothing Then

                blnSuppressPricing = CType(Form, frmReportSetupConfirmation).chkSuppressPricing.Checked
                strConfirmationTitle = CType(Form, frmReportSetupConfirmation).txtConfirmationTitle.Text

            Else

                Settings.RowFilter = "FieldName = 'SuppressPricing'"

                If Settings.Count <> 0 Then

                    blnSuppressPricing = Settings(0)("FieldValue")

                End If

                Settings.RowFilter = "FieldName = 'Title'"

                If Settings.Count = 0 Then

                    strConfirmationTitle = "Confirmation"

                Else

                    strConfirmationTitle = Settings(0)("FieldValue")

                End If

            End If

            ' Collects distinct reservation IDs in order of first appearance, e.g. header rows
            ' with IDs 5, 5, 7 give the list 5, 7.
            For Each drvReservation As DataRowView In dvwHeader

                If Not lstReservations.Contains(CType(drvReservation("ReservationID"), Integer)) Then

                    lstReservations.Add(CType(drvReservation("ReservationID"), Integer))

                End If

            Next

            rptConfirmation = Functions.GetDXConfirmationReport(lstReservations, Nothing, dvwHeader, dvwDepartment, dvwDetail, Nothing, aintHeaderFields, blnSuppressPricing, strConfirmationTitle, False, False, False, False, Date.MinValue, Date.MinValue)

            ' True sends the report to a print dialog; False opens a preview window as an MDI
            ' child of the base form, holding a reference back to this setup.
            If blnPrint Then

                DevExpress.XtraReports.UI.XtraReportExtensions.PrintDialog(rptConfirmation)

            Else

                Dim frm As New frmDXConfirmationPreview(rptConfirmation, strConfirmationTitle)
                frm.ReportSetup = Me
                frm.MdiParent = DataAccessComponent.BaseForm
                frm.Show()

            End If


        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub SetFormats()

        Try

            Dim dtbFormats As New DataTable("Data")

            dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))

            ' "By Booking Date" is always offered; the date-added and date-changed formats appear
            ' only in multiple-reservation mode, so blnMultipleReservations must be set first, as
            ' ShowForm does.
            AddFormat(dtbFormats, "By Booking Date", ConfirmationFormat.ByBookingDate)

            If blnMultipleReservations Then

                AddFormat(dtbFormats, "By Date Added", ConfirmationFormat.ByDateAdded)
                AddFormat(dtbFormats, "By Date Changed", ConfirmationFormat.ByDateChanged)

            End If

            ' Replaces any earlier Formats view with the newly built one.
            Formats = New DataView(dtbFormats)

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)

        Try

            ' Decided before SetFormats, which depends on this flag for the format list.
            If intReservationID = 0 Then

                blnMultipleReservations = True

            End If

            SetFormats()

            Form = New frmReportSetupConfirmation(Me)
            Form.MdiParent = frmBase

            Form.SettingsOnly = blnSettingsOnly

            ' A department value of 0 is replaced with the current user's department.
            If CType(Form, frmReportSetupConfirmation).cboDepartment.SelectedValue = 0 Then

                CType(Form, frmReportSetupConfirmation).cboDepartment.SelectedValue = Variables.TELLERAUser.DepartmentID

            End If

            CType(Form, frmReportSetupConfirmation).txtReservationID.Value = intReservationID
            CType(Form, frmReportSetupConfirmation).txtBookingID.Value = intBookingID
            CType(Form, frmReportSetupConfirmation).StartDate = StartDate
            CType(Form, frmReportSetupConfirmation).EndDate = EndDate

            CType(Form, frmReportSetupConfirmation).CategoriesRequired = False

            ' Reservation and booking ID fields are used only when a single reservation was given.
            CType(Form, frmReportSetupConfirmation).UseIDFields = Not blnMultipleReservations
            CType(Form, frmReportSetupConfirmation).UseIncludeAllData = True

            ' With no stored settings, the title box is seeded with "Confirmation", the same
            ' default GetReport and PrintDevExpressReport fall back to.
            If Settings Is Nothing OrElse Settings.Count = 0 Then

                CType(Form, frmReportSetupConfirmation).txtConfirmationTitle.Text = "Confirmation"

            End If

            Form.Show()

            ' Email is turned off after the form is shown when the report covers multiple
            ' reservations.
            If blnMultipleReservations Then CType(Form, frmReportSetupConfirmation).DisableEmail()


        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

End Class
