' A two-step wizard that changes the pricing plan on one reservation and reprices the bookings the
' user picks. The first panel offers a rate plan and the reservation's categories. Next validates
' the plan and loads the bookings for the chosen categories into the second panel. Finish saves
' the reservation's plan if it differs, then sends the selected booking and category IDs as XML to
' a pricing stored procedure. EnableNext recomputes the Next/Finish button after every selection
' change, based on which panel is visible.
#Region " Imports "

Imports System.Windows.Forms
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.Security
Imports TELLERA.Common.LookUps
Imports TELLERA.Common.Constants
Imports TELLERA.Reports
Imports TELLERA.Common.DefaultValues
Imports TELLERA.Common.Controls
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Client.Core

#End Region

Public Class frmReservationUpdateRatePlanWizard

#Region " Fields "

    ''' <summary>
    ''' Set once by the constructor; every query and the final update use it to scope to this
    ''' reservation.
    ''' </summary>
    Private intReservationID As Integer
    ''' <summary>
    ''' Holds the plan the reservation had when the wizard opened; UpdateRatePlan compares the combo
    ''' value with it to decide whether the reservation itself must be saved.
    ''' </summary>
    Private intRatePlanID As Integer

    ''' <summary>
    ''' Both IDs are stored before Load fires, so FillForm can preselect the current plan and query
    ''' the reservation's categories.
    ''' </summary>
    Public Sub New(ByVal intReservation As Integer, ByVal intRatePlan As Integer)
        MyBase.New()

        InitializeComponent()

        intReservationID = intReservation
        intRatePlanID = intRatePlan
    End Sub

#End Region

