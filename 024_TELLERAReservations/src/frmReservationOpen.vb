' Lets the user choose what to open (a reservation, a booking, a service order or, with the
' Academic license, a course) and then open it by typed number, typed CRN or a grid row. On load,
' FillForm fills the domain, type and term lists and then calls SetType. SetType swaps the
' reservation and course panels, the accept button and the grid's data to match the chosen type.
' Open checks the number with ValidateID and then builds a navigator under the MDI parent, or,
' when the form is modal, returns OK and keeps the ID in the ID property. OpenCourse checks the
' selections and calls ValidateCRN, which fills intID and intCourseID, then opens either a
' reservation navigator or a course navigator. ReservationOnly must be set before the form loads,
' because FillForm, OpenTypes and SetType read it.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmReservationOpen
    ''' <summary>
    ''' Result of the last Open, or of the last successful ValidateCRN, and read by callers through
    ''' ID after a modal OK. After a CRN check, zero means the course has no reservation.
    ''' </summary>
    Dim intID As Integer
    ''' <summary>
    ''' Course found by ValidateCRN; OpenCourse uses it only when intID is zero.
    ''' </summary>
    Dim intCourseID As Integer
    ''' <summary>
    ''' When True, the type list holds only Reservation, and the user's saved open type is neither
    ''' read nor overwritten.
    ''' </summary>
    Dim blnReservationOnly As Boolean

    Public ReadOnly Property ID() As Integer
        Get
            Return intID
        End Get
    End Property
    ''' <summary>
    ''' Read only by FillForm, OpenTypes and SetType, so setting it after the form has loaded does
    ''' not rebuild the type list.
    ''' </summary>
    Public WriteOnly Property ReservationOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnReservationOnly = Value
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Open()
    End Sub
    Private Sub btnCourseOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCourseOK.Click
        OpenCourse()
    End Sub
    ''' <summary>
    ''' Opens the clicked row with the routine for the current type; with no type chosen, the error
    ''' is reported through ErrorHandler and nothing opens.
    ''' </summary>
    Private Sub dgvOpen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOpen.DoubleClick
        Try
            If cboType.CheckValueSelected = Constants.EMSIDNothing Then
                Throw New Exception("Open value is required.", Variables.TELLERAException)
            End If
            If CInt(cboType.SelectedValue) = Constants.NavigatorOpenType.Course Then OpenCourse() Else Open()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmReservationOpen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    ''' <summary>
    ''' Fills the box with the last ID of the current type when one exists.
    ''' </summary>
    Private Sub txtID_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.DoubleClick
        GetLastID()
    End Sub
    Private Sub txtCRN_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCRN.DoubleClick
        GetLastCRN()
    End Sub
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Browse()
    End Sub
    ''' <summary>
    ''' Both committed and validated changes go through SetType, so the panels, accept button and
    ''' grid follow the choice.
    ''' </summary>
    Private Sub cboType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedValueValidated, cboType.SelectionChangeCommitted
        SetType()
    End Sub
    Private Sub txtID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.Enter, txtCRN.Enter
        Try
            ' Clearing the grid selection makes Open and ValidateID use the typed number, and
            ' ValidateCRN the typed CRN, because a selected grid row always wins over txtID and txtCRN.
            Me.dgvOpen.ClearSelection()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A new domain needs a new term list, and SetTerms then refreshes the grid through SetType.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectedValueValidated, cboDomain.SelectionChangeCommitted
        SetTerms()
    End Sub
    ''' <summary>
    ''' The course grid is loaded per term, so a new term reruns SetType to reload it.
    ''' </summary>
    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedValueValidated, cboTerm.SelectionChangeCommitted
        SetType()
    End Sub


    ''' <summary>
    ''' Replaces this form with a browse window on the MDI parent. With no type chosen, the plain
    ''' reservation browse opens; Course opens the academic browse; any other type passes its value
    ''' to the reservation browse. The form closes only if the browse call did not throw.
    ''' </summary>
    Private Sub Browse()
        Try
            If cboType.CheckValueSelected = Constants.EMSIDNothing Then
                CType(Me.MdiParent, BaseForm).NewReservationBrowse()
            Else
                If CInt(cboType.SelectedValue) = Constants.NavigatorOpenType.Course Then CType(Me.MdiParent, BaseForm).NewAcademicBrowse() Else CType(Me.MdiParent, BaseForm).NewReservationBrowse(CInt(cboType.SelectedValue))
            End If

            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub FillForm()
        Try
            lblDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            pnlOpen.Visible = True
            cboDomain.DataSource = List.CampusDomains(False)
            ' Authenticated users start on their default domain. Other users start on their own
            ' domain and may change it only with CampusAllowDomainSelection access.
            If Variables.TELLERAUser.Type = Constants.UserType.Authenticated Then
                cboDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
            Else
                cboDomain.SelectedValue = Variables.TELLERAUser.DomainID
                lblDomain.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
                cboDomain.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusAllowDomainSelection])
            End If
            ' If the chosen domain is not in the list, fall back to the first entry.
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
                cboDomain.SelectedIndex = 0
            End If

            dgvOpen.DataSource = Variables.TELLERAUser.GetReservations
            cboType.DataSource = OpenTypes()
            cboType.DisplayMember = "Description"
            cboType.ValueMember = "ID"

            ' Reservation-only forms ignore the user's saved open type.
            If blnReservationOnly Then
                cboType.SelectedValue = Constants.NavigatorOpenType.Reservation
            Else
                cboType.SelectedValue = Variables.TELLERAUser.NavigatorOpenType
            End If
            ' SetTerms runs SetType before the default term is chosen, so SetType is called again
            ' below, once the term is set, for the course grid.
            SetTerms()
            cboTerm.SelectedValue = Variables.TELLERAUser.DefaultDomainTermID
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then
                cboTerm.SelectedIndex = 0
            End If
            SetType()
            ' Browse uses MdiParent and closes this form, so it is disabled when modal and also
            ' needs BrowseReservations access.
            btnBrowse.Enabled = (Not Me.Modal) AndAlso Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[BrowseReservations])
            ' Puts the cursor in the box the visible panel uses: CRN for courses, the number
            ' otherwise.
            If CInt(cboType.SelectedValue) = Constants.NavigatorOpenType.Course Then Me.ActiveControl = txtCRN Else Me.ActiveControl = txtID
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Terms are filtered by the selected domain and by the user's type and academic type.
    ''' </summary>
    Private Sub SetTerms()
        Try
            cboTerm.DataSource = List.CampusTerms(CInt(cboDomain.CheckValueSelected), False, True, Variables.TELLERAUser.Type, Variables.TELLERAUser.AcademicType)

            SetType()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetType()
        Try
            ' An empty type selection falls back to Reservation, a row OpenTypes adds in every
            ' case, so the casts below have a value.
            If cboType.CheckValueSelected = Constants.EMSIDNothing Then
                cboType.SelectedValue = Constants.NavigatorOpenType.Reservation
            End If
            If CInt(cboType.SelectedValue) = Constants.NavigatorOpenType.Course Then
                pnlReservation.Visible = False
                pnlCourse.Visible = True
                ' AcceptButton follows the visible panel, so Enter runs Open for numbers and
                ' OpenCourse for CRNs.
                Me.AcceptButton = btnCourseOK
            Else
                pnlReservation.Visible = True
                pnlCourse.Visible = False
                Me.AcceptButton = btnOK
            End If

            Select Case CType(cboType.SelectedValue, Constants.NavigatorOpenType)
                Case Constants.NavigatorOpenType.Reservation
                    lblID.Text = "Reservation No.:"
                    dgvOpen.DataSource = Variables.TELLERAUser.GetReservations
                Case Constants.NavigatorOpenType.Booking
                    lblID.Text = "Booking No.:"
                    dgvOpen.DataSource = Variables.TELLERAUser.GetBookings
                Case Constants.NavigatorOpenType.ServiceOrder
                    lblID.Text = "Service Order No.:"
                    dgvOpen.DataSource = Variables.TELLERAUser.GetServiceOrders
                ' Course leaves lblID as it was because the number panel is hidden; its grid is
                ' loaded for the selected term.
                Case Constants.NavigatorOpenType.Course
                    dgvOpen.DataSource = Variables.TELLERAUser.GetCourses(CInt(cboTerm.CheckValueSelected))
            End Select
            ' The chosen type is saved on the user, and FillForm starts from it next time, except
            ' in reservation-only mode.
            If Not blnReservationOnly Then
                Variables.TELLERAUser.NavigatorOpenType = CType(cboType.SelectedValue, Constants.NavigatorOpenType)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A getter returning -9999 means there is no last ID, and the box is left as it is. For
    ''' example, a Booking type with no earlier booking returns -9999, and txtID keeps its value.
    ''' </summary>
    Private Sub GetLastID()
        Dim intOpenLastID As Integer
        Try
            Select Case CType(cboType.SelectedValue, Constants.NavigatorOpenType)
                Case Constants.NavigatorOpenType.Reservation
                    intOpenLastID = Variables.TELLERAUser.GetLastReservationID()
                Case Constants.NavigatorOpenType.Booking
                    intOpenLastID = Variables.TELLERAUser.GetLastBookingID()
                Case Constants.NavigatorOpenType.ServiceOrder
                    intOpenLastID = Variables.TELLERAUser.GetLastServiceOrderID()
            End Select
            If intOpenLastID <> -9999 Then txtID.Value = intOpenLastID
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' An empty string means the term has no last CRN, so the box is left unchanged.
    ''' </summary>
    Private Sub GetLastCRN()
        Dim strCRN As String
        Try
            strCRN = Variables.TELLERAUser.GetLastCourseCRN(CInt(cboTerm.CheckValueSelected))
            If strCRN <> String.Empty Then txtCRN.Text = strCRN
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Domain and term are required as well as the type, because ValidateCRN looks the CRN up
    ''' within the selected term. Focus moves to the OK button before the text boxes are read.
    ''' </summary>
    Private Sub OpenCourse()
        Try
            If cboType.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Open value is required.", Variables.TELLERAException)
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception(Variables.TELLERASettings.DomainTitleSingular & " is required.", Variables.TELLERAException)
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Term is required.", Variables.TELLERAException)
            Me.ActiveControl = Me.btnCourseOK
            Me.Cursor = Cursors.WaitCursor
            btnCourseOK.Focus()
            ValidateCRN()
            ' A course tied to a reservation opens that reservation's navigator; when intID is
            ' zero, the course navigator opens instead.
            If intID <> 0 Then CType(Me.MdiParent, BaseForm).NewNavigator(intID) Else CType(Me.MdiParent, BaseForm).NewCourseNavigator(intCourseID)
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' The ID comes from the first cell of the selected grid row if there is one, else from txtID,
    ''' the same value ValidateID checked.
    ''' </summary>
    Private Sub Open()
        Try
            Dim frmNav As frmNavigator = Nothing
            Dim enmOpenType As Constants.NavigatorOpenType
            Dim bkgOrder As Booking
            Dim srvOrder As ServiceOrder
            Dim bkgChild As Booking

            If cboType.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Open value is required.", Variables.TELLERAException)
            Me.ActiveControl = btnOK
            Me.Cursor = Cursors.WaitCursor
            btnOK.Focus()
            ' ValidateID throws for an unknown number, so intID is not set, the form stays open
            ' and ErrorHandler reports it; Finally still restores the cursor.
            ValidateID()
            If dgvOpen.RowSelected Is Nothing Then
                intID = CInt(txtID.Value)
            Else
                intID = CInt(dgvOpen.RowSelected.Cells.Item(0).Value)
            End If
            ' Navigators need the MDI parent, so only a non-modal form opens one; a modal caller
            ' gets OK and reads the ID property.
            If Not Me.Modal Then
                enmOpenType = CType(cboType.SelectedValue, Constants.NavigatorOpenType)
                Select Case enmOpenType
                    Case Constants.NavigatorOpenType.Reservation
                        frmNav = New frmNavigator(intID)
                    ' A booking opens inside its reservation: the booking is loaded to find its
                    ' ReservationID. A service order is traced the same way through its booking,
                    ' so the navigator receives the reservation, booking and service order IDs.
                    Case Constants.NavigatorOpenType.Booking
                        bkgOrder = New Booking
                        bkgOrder.Load(intID)
                        frmNav = New frmNavigator(bkgOrder.ReservationID, intID)
                        bkgOrder = Nothing
                    Case Constants.NavigatorOpenType.ServiceOrder
                        srvOrder = New ServiceOrder
                        bkgChild = New Booking
                        srvOrder.Load(intID)
                        bkgChild.Load(srvOrder.BookingID)
                        frmNav = New frmNavigator(bkgChild.ReservationID, srvOrder.BookingID, intID)
                        bkgChild = Nothing
                        srvOrder = Nothing
                End Select
                ' Opened bookings and service orders are recorded on the user; reservations are
                ' not recorded here.
                Select Case CType(cboType.SelectedValue, Constants.NavigatorOpenType)
                    Case Constants.NavigatorOpenType.Booking
                        Variables.TELLERAUser.AddBookingID(intID)
                    Case Constants.NavigatorOpenType.ServiceOrder
                        Variables.TELLERAUser.AddServiceOrderID(intID)
                End Select
                frmNav.MdiParent = Me.MdiParent
                frmNav.Show()
            Else
                DialogResult = Windows.Forms.DialogResult.OK
            End If
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Asks tellera_RES_Open_IDExists whether the ID exists for the chosen type. It sends the grid
    ''' row's first cell when a row is selected and txtID otherwise. An empty result or a
    ''' RecordExists of zero both focus txtID and throw the message for that type.
    ''' </summary>
    Private Sub ValidateID()
        Dim dtvExists As DataView
        Dim dacExists As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        Dim strErrorMessage As String = String.Empty
        Select Case CType(cboType.SelectedValue, Constants.NavigatorOpenType)
            Case Constants.NavigatorOpenType.Reservation
                strErrorMessage = "Reservation number is not valid."
            Case Constants.NavigatorOpenType.Booking
                strErrorMessage = "Booking number is not valid."
            Case Constants.NavigatorOpenType.ServiceOrder
                strErrorMessage = "Service Order number is not valid."
        End Select

        colParameters = dacExists.ParameterCollection()
        ' The combo's value is sent as @Type, so the stored procedure checks the ID against the
        ' chosen kind of record.
        colParameters.Add("@Type", SqlDbType.Int).Value = cboType.SelectedValue
        If dgvOpen.RowSelected Is Nothing Then
            colParameters.Add("@ID", SqlDbType.Int).Value = CInt(txtID.Value)
        Else
            colParameters.Add("@ID", SqlDbType.Int).Value = CInt(dgvOpen.RowSelected.Cells.Item(0).Value)
        End If
        dtvExists = dacExists.Retrieve("tellera_RES_Open_IDExists", colParameters)

        If dtvExists.Count = 0 Then
            txtID.Focus()
            Throw New Exception(strErrorMessage, Variables.TELLERAException)
        Else
            If dtvExists.Item(0).Item("RecordExists") = 0 Then
                txtID.Focus()
                Throw New Exception(strErrorMessage, Variables.TELLERAException)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks the CRN up in the selected term through tellera_RES_Open_CRNExists; when a grid row is
    ''' selected, its first cell takes the place of txtCRN. On success it stores CourseID and
    ''' ReservationID in the fields OpenCourse reads. No row, or a RecordExists of zero, focuses
    ''' txtCRN and throws.
    ''' </summary>
    Private Sub ValidateCRN()
        Dim dtvExists As DataView
        Dim drvExists As DataRowView
        Dim dacExists As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection

        colParameters = dacExists.ParameterCollection()
        colParameters.Add("@DomainTermID", SqlDbType.Int).Value = cboTerm.CheckValueSelected
        If dgvOpen.RowSelected Is Nothing Then
            colParameters.Add("@CRN", SqlDbType.NVarChar).Value = txtCRN.Text
        Else
            colParameters.Add("@CRN", SqlDbType.NVarChar).Value = dgvOpen.RowSelected.Cells.Item(0).Value
        End If
        dtvExists = dacExists.Retrieve("tellera_RES_Open_CRNExists", colParameters)

        If dtvExists.Count <> 0 Then
            drvExists = dtvExists.Item(0)
            If drvExists.Item("RecordExists") = 0 Then
                txtCRN.Focus()
                Throw New Exception("CRN is not valid.", Variables.TELLERAException)
            Else
                intCourseID = CInt(drvExists.Item("CourseID"))
                intID = CInt(drvExists.Item("ReservationID"))
            End If
        Else
            txtCRN.Focus()
            Throw New Exception("CRN is not valid.", Variables.TELLERAException)
        End If
    End Sub
    ''' <summary>
    ''' Builds the type list as a two-column table bound through Description and ID. Reservation is
    ''' added in every case; Booking and Service Order are added unless the form is
    ''' reservation-only, and Course only when the Academic license key is present. Sorting by
    ''' Description orders a full list as Booking, Course, Reservation, Service Order.
    ''' </summary>
    Private Function OpenTypes() As DataView
        Dim dtbData As DataTable = New DataTable("Data")
        Dim dtvData As DataView = New DataView
        Dim drwData As DataRow
        dtbData.Columns.Add("Description", System.Type.GetType("System.String"))
        dtbData.Columns.Add("ID", System.Type.GetType("System.Int32"))
        drwData = dtbData.NewRow
        drwData.Item(0) = "Reservation"
        drwData.Item(1) = Constants.NavigatorOpenType.Reservation
        dtbData.Rows.Add(drwData)
        If Not blnReservationOnly Then
            drwData = dtbData.NewRow
            drwData.Item(0) = "Booking"
            drwData.Item(1) = Constants.NavigatorOpenType.Booking
            dtbData.Rows.Add(drwData)
            drwData = dtbData.NewRow
            drwData.Item(0) = "Service Order"
            drwData.Item(1) = Constants.NavigatorOpenType.ServiceOrder
            dtbData.Rows.Add(drwData)
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Academic) Then
                drwData = dtbData.NewRow
                drwData.Item(0) = "Course"
                drwData.Item(1) = Constants.NavigatorOpenType.Course
                dtbData.Rows.Add(drwData)
            End If
        End If
        dtvData.Table = dtbData
        dtvData.Sort = "Description"
        ' The view refuses new and deleted rows, so the bound combo cannot change the list.
        dtvData.AllowNew = False
        dtvData.AllowDelete = False
        Return dtvData
    End Function
End Class
