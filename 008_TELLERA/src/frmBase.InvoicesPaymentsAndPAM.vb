' Holds frmBase's overrides for invoice reprinting, invoice and payment voiding, payment editing,
' group picking, confirmation settings, PAM updates and course-date editing, plus helpers that
' open MDI child windows. ReprintInvoices is the involved path. It first asks the database whether
' any invoice dataset needs an HTML message, and that one flag picks either the DX report engine
' or the ActiveReports engine for the whole run. It then fetches reprint data for each dataset,
' pairing it by index with a department ID, and joins every dataset's output into one preview
' window. Most methods send exceptions to ErrorHandler, so a Boolean function that fails returns
' its default False.
Imports TELLERA.Common.Globals.Variables

Partial Public Class frmBase
    Inherits Common.BaseObjects.BaseForm

    Public Overrides Sub ReprintInvoices(ByVal gdstDataSets As System.Collections.Generic.List(Of System.Data.DataSet), ByVal gintDepartments As System.Collections.Generic.List(Of Integer), ByVal blnRepeatHeader As Boolean, ByVal blnShowTransactions As Boolean, ByVal intFormat As Common.Constants.InvoiceReprintFormat)

        ' Passes an empty email address and reservation ID 0 to the full overload, so only the
        ' reprint options differ between the two.
        ReprintInvoices(gdstDataSets, gintDepartments, blnRepeatHeader, blnShowTransactions, intFormat, String.Empty, 0)

    End Sub

    ''' <summary>
    ''' Builds one combined invoice preview from several invoice datasets. gdstDataSets and
    ''' gintDepartments are read in step by index, so gintDepartments needs at least as many entries
    ''' as there are datasets. If it has fewer, the index throws, ErrorHandler reports it, and no
    ''' preview opens. The first dataset's report becomes the preview, and later datasets are added
    ''' to it either as pages (DX) or as merged reports (ActiveReports).
    ''' </summary>
    Public Overrides Sub ReprintInvoices(ByVal gdstDataSets As System.Collections.Generic.List(Of System.Data.DataSet), ByVal gintDepartments As System.Collections.Generic.List(Of Integer), ByVal blnRepeatHeader As Boolean, ByVal blnShowTransactions As Boolean, ByVal intFormat As Common.Constants.InvoiceReprintFormat, ByVal strEmailAddress As String, ByVal intReservationID As Integer)

        Dim rptInvoicesPreview As Reservations.rptConfirmation
        Dim rptInvoicesRAM As Reservations.rptConfirmation
        Dim lstReports As List(Of DataDynamics.ActiveReports.ActiveReport)
        Dim rptDXInvoicesPreview As Reservations.rptDXConfirmation
        Dim rptDXInvoicesRAM As Reservations.rptDXConfirmation

        Dim i As Integer = 0
        Dim dcmAccess As Common.DataAccessComponent = Nothing
        Dim colParams As SqlClient.SqlParameterCollection
        Dim dstInvoice As DataSet
        Dim drdIVMessage As DataTableReader = Nothing
        Dim blnInvoiceMessage As Boolean
        Dim arlHeaderFields As ArrayList
        Dim dtrHeaderFields As DataRow
        Dim dstData As DataSet
        Dim dvwDetail As DataView
        Dim dvwHeader As DataView
        Dim dvwDepartmentHeader As DataView
        Dim dvwTransactions As DataView

        Try

            Me.Cursor = Cursors.WaitCursor

            rptInvoicesPreview = Nothing
            rptInvoicesRAM = Nothing
            lstReports = New List(Of DataDynamics.ActiveReports.ActiveReport)
            rptDXInvoicesPreview = Nothing
            rptDXInvoicesRAM = Nothing

            dcmAccess = New Common.DataAccessComponent()
            colParams = dcmAccess.ParameterCollection()

            ' First pass, which only decides the report engine. It stops at the first dataset
            ' whose MessageHTML value converts to True, so a single such dataset switches every
            ' dataset to the DX path.
            For Each dstInvoice In gdstDataSets

                colParams.Clear()
                colParams.Add("@InvoiceList", SqlDbType.Xml).Value = dstInvoice.GetXml

                drdIVMessage = dcmAccess.ExecuteReader("tellera_BIL_Invoices_MessageHTML", colParams)
                ' If the procedure returns no row, the flag keeps its earlier value. That is False
                ' here, because the loop exits as soon as the flag turns True.
                If drdIVMessage.Read Then
                    blnInvoiceMessage = drdIVMessage("MessageHTML")
                End If
                drdIVMessage.Close()

                If blnInvoiceMessage = True Then Exit For

            Next

            ' Second pass, which builds one report per dataset. Fresh views and a fresh header
            ' list are created on each iteration so that a report built earlier keeps its own data
            ' sources.
            For Each dstData In gdstDataSets

                dvwDetail = New DataView()
                dvwHeader = New DataView()
                dvwDepartmentHeader = New DataView()
                dvwTransactions = New DataView()
                arlHeaderFields = New ArrayList()

                colParams.Clear()
                colParams.Add("@InvoiceList", SqlDbType.Xml).Value = dstData.GetXml
                colParams.Add("@DepartmentID", SqlDbType.Int).Value = gintDepartments(i)

                ' Result tables are read by position: 0 detail, 1 invoice header, 2 department
                ' header, 3 header field IDs, 4 transactions. The procedure's result-set order
                ' must match these indexes.
                dstInvoice = dcmAccess.RetrieveDataset("tellera_BIL_Invoices_Reprint", colParams)

                dvwDetail.Table = dstInvoice.Tables(0)
                dvwDetail.Sort = "ReservationID, Sequence"

                Reservations.Functions.PrepareConfirmationDetail(dvwDetail, True)

                dvwHeader.Table = dstInvoice.Tables(1)
                ' The sort of the header view sets the invoice order in the output. DESC on Paid
                ' puts the higher Paid values first. A format with no Case here leaves the header
                ' rows in the order the procedure returned them.
                Select Case intFormat
                    Case Common.Constants.InvoiceReprintFormat.BookingInvoiceNumberEvent
                        dvwHeader.Sort = "ReservationID"
                    Case Common.Constants.InvoiceReprintFormat.PaidBookingInvoiceNumberEvent
                        dvwHeader.Sort = "Paid, ReservationID"
                    Case Common.Constants.InvoiceReprintFormat.UnpaidBookingInvoiceNumberEvent
                        dvwHeader.Sort = "Paid DESC, ReservationID"
                    Case Common.Constants.InvoiceReprintFormat.UnpaidBookingInvoiceNumber
                        dvwHeader.Sort = "InvoicePrefix, InvoiceSort"
                    Case Common.Constants.InvoiceReprintFormat.UnpaidAndPaidBookingInvoiceNumber
                        dvwHeader.Sort = "Paid, InvoicePrefix, InvoiceSort"
                    Case Common.Constants.InvoiceReprintFormat.PaidAndUnpaidBookingInvoiceNumber
                        dvwHeader.Sort = "Paid DESC, InvoicePrefix, InvoiceSort"
                End Select

                dvwDepartmentHeader.Table = dstInvoice.Tables(2)

                ' Each FieldID is cast to DepartmentHeaderField, so the stored values must match
                ' that enum's members.
                For Each dtrHeaderFields In dstInvoice.Tables(3).Rows
                    arlHeaderFields.Add(CType(dtrHeaderFields("FieldID"), Common.Constants.DepartmentHeaderField))
                Next

                dvwTransactions.Table = dstInvoice.Tables(4)

                If blnInvoiceMessage = True Then

                    ' Collects the distinct TransactionIDs in header sort order for the DX report.
                    ' For example, header rows with IDs 5, 5, 7 give [5, 7], because the Contains
                    ' check drops repeats.
                    Dim lstInvoicesPerDataset = New List(Of Integer)()

                    For Each drwView As DataRowView In dvwHeader

                        If Not lstInvoicesPerDataset.Contains(CInt(drwView("TransactionID"))) Then
                            lstInvoicesPerDataset.Add(drwView("TransactionID"))
                        End If

                    Next

                    ' The first dataset produces the preview report, and only that report receives
                    ' the email address and reservation ID. Each later dataset's report has its
                    ' pages appended to the preview, so everything appears in a single document.
                    If rptDXInvoicesPreview Is Nothing Then
                        rptDXInvoicesPreview = CType(Reservations.Functions.GetDXConfirmationReport(Nothing, lstInvoicesPerDataset, dvwHeader, dvwDepartmentHeader, dvwDetail, dvwTransactions, arlHeaderFields, False, "Invoice", True, True, blnRepeatHeader, blnShowTransactions), Reservations.rptDXConfirmation)
                        rptDXInvoicesPreview.EmailAddress = strEmailAddress
                        rptDXInvoicesPreview.ReservationID = intReservationID
                    Else
                        rptDXInvoicesRAM = CType(Reservations.Functions.GetDXConfirmationReport(Nothing, lstInvoicesPerDataset, dvwHeader, dvwDepartmentHeader, dvwDetail, dvwTransactions, arlHeaderFields, False, "Invoice", True, True, blnRepeatHeader, blnShowTransactions), Reservations.rptDXConfirmation)
                        rptDXInvoicesPreview.Pages.AddRange(rptDXInvoicesRAM.Pages)
                    End If

                Else

                    ' ActiveReports path. The first dataset's report is the one passed to the
                    ' preview form. Later reports go into lstReports and are handed over as
                    ' MergeReports. As with the DX path, only the first report gets the email
                    ' address and reservation ID.
                    If rptInvoicesPreview Is Nothing Then

                        rptInvoicesPreview = New Reservations.rptConfirmation()
                        rptInvoicesPreview.DataSource = dvwHeader

                        rptInvoicesPreview.ReportName = "Invoice"
                        rptInvoicesPreview.ReportTitle = "Invoice"
                        rptInvoicesPreview.Invoice = True
                        rptInvoicesPreview.InvoiceReprint = True
                        rptInvoicesPreview.SubReportData = dvwDetail
                        rptInvoicesPreview.DepartmentData = dvwDepartmentHeader
                        rptInvoicesPreview.Transactions = dvwTransactions
                        rptInvoicesPreview.ShowTransactions = blnShowTransactions
                        rptInvoicesPreview.HeaderFields = arlHeaderFields
                        rptInvoicesPreview.RepeatHeader = blnRepeatHeader
                        rptInvoicesPreview.EmailAddress = strEmailAddress
                        rptInvoicesPreview.ReservationID = intReservationID

                        Dim margins As DataDynamics.ActiveReports.Document.Margins

                        ' The page setup follows the user's paper size. A4 uses 0.25 on all four
                        ' margins. Any other setting falls to Letter with margins of 0.5, 0.25,
                        ' 0.4, 0.25.
                        If TELLERAUser.PaperSize = Common.Constants.PaperSize.A4 Then

                            margins = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)

                            rptInvoicesPreview.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4

                        Else

                            margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)

                            rptInvoicesPreview.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter

                        End If

                        rptInvoicesPreview.PageSettings.Margins = margins

                    Else

                        rptInvoicesRAM = New Reservations.rptConfirmation()
                        rptInvoicesRAM.DataSource = dvwHeader

                        rptInvoicesRAM.ReportName = "Invoice"
                        rptInvoicesRAM.ReportTitle = "Invoice"
                        rptInvoicesRAM.Invoice = True
                        rptInvoicesRAM.InvoiceReprint = True
                        rptInvoicesRAM.SubReportData = dvwDetail
                        rptInvoicesRAM.DepartmentData = dvwDepartmentHeader
                        rptInvoicesRAM.Transactions = dvwTransactions
                        rptInvoicesRAM.ShowTransactions = blnShowTransactions
                        rptInvoicesRAM.HeaderFields = arlHeaderFields
                        rptInvoicesRAM.RepeatHeader = blnRepeatHeader

                        Dim margins As DataDynamics.ActiveReports.Document.Margins

                        ' Same paper and margin rules as the first report, so the merged pages
                        ' share one layout.
                        If TELLERAUser.PaperSize = Common.Constants.PaperSize.A4 Then

                            margins = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)

                            rptInvoicesRAM.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4

                        Else

                            margins = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)

                            rptInvoicesRAM.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Letter

                        End If

                        rptInvoicesRAM.PageSettings.Margins = margins

                        lstReports.Add(rptInvoicesRAM)

                    End If

                End If

                ' Advances the department index in step with the dataset loop. It is incremented
                ' on every dataset, on both report paths.
                i += 1

            Next

            ' Setting the component to Nothing after disposing it keeps the Finally block from
            ' disposing it a second time.
            dcmAccess.Dispose()
            dcmAccess = Nothing
            colParams = Nothing

            ' Opens the preview on the same engine that the first pass chose. The DX preview is
            ' parented to Common.DataAccessComponent.BaseForm, while the ActiveReports preview is
            ' parented to this form.
            If blnInvoiceMessage = True Then
                Dim frmReport As New Reservations.frmDXConfirmationPreview(rptDXInvoicesPreview, "Invoice")
                frmReport.MdiParent = Common.DataAccessComponent.BaseForm
                frmReport.Show()
            Else
                Dim frmReport As New Common.BaseObjects.ReportPreviewForm(rptInvoicesPreview)
                frmReport.MdiParent = Me
                frmReport.MergeReports = lstReports
                frmReport.Show()
            End If

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

            ' Covers an exception raised after ExecuteReader but before the loop's own Close, so
            ' the reader is still closed.
            If drdIVMessage IsNot Nothing Then drdIVMessage.Close()
            If dcmAccess IsNot Nothing Then dcmAccess.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Sends the whole invoice dataset as XML, together with the current user's name, to a single
    ''' void procedure. It returns True only if the call completes. On an exception it reports the
    ''' error and returns False.
    ''' </summary>
    Public Overrides Function VoidInvoices(ByVal dstInvoices As DataSet, ByVal intDepartmentID As Integer) As Boolean

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim dcmAccess As New Common.DataAccessComponent()
            Dim colParams As SqlClient.SqlParameterCollection = dcmAccess.ParameterCollection()

            colParams.Add("@InvoiceList", SqlDbType.Xml).Value = dstInvoices.GetXml
            colParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            dcmAccess.Execute("tellera_BIL_VoidInvoices", colParams)

            dcmAccess.Dispose()
            colParams = Nothing

            VoidInvoices = True

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Loads the payment with alerts turned off and edits it in a modal dialog owned by this form.
    ''' It returns True only when the dialog closes with OK, and False on cancel or error.
    ''' </summary>
    Public Overrides Function EditPayment(ByVal intTransactionID As Integer) As Boolean

        Try

            Dim blnEdited As Boolean

            Dim objPayment As New Billing.PaymentEntry()

            objPayment.Load(intTransactionID)

            objPayment.DisableAlerts = True

            Dim frmEditPayment As New Billing.frmPaymentEntryEdit(objPayment)

            If frmEditPayment.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                blnEdited = True
            End If

            frmEditPayment.Dispose()

            Return blnEdited

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Function

    ''' <summary>
    ''' Voids a payment and returns the result of PaymentEntry.Save. For receipts, the linked
    ''' bookings are loaded first and each one is flagged Void and Edited. Other transaction types
    ''' are saved with only the void flag and comment set. An exception is reported and returns
    ''' False.
    ''' </summary>
    Public Overrides Function VoidPayment(ByVal intTransactionID As Integer, ByVal strVoidReason As String) As Boolean

        Try

            Dim objPayment As New Billing.PaymentEntry()
            Dim dcmAccess As New Common.DataAccessComponent()
            Dim colParams As SqlClient.SqlParameterCollection = dcmAccess.ParameterCollection()

            objPayment.Load(intTransactionID)

            If objPayment.TransactionType = Common.Constants.TransactionType.Receipt Then

                colParams.Add("@TransactionID", SqlDbType.Int).Value = intTransactionID
                objPayment.Bookings = dcmAccess.Retrieve("tellera_BIL_PaymentEntry_Bookings", colParams)

                For Each drvBooking As DataRowView In objPayment.Bookings
                    drvBooking("Void") = 1
                    drvBooking("Edited") = 1
                Next

                ' Makes the Void and Edited values the rows' current, unchanged state before the
                ' payment is saved.
                objPayment.Bookings.Table.AcceptChanges()

            End If

            dcmAccess.Dispose()

            objPayment.Void = True
            objPayment.VoidComment = strVoidReason

            If objPayment.Save Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Function

    ''' <summary>
    ''' Throws when the session is no longer logged in. There is no handler here, so the exception
    ''' goes to the caller.
    ''' </summary>
    Private Sub CheckTELLERAUserIsLoggedIn()

        If Not TELLERAUser.IsLoggedIn Then
            ' TELLERAException is passed as the inner exception.
            Throw New Exception("You have been logged out by another user.  Please restart TELLERA.", TELLERAException)
        End If

    End Sub

    ''' <summary>
    ''' GetForm is given a new dashboard instance. If it yields Nothing, a new dashboard is created
    ''' and parented to this MDI form; otherwise the returned form is reused. In either case the
    ''' form is shown and brought to the front.
    ''' </summary>
    Private Sub OpenDashboard()

        Try

            Dim frmDashboard As Reservations.frmDashboard = CType(GetForm(New Reservations.frmDashboard), Reservations.frmDashboard)

            If frmDashboard Is Nothing Then
                frmDashboard = New Reservations.frmDashboard()
                frmDashboard.MdiParent = Me
            End If

            frmDashboard.Show()
            frmDashboard.Focus()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same reuse-or-create pattern as OpenDashboard, here for the check-in status window.
    ''' </summary>
    Private Sub OpenCheckInStatus()

        Try

            Dim frmCheckInStatus As Reservations.frmCheckInStatus = CType(GetForm(New Reservations.frmCheckInStatus), Reservations.frmCheckInStatus)

            If frmCheckInStatus Is Nothing Then
                frmCheckInStatus = New Reservations.frmCheckInStatus()
                frmCheckInStatus.MdiParent = Me
            End If

            frmCheckInStatus.Show()
            frmCheckInStatus.Focus()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same reuse-or-create pattern as OpenDashboard, here for the booking check-in
    ''' window.
    ''' </summary>
    Private Sub OpenBookingCheckIn()

        Try

            Dim frmBookingCheckIn As Reservations.frmBookingCheckIn = CType(GetForm(New Reservations.frmBookingCheckIn), Reservations.frmBookingCheckIn)

            If frmBookingCheckIn Is Nothing Then
                frmBookingCheckIn = New Reservations.frmBookingCheckIn()
                frmBookingCheckIn.MdiParent = Me
            End If

            frmBookingCheckIn.Show()
            frmBookingCheckIn.Focus()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a new, non-modal group browser as an MDI child. Unlike the GetGroup picker, it is
    ''' constructed with True.
    ''' </summary>
    Private Sub OpenHotelingWizard()

        Try

            ' The wait cursor is set through Cursor.Current, and the Finally block resets this
            ' form's Cursor property.
            Cursor.Current = Cursors.WaitCursor

            Dim frmBrowseGroups As New Reservations.frmGroupBrowse(True)

            frmBrowseGroups.MdiParent = Me
            frmBrowseGroups.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Public Overrides Function GetGroup(ByRef intGroupID As Integer, ByRef strGroupName As String) As Boolean

        Return Me.GetGroup(intGroupID, strGroupName, False)

    End Function

    ''' <summary>
    ''' Picks a group through a modal browser. Any result other than Cancel counts as a selection.
    ''' The ByRef group ID and name are written only in that case, so a cancel or an error leaves
    ''' the caller's values as they were. The browser is disposed in Finally on every path.
    ''' </summary>
    Public Overrides Function GetGroup(ByRef intGroupID As Integer, ByRef strGroupName As String, ByVal blnAllowBadGroupSelection As Boolean) As Boolean

        Dim frmGroupBrowse As New Reservations.frmGroupBrowse() With {.AllowBadGroupSelection = blnAllowBadGroupSelection}

        Try

            Me.AddOwnedForm(frmGroupBrowse)

            If frmGroupBrowse.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then

                intGroupID = frmGroupBrowse.GroupID
                strGroupName = frmGroupBrowse.GroupName

                Return True

            Else

                Return False

            End If

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        Finally

            If Not frmGroupBrowse Is Nothing Then
                frmGroupBrowse.Dispose()
                frmGroupBrowse = Nothing
            End If

        End Try

    End Function

    ''' <summary>
    ''' Opens the confirmation form in settings-only mode for one parent record. The date range runs
    ''' from GetTodayOffSet to 1439 minutes later, which is one minute short of a full day.
    ''' </summary>
    Public Overrides Sub SetConfirmation(ByVal intParentID As Integer, ByVal intParentType As Common.Constants.ParentType, ByVal strParentDescription As String)
        Try

            Dim objConfirmation As Reservations.Confirmation = New Reservations.Confirmation(1, Common.Functions.GetTodayOffSet, Common.Functions.GetTodayOffSet.AddMinutes(1439), False, True, intParentID, intParentType)
            objConfirmation.ParentDescription = strParentDescription
            objConfirmation.SettingsOnly = True
            objConfirmation.HideCopiesToPrint = True

            Cursor.Current = Cursors.WaitCursor

            objConfirmation.ShowForm(Me)

        Catch ex As Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Pushes changed bookings to PAM for each selected grid row. The caller's results view is
    ''' filtered to the row with the matching ID that has Changed set and a PAMID. When the method
    ''' returns, that view still carries the last filter applied here.
    ''' </summary>
    Public Overrides Sub UpdatePAM(ByVal dgvBookings As Common.Controls.DataGridView, ByVal dvwResults As DataView)

        With dgvBookings

            Try

                Dim objWebUser As Configuration.WebUser = Nothing
                Dim objUpdate As Reservations.PAMUpdate = Nothing
                Dim lstUpdatedBookings As List(Of Date) = New List(Of Date)()

                For Each dgrSelectedBooking As DataGridViewRow In .SelectedRows

                    dvwResults.RowFilter = "ID = " & dgrSelectedBooking.Cells("ID").Value & " AND Changed <> 0 AND PAMID Is Not Null"

                    ' A count of zero means the booking is unchanged or has no PAM entry, so that
                    ' selected row is skipped.
                    If dvwResults.Count Then

                        Dim drvResults As DataRowView = dvwResults(0)

                        ' The web user is loaded once, from the first matching booking, and its
                        ' email address and custom PAM path are reused for every later booking in
                        ' the selection.
                        If objWebUser Is Nothing Then
                            objWebUser = New Configuration.WebUser()
                            objWebUser.Load(drvResults("WebUserID"))
                        End If

                        objUpdate = New Reservations.PAMUpdate
                        objUpdate.EmailAddress = objWebUser.EmailAddress
                        objUpdate.CustomPAMPath = objWebUser.CustomPAMPath
                        objUpdate.PAMID = drvResults("PAMID")
                        objUpdate.CalendarUID = drvResults("CalendarUID")
                        objUpdate.ReservationID = drvResults("ReservationID")

                        ' For multi-location bookings, a last-booking ID of 0 builds the room from
                        ' all of the booking's locations. Otherwise the last booking is loaded and
                        ' its room is used. In both branches, a temporary room description, when
                        ' present, replaces both the room code and the description.
                        If drvResults("MultiLocationPAM") <> 0 Then
                            If drvResults("MultiLocationPAMLastBookingID") = 0 Then
                                objUpdate.Room = Reservations.Functions.GetPAMLocations(drvResults("ID"))
                            Else
                                Dim objBooking As Reservations.Booking = New Reservations.Booking()
                                objBooking.Load(drvResults("MultiLocationPAMLastBookingID"))
                                If objBooking.TempRoomDescription <> String.Empty Then
                                    objUpdate.Room = Common.Globals.Functions.PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.TempRoomDescription, objBooking.TempRoomDescription)
                                Else
                                    objUpdate.Room = Common.Globals.Functions.PAMRoom(objBooking.Building, objBooking.BuildingCode, objBooking.RoomCode, objBooking.Room)
                                End If
                            End If

                        Else

                            ' Nz turns a null TempRoomDescription into an empty string, so a null
                            ' value falls through to the regular room code and description.
                            If Common.Globals.Functions.Nz(drvResults("TempRoomDescription"), String.Empty) <> String.Empty Then
                                objUpdate.Room = Common.Globals.Functions.PAMRoom(drvResults("Building"), drvResults("BuildingCode"), drvResults("TempRoomDescription"), drvResults("TempRoomDescription"))
                            Else
                                objUpdate.Room = Common.Globals.Functions.PAMRoom(drvResults("Building"), drvResults("BuildingCode"), drvResults("RoomCode"), drvResults("RoomDescription"))
                            End If
                        End If

                        objUpdate.StartDateTime = drvResults("TimeEventStart")
                        objUpdate.EndDateTime = drvResults("TimeEventEnd")

                        ' The original GMT start is set to the same value as the new GMT start.
                        objUpdate.OriginalGMTStartDateTime = drvResults("TimeEventStartGMT")
                        objUpdate.GMTStartDateTime = drvResults("TimeEventStartGMT")
                        objUpdate.GMTEndDateTime = drvResults("TimeEventEndGMT")

                        ' Post-change multi-location bookings are always sent, with Update(False,
                        ' True). All other bookings are sent once per distinct GMT start. For
                        ' example, two selected bookings that both start at the same GMT time send
                        ' only the first with Update(True, False).
                        If drvResults("PostChangeMultiLocationPAM") <> 0 Then
                            objUpdate.Update(False, True)
                        Else
                            If Not lstUpdatedBookings.Contains(drvResults("TimeEventStartGMT")) Then
                                objUpdate.Update(True, False)
                                lstUpdatedBookings.Add(drvResults("TimeEventStartGMT"))
                            End If
                        End If

                    End If

                Next

            Catch ex As Exception

                Common.Globals.Functions.ErrorHandler(ex)

            End Try

        End With

    End Sub

    ''' <summary>
    ''' Shows the email-bookings dialog modally for the given booking IDs and disposes it after it
    ''' closes.
    ''' </summary>
    Public Overrides Sub EmailBookings(ByVal gintBookingIDs As System.Collections.Generic.List(Of Integer))

        Dim frmEmailBookings As Reservations.frmEmailBookings

        Try

            frmEmailBookings = New Reservations.frmEmailBookings()
            frmEmailBookings.BookingIDs = gintBookingIDs
            frmEmailBookings.ShowDialog(Me)
            frmEmailBookings.Dispose()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens a non-modal analysis window as an MDI child, set up from a report setup.
    ''' </summary>
    Public Overrides Sub AnalyzeData(ByVal dvw As System.Data.DataView, ByVal objReportSetup As Common.BaseObjects.ReportSetup)

        Try
            Dim frmAnalyze As New Reservations.frmAnalyze(dvw, objReportSetup)
            frmAnalyze.MdiParent = Me
            frmAnalyze.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Same as the other overload, but the analysis window is set up from DX grid settings instead.
    ''' </summary>
    Public Overrides Sub AnalyzeData(ByVal dvw As System.Data.DataView, ByVal objAnalysisSettings As Common.BaseObjects.DXGridSettings)

        Try
            Dim frmAnalyze As New Reservations.frmAnalyze(dvw, objAnalysisSettings)
            frmAnalyze.MdiParent = Me
            frmAnalyze.Show()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Returns the preference view of the loaded course dates. On an error it reports the error and
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function GetCourseDatesPreferences(ByVal intCourseDatesID As Integer) As System.Data.DataView

        Try
            Dim objCourseDates As New Campus.CourseDates()
            objCourseDates.Load(intCourseDatesID)
            Return objCourseDates.Preferences
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Loads the course dates with a second argument of 0 and copies the domain and permission
    ''' flags from the parent course before editing. It uses scenario 0 and the SIS title. The
    ''' dialog is owned by this form's MDI parent. It returns True only on OK, and False on cancel
    ''' or error.
    ''' </summary>
    Public Overrides Function EditCourseDates(ByVal intCourseDatesID As Integer) As Boolean

        Try
            Dim objCourseDates As New Campus.CourseDates()
            Dim objCourse As New Campus.Course()
            Dim blnEdited As Boolean
            objCourseDates.Load(intCourseDatesID, 0)
            objCourse.Load(objCourseDates.CourseID)
            objCourseDates.DomainID = objCourse.DomainID
            objCourseDates.DefineEditCourses = objCourse.DefineEditCourses
            objCourseDates.SetCoursePreferences = objCourse.SetCoursePreferences
            Dim dlgEditCourseDates As New Campus.frmCourseDatesEdit(objCourseDates) With {.ScenarioID = 0, .Scenario = TELLERASettings.SISTitle}

            If dlgEditCourseDates.ShowDialog(MyBase.MdiParent) = Windows.Forms.DialogResult.OK Then blnEdited = True

            dlgEditCourseDates.Dispose()

            Return blnEdited

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Function

End Class