#Region "Private"

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
    Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSelectAllCategories_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
    Handles btnSelectAllCategories.Click
        dgvCategories.SelectAll()
        EnableNext()
    End Sub

    Private Sub btnUnselectAllCategories_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
    Handles btnUnselectAllCategories.Click
        dgvCategories.ClearSelection()
        EnableNext()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
    Handles btnSelectAll.Click
        dgvBookings.SelectAll()
        EnableNext()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
    Handles btnUnselectAll.Click
        dgvBookings.ClearSelection()
        EnableNext()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
    Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
    Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub frmReservationUpdateRatePlanWizard_Load(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) _
                                    Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' One handler serves both grids, so the button state follows any selection change on either
    ''' panel.
    ''' </summary>
    Private Sub dgvBookings_SelectionChanged(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
    Handles dgvBookings.SelectionChanged, dgvCategories.SelectionChanged
        EnableNext()
    End Sub

    ''' <summary>
    ''' Also reacts to the validated event, so a value typed or validated into the combo rechecks
    ''' the Next button as well as a committed pick.
    ''' </summary>
    Private Sub cboRatePlan_SelectionChangeCommitted(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
    Handles cboRatePlan.SelectionChangeCommitted, cboRatePlan.SelectedValueValidated
        EnableNext()
    End Sub

    ''' <summary>
    ''' Sends the selected category IDs as XML, e.g. rows with IDs 3 and 7 give
    ''' &lt;Categories&gt;&lt;Data ID="3" /&gt;&lt;Data ID="7" /&gt;&lt;/Categories&gt;, named by
    ''' the DataSet and DataTable names.
    ''' </summary>
    Private Function Bookings() As DataView
        'Get bookings to update
        Dim dacPricing As DataAccessComponent = New DataAccessComponent()
        Dim prmPricing As SqlClient.SqlParameterCollection = dacPricing.ParameterCollection()

        'Categories
        Dim dstCategories As DataSet = New DataSet("Categories")
        Dim dtbCategories As DataTable = New DataTable("Data")
        Dim dccCategories As DataColumn = dtbCategories.Columns.Add("ID")
        Dim AL As New ArrayList
        ' Attribute mapping makes GetXml write each ID as an attribute of its Data element rather
        ' than a child element.
        dccCategories.ColumnMapping = Data.MappingType.Attribute


        ' Only selected rows count; EnableNext keeps Next disabled on this panel until at least
        ' one category row is selected.
        For Each grdrCategories As DataGridViewRow In dgvCategories.SelectedRows
            Dim drwCategories As DataRow = dtbCategories.NewRow

            drwCategories("ID") = grdrCategories.Cells("ID").Value

            dtbCategories.Rows.Add(drwCategories)
        Next

        dstCategories.Tables.Add(dtbCategories)

        prmPricing.Add("@CategoryList", SqlDbType.NVarChar).Value = _
           dstCategories.GetXml

        prmPricing.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        prmPricing.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        prmPricing.Add("@CheckAllInvoiced", SqlDbType.Bit).Value = 1

        ' Results are ordered by Date, Start and Room and limited to rows with nonzero RoomAccess
        ' and StatusAccess, AllInvoiced of 0 and ParentCrossListBookingID of 0.
        Return dacPricing.Retrieve("tellera_RES_NavigatorTools_Bookings", _
                                "Date, Start, Room", _
                                "RoomAccess <> 0 AND StatusAccess <> 0 AND AllInvoiced = 0 AND ParentCrossListBookingID = 0", _
                                prmPricing)

    End Function

    ''' <summary>
    ''' On the categories panel Next needs a selected category and a rate plan other than
    ''' EMSIDNothing; on the bookings panel Finish needs a selected booking. If neither panel is
    ''' visible, the button is left as it was.
    ''' </summary>
    Private Sub EnableNext()
        Try
            'Enable the Next Button
            If pnlCategories.Visible Then
                btnNext.Enabled = (Not dgvCategories.RowSelected Is Nothing AndAlso _
                                    Not (cboRatePlan.CheckValueSelected() = Constants.EMSIDNothing))
            End If

            If pnlBookings.Visible Then
                btnNext.Enabled = (Not dgvBookings.RowSelected Is Nothing)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            ' The plan list is built with the current plan's ID and then preselected, so the
            ' wizard opens showing the reservation's existing plan.
            cboRatePlan.DataSource = List.RatePlans(True, intRatePlanID)
            cboRatePlan.DisplayMember = "Description"
            cboRatePlan.ValueMember = "ID"
            cboRatePlan.SelectedValue = intRatePlanID

            dgvCategories.DataSource = ReservationCategoriesUsed()
            ' The header shows the row count of the filtered view, e.g. "Categories (4)" when four
            ' rows pass the type filter.
            dgvCategories.Columns(0).HeaderText = "Categories (" & _
                                            dgvCategories.Rows.Count() & _
                                            ")"

            dgvBookings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = Variables.TELLERAUser.FormatTime
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The bookings check comes first because the categories branch ends by making the bookings
    ''' panel visible; in the other order a single click would both load the bookings and apply the
    ''' update.
    ''' </summary>
    Private Sub MoveNext()
        Try
            'Update all
            If pnlBookings.Visible Then
                UpdateRatePlan()
            End If

            'Move next
            If pnlCategories.Visible Then
                'Check that they didn't pick Not Applicable pricing
                'Or that if they did it the plan requires an override
                If cboRatePlan.SelectedValue = 0 Then
                    Dim dvwPricingPlanRequired As DataView = List.ReservationRequiredFields()
                    dvwPricingPlanRequired.RowFilter = "ID = " & DropDownListItem.Rate_Plan

                    Dim boolRequired As Boolean = dvwPricingPlanRequired.Count > 0
                    dvwPricingPlanRequired.Dispose()

                    If boolRequired Then
                        cboRatePlan.Focus()
                        Throw New Exception("Pricing Plan is required.", Variables.TELLERAException)
                    End If
                End If

                ' The bookings grid is reloaded on every forward move, so going back and changing
                ' categories refreshes the list.
                dgvBookings.DataSource = Bookings()
                'Set Column titles
                dgvBookings.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
                dgvBookings.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular

                ' Columns are auto-sized only when no saved layout exists, so saved widths are
                ' kept.
                If Not dgvBookings.ColumnsSaved Then
                    'AutoResize columns
                    dgvBookings.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    dgvBookings.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

                ' Swaps panels and turns Next into Finish; MovePrevious reverses each of these
                ' settings.
                pnlBookings.Visible = True
                pnlCategories.Visible = False
                btnPrevious.Visible = True
                btnNext.Text = "&Finish"
                Me.Text = "Update Pricing Plan Wizard"
            End If

            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only panel visibility and button captions change here; the selections in both grids are
    ''' kept.
    ''' </summary>
    Private Sub MovePrevious()
        Try
            'Move Previous
            pnlCategories.Visible = True
            pnlBookings.Visible = False
            btnPrevious.Visible = False
            btnNext.Text = "&Next >"
            Me.Text = "Update Pricing Plan Wizard"
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the reservation's categories sorted by Description, or Nothing after reporting an
    ''' error.
    ''' </summary>
    Private Function ReservationCategoriesUsed() As DataView
        'Return categories used for reservation
        Try
            Dim dacMeetings As DataAccessComponent = New DataAccessComponent()
            Dim prmMeetings As SqlClient.SqlParameterCollection = dacMeetings.ParameterCollection()

            prmMeetings.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            prmMeetings.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmMeetings.Add("@AlwaysIncludeRoomCharge", SqlDbType.Bit).Value = 1
            prmMeetings.Add("@ExcludeInvoiced", SqlDbType.Bit).Value = 1

            Dim dvwCategoriesUsed As DataView = dacMeetings.Retrieve("tellera_RES_Reservation_Categories_Used", _
                                                            "Description", _
                                                            prmMeetings)

            'Only Categories for now
            dvwCategoriesUsed.RowFilter = "ResourceCategoryTypeCode IN ('CAT','RSO','RES','ROM')"

            Return dvwCategoriesUsed
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Saves the reservation's plan only if it changed, then reprices the selected bookings in the
    ''' selected categories. A failure at any step is caught, so the form stays open without an OK
    ''' result.
    ''' </summary>
    Private Sub UpdateRatePlan()
        Try
            'Check to see if Pricing Plan has changed
            If cboRatePlan.SelectedValue <> intRatePlanID Then
                'Rate Plan changed, update reservation
                Dim Meeting As New Reservation

                Meeting.Load(intReservationID)
                Meeting.RatePlanID = cboRatePlan.SelectedValue
                ' Save returning False is treated as a concurrent edit; the exception stops the
                ' method before any booking is repriced.
                If Not Meeting.Save(True) Then
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
                End If
                ' @RatePlanID below reads this field, so after a change it carries the newly saved
                ' plan.
                intRatePlanID = cboRatePlan.SelectedValue
            End If

            'Update Bookings
            Dim dacPricing As DataAccessComponent = New DataAccessComponent()
            Dim prmPricing As SqlClient.SqlParameterCollection = dacPricing.ParameterCollection()

            'Categories
            Dim dstCategories As DataSet = New DataSet("Categories")
            Dim dtbCategories As DataTable = New DataTable("Data")

            ' Bookings get the same XML layout as categories, with a Bookings root, e.g.
            ' <Bookings><Data ID="12" /></Bookings>.
            Dim dstBookings As DataSet = New DataSet("Bookings")
            Dim dtbBookings As DataTable = New DataTable("Data")

            Dim dccCategories As DataColumn = dtbCategories.Columns.Add("ID")
            Dim dccBookings As DataColumn = dtbBookings.Columns.Add("ID")
            Dim AL As New ArrayList
            dccCategories.ColumnMapping = Data.MappingType.Attribute
            dccBookings.ColumnMapping = Data.MappingType.Attribute


            For Each grdrCategories As DataGridViewRow In dgvCategories.SelectedRows
                Dim drwCategories As DataRow = dtbCategories.NewRow

                drwCategories("ID") = grdrCategories.Cells("ID").Value

                dtbCategories.Rows.Add(drwCategories)
            Next

            dstCategories.Tables.Add(dtbCategories)
            ' Only the rows highlighted on the second panel are sent, and Finish is enabled only
            ' once at least one is selected.
            For Each grdrBookings As DataGridViewRow In dgvBookings.SelectedRows
                Dim drwBookings As DataRow = dtbBookings.NewRow

                drwBookings("ID") = grdrBookings.Cells("ID").Value

                dtbBookings.Rows.Add(drwBookings)
            Next

            dstBookings.Tables.Add(dtbBookings)


            prmPricing.Add("@BookingList", SqlDbType.NVarChar).Value = _
                dstBookings.GetXml

            prmPricing.Add("@CategoryList", SqlDbType.NVarChar).Value = _
               dstCategories.GetXml

            prmPricing.Add("@RatePlanID", SqlDbType.Int).Value = intRatePlanID
            prmPricing.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prmPricing.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmPricing.Add("@Source", SqlDbType.Int).Value = NotificationSource.None

            dacPricing.Execute("tellera_RES_Reservation_UpdatePricing", prmPricing)


            MessageBox.Show("Pricing update complete.",
                            "Update Pricing Plan",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Information)

            ' OK is set only on this success path; Cancel and error paths never set it.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
