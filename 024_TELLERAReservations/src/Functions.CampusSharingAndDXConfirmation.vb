' Handles campus course Share Space actions (share, unshare, change parent) and builds DevExpress
' confirmation or invoice reports. Share and unshare gather course IDs from a grid or a selector
' form and confirm with the user. They then send the IDs as XML to a stored procedure. For
' published courses they unpublish and republish the first course's dates through UnpublishCourse
' and RepublishCourseDates. Change-parent opens a form and republishes the course when that form
' returns OK. The report overloads all lead to one builder that renders one rptDXConfirmation per
' reservation or transaction and appends each later report's pages onto the first.
Imports System.Text
Imports System.Xml
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Reports

Partial Public Class Functions

    ''' <summary>
    ''' Adds IDs chosen in the cross-domain selector straight into the caller's gintCourses and
    ''' gintParents lists, without duplicates, then requires at most one parent and at least two
    ''' courses. Returns False when the user cancels the selector or declines the final prompt, and
    ''' True after the share runs. Validation failures throw with TELLERAException as the inner
    ''' exception, as every throw in this file does.
    ''' </summary>
    Private Shared Function CampusShareSpace(ByVal intDomainTermID As Integer, _
                           ByVal intDomainID As Integer, _
                           ByVal intTermID As Integer, _
                           ByVal blnPublished As Boolean, _
                           ByVal gintCourses As List(Of Integer), _
                           ByVal gintParents As List(Of Integer)) As Boolean

        ' Starts False, so answering No to the cross-domain question skips the selector and
        ' continues with the lists exactly as passed in.
        Dim blnCancel As Boolean
        Dim strMessage As String = String.Empty

        ' The cross-domain selector is offered only when the setting and the user's
        ' CrossListCrossDomains access both allow it; otherwise control goes straight to
        ' validation.
        If TELLERASettings.CampusAllowCrossDomainCrossListings AndAlso _
           TELLERAUser.SecurityAccess(SecurityProcess.CrossListCrossDomains) Then
            If MessageBox.Show("Do you want to Share Space with Courses in a different " & _
                               TELLERASettings.DomainTitleSingular & "?", _
                               "Share Space Across " & _
                               TELLERASettings.DomainTitleSingular, _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question, _
                               MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                Dim frm As New frmCourseSharesSpaceSelector(intDomainTermID, intDomainID, intTermID)

                frm.AllowMultiSelect = True

                If frm.ShowDialog(Common.DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then
                    For Each clsCourse As frmCourseSharesSpaceSelector.SharesSpaceCourse In frm.Courses
                        ' CrossListParentID is tested as a Boolean, so any nonzero value rejects
                        ' the whole selection. The form is disposed here because the throw skips
                        ' the Dispose further down.
                        If clsCourse.CrossListParentID Then frm.Dispose() : Throw New Exception("One or more selected Courses already Share Space.", TELLERAException)

                        ' Example: the caller passes courses {10, 11} and parents {10}, and the
                        ' selector adds course 12 flagged Parent. Parents become {10, 12}, so the
                        ' check below throws.
                        If clsCourse.Parent AndAlso Not gintParents.Contains(clsCourse.ID) Then gintParents.Add(clsCourse.ID)

                        If Not gintCourses.Contains(clsCourse.ID) Then gintCourses.Add(clsCourse.ID)
                    Next
                Else    'User clicked Cancel
                    blnCancel = True
                End If

                frm.Dispose()
                frm = Nothing

                If blnCancel Then Return False
            End If
        End If

        If gintParents.Count > 1 Then Throw New Exception("Only one Shared Space parent can be selected.", TELLERAException)

        ' Counted after merging. A single course selected in the grid with nothing added from the
        ' selector fails here.
        If gintCourses.Count <= 1 Then _
            Throw New Exception("At least two or more Courses must be selected in order to Share Space.", TELLERAException)

        If blnPublished Then strMessage = "Selected Courses will be RE-PUBLISHED. "

        If MessageBox.Show(strMessage & "Are you sure you want the selected Courses to Share Space?", _
                            "Share Space", _
                            MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False

        Dim objDA As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection()

        ' The whole ID set goes to the procedure as one XML parameter built by GetIDsXML under the
        ' "Courses" name.
        objParams.Add("@CourseList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(gintCourses, "Courses")

        objDA.Execute("tellera_CAM_ShareSpace", objParams)

        ' Only the first course's dates are unpublished and republished, and here that happens
        ' after the share procedure has run.
        If blnPublished Then
            Dim dvwDates As DataView = UnpublishCourse(intDomainTermID, gintCourses(0))

            RepublishCourseDates(intDomainTermID, dvwDates)
        End If

        objDA.Dispose()
        objParams = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Collects distinct Course ID values from the display text of the selected rows and delegates
    ''' to the list overload. Any exception, including CInt failing on non-numeric text, goes to
    ''' ErrorHandler, and the function then returns its default False.
    ''' </summary>
    Public Shared Function CampusUnshareSpace(ByVal intDomainTermID As Integer, _
                                              ByVal blnPublished As Boolean, _
                                              ByVal gvData As GridView) As Boolean
        Try
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Dim gintCourses As New List(Of Integer)

            For Each intRow As Integer In gvData.GetSelectedRows
                ' Group rows of a grouped grid can be among the selected handles but are not data
                ' rows, so they and invalid handles are skipped.
                If Not gvData.IsGroupRow(intRow) AndAlso gvData.IsValidRowHandle(intRow) Then _
                    If Not gintCourses.Contains(CInt(gvData.GetRowCellDisplayText(intRow, "Course ID"))) Then _
                        gintCourses.Add(CInt(gvData.GetRowCellDisplayText(intRow, "Course ID")))
            Next

            ' If only group rows were selected the list is empty. With blnPublished True, the list
            ' overload then fails reading gintCourses(0), and ErrorHandler reports it.
            Return CampusUnshareSpace(intDomainTermID, blnPublished, gintCourses)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same flow as the GridView overload, reading the raw "Course ID" cell value of each selected
    ''' row instead of display text.
    ''' </summary>
    Public Shared Function CampusUnshareSpace(ByVal intDomainTermID As Integer, _
                                              ByVal blnPublished As Boolean, _
                                              ByVal dgvData As Controls.DataGridView) As Boolean
        Try
            If dgvData.SelectedRows.Count = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            Dim gintCourses As New List(Of Integer)

            For Each objRow As DataGridViewRow In dgvData.SelectedRows
                If Not gintCourses.Contains(CInt(objRow.Cells("Course ID").Value)) Then _
                    gintCourses.Add(CInt(objRow.Cells("Course ID").Value))
            Next

            Return CampusUnshareSpace(intDomainTermID, blnPublished, gintCourses)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Has no handler of its own, so exceptions reach the caller. When blnPublished is True,
    ''' gintCourses must hold at least one ID because its first entry is read.
    ''' </summary>
    Public Shared Function CampusUnshareSpace(ByVal intDomainTermID As Integer, _
                                              ByVal blnPublished As Boolean, _
                                              ByVal gintCourses As List(Of Integer)) As Boolean

        Dim strMessage As String = String.Empty

        If blnPublished Then strMessage = "Selected Courses will be RE-PUBLISHED. "

        If MessageBox.Show(strMessage & "Are you sure you want the selected Courses to NOT Share Space?", _
                    "Do Not Share Space", _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False

        Dim objDA As New DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection()
        Dim dvwDates As DataView = Nothing

        objParams.Add("@CourseList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(gintCourses, "Courses")

        ' Unlike the share path, the dates are captured before the unshare procedure runs, again
        ' from the first ID only.
        If blnPublished Then dvwDates = UnpublishCourse(intDomainTermID, gintCourses(0))

        objDA.Execute("tellera_CAM_UnshareSpace", objParams)

        If blnPublished Then RepublishCourseDates(intDomainTermID, dvwDates)

        objDA.Dispose()
        objParams = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Uses the grid's RowSelected row. The row's "Shares Space" cell must be non-empty after Nz
    ''' with an empty-string default, otherwise a user-facing exception is raised. Exceptions go to
    ''' ErrorHandler and the result is then False.
    ''' </summary>
    Public Shared Function ChangeSharesSpaceParent(ByVal intDomainTermID As Integer, _
                                             ByVal blnPublished As Boolean, _
                                             ByVal dgvData As Controls.DataGridView) As Boolean
        Try
            Dim dgvRow As DataGridViewRow = dgvData.RowSelected

            If dgvRow Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            If Common.Globals.Functions.Nz(dgvRow.Cells("Shares Space").Value, String.Empty) = String.Empty Then _
                Throw New Exception("Selected Course does not Share Space.", TELLERAException)

            Dim intCourseID As Integer = CInt(dgvRow.Cells("Course ID").Value)

            Return ChangeSharesSpaceParent(intDomainTermID, blnPublished, intCourseID)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' The guard only counts selected rows; both the "Shares Space" check and the Course ID come
    ''' from the focused data row.
    ''' </summary>
    Public Shared Function ChangeSharesSpaceParent(ByVal intDomainTermID As Integer, _
                                             ByVal blnPublished As Boolean, _
                                             ByVal gvData As GridView) As Boolean
        Try
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            If Common.Globals.Functions.Nz(gvData.GetFocusedDataRow()("Shares Space"), String.Empty) = String.Empty Then _
                Throw New Exception("Selected Course does not Share Space.", TELLERAException)

            Dim intCourseID As Integer = CInt(gvData.GetFocusedDataRow()("Course ID"))

            Return ChangeSharesSpaceParent(intDomainTermID, blnPublished, intCourseID)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' blnPublished is only handed to the form. This method unpublishes and republishes the course
    ''' whenever the form returns OK, whatever that flag holds, and returns True only in that case.
    ''' The form is disposed on both paths.
    ''' </summary>
    Private Shared Function ChangeSharesSpaceParent(ByVal intDomainTermID As Integer, _
                                             ByVal blnPublished As Boolean, _
                                             ByVal intCourseID As Integer) As Boolean

        Dim frm As New frmSharesSpaceChangeParent(intDomainTermID, blnPublished, intCourseID)
        Dim blnChanged As Boolean

        If frm.ShowDialog(Common.DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then
            Dim dvwDates As DataView = UnpublishCourse(intDomainTermID, intCourseID)

            RepublishCourseDates(intDomainTermID, dvwDates)

            blnChanged = True
        End If

        frm.Dispose()

        Return blnChanged
    End Function

#Region "DevExpress"
    ''' <summary>
    ''' Single-reservation shortcut: no transactions view, and the invoice, reprint, repeat-header
    ''' and show-transactions flags all False.
    ''' </summary>
    Public Overloads Shared Function GetDXConfirmationReport(ByVal intReservationID As Integer, _
                                                    ByVal dvwHeader As DataView, _
                                                    ByVal dvwDepartment As DataView, _
                                                    ByVal dvwDetails As DataView, _
                                                    ByVal aintHeaderFields As ArrayList, _
                                                    ByVal blnSuppressPricing As Boolean, _
                                                    ByVal strConfirmationTitle As String) As XtraReport

        Return GetDXConfirmationReport(intReservationID, dvwHeader, dvwDepartment, dvwDetails, Nothing, aintHeaderFields, blnSuppressPricing, strConfirmationTitle, False, False, False, False)

    End Function

    ''' <summary>
    ''' Passes Nothing for both dates; for DateTime parameters VB turns Nothing into
    ''' DateTime.MinValue.
    ''' </summary>
    Public Overloads Shared Function GetDXConfirmationReport(ByVal gintReservations As List(Of Integer), _
                                                    ByVal gintTransactions As List(Of Integer), _
                                                    ByVal dvwHeader As DataView, _
                                                    ByVal dvwDepartment As DataView, _
                                                    ByVal dvwDetails As DataView, _
                                                    ByVal dvwTransactions As DataView, _
                                                    ByVal aintHeaderFields As ArrayList, _
                                                    ByVal blnSuppressPricing As Boolean, _
                                                    ByVal strConfirmationTitle As String, _
                                                    ByVal blnInvoice As Boolean, _
                                                    ByVal blnInvoiceReprint As Boolean, _
                                                    ByVal blnRepeatHeader As Boolean, _
                                                    ByVal blnShowTransactions As Boolean) As XtraReport

        Return GetDXConfirmationReport(gintReservations, gintTransactions, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, aintHeaderFields, blnSuppressPricing, strConfirmationTitle, blnInvoice, blnInvoiceReprint, blnRepeatHeader, blnShowTransactions, Nothing, Nothing)

    End Function

    Public Overloads Shared Function GetDXConfirmationReport(ByVal intReservationID As Integer, _
                                                    ByVal dvwHeader As DataView, _
                                                    ByVal dvwDepartment As DataView, _
                                                    ByVal dvwDetails As DataView, _
                                                    ByVal dvwTransactions As DataView, _
                                                    ByVal aintHeaderFields As ArrayList, _
                                                    ByVal blnSuppressPricing As Boolean, _
                                                    ByVal strConfirmationTitle As String, _
                                                    ByVal blnInvoice As Boolean, _
                                                    ByVal blnInvoiceReprint As Boolean, _
                                                    ByVal blnRepeatHeader As Boolean, _
                                                    ByVal blnShowTransactions As Boolean) As XtraReport

        Dim gintReservations As New List(Of Integer)

        ' The ID is tested as a Boolean, so only a nonzero ID is added. With 0 the list is empty,
        ' the builder's loop never runs, and the result is Nothing.
        If intReservationID Then gintReservations.Add(intReservationID)

        Return GetDXConfirmationReport(gintReservations, Nothing, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, aintHeaderFields, blnSuppressPricing, strConfirmationTitle, blnInvoice, blnInvoiceReprint, blnRepeatHeader, blnShowTransactions, Nothing, Nothing)

    End Function

    ''' <summary>
    ''' Returns Nothing when the chosen ID list is empty. Leaves dvwHeader.RowFilter set to the last
    ''' ID processed, so the caller's view stays filtered.
    ''' </summary>
    Public Overloads Shared Function GetDXConfirmationReport(ByVal gintReservations As List(Of Integer), _
                                                    ByVal gintTransactions As List(Of Integer), _
                                                    ByVal dvwHeader As DataView, _
                                                    ByVal dvwDepartment As DataView, _
                                                    ByVal dvwDetails As DataView, _
                                                    ByVal dvwTransactions As DataView, _
                                                    ByVal aintHeaderFields As ArrayList, _
                                                    ByVal blnSuppressPricing As Boolean, _
                                                    ByVal strConfirmationTitle As String, _
                                                    ByVal blnInvoice As Boolean, _
                                                    ByVal blnInvoiceReprint As Boolean, _
                                                    ByVal blnRepeatHeader As Boolean, _
                                                    ByVal blnShowTransactions As Boolean, _
                                                    ByVal dteInvoiceDate As DateTime, _
                                                    ByVal dteDueDate As DateTime) As XtraReport

        Dim rptDX As rptDXConfirmation = Nothing
        Dim rptDX2 As rptDXConfirmation = Nothing
        Dim strText As StringBuilder

        ' The transactions list picks the mode: Nothing means one report per reservation, and any
        ' list means one per transaction, with gintReservations ignored.
        If gintTransactions Is Nothing Then
            For Each intReservationID In gintReservations
                ' The header view is narrowed to the current reservation before binding, because
                ' SetDevExpressReportDetails binds this view and reads its first row.
                dvwHeader.RowFilter = "ReservationID = " & intReservationID
                ' A fresh builder is needed each pass because GetDetailsHTML appends into it.
                strText = New StringBuilder

                ' The first ID's report becomes the host that is returned; every later ID is
                ' rendered into rptDX2.
                If rptDX Is Nothing Then
                    rptDX = New rptDXConfirmation
                    rptDX.Invoice = blnInvoice
                    rptDX.InvoiceReprint = blnInvoiceReprint
                    rptDX.RepeatHeader = blnRepeatHeader

                    SetDevExpressReportDetails(rptDX, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, _
                                               aintHeaderFields, intReservationID, 0, strText, _
                                               blnSuppressPricing, strConfirmationTitle, _
                                               blnInvoice, blnShowTransactions, dteInvoiceDate, dteDueDate)

                    ' CreateDocument renders the pages now, while this pass's filter is in place;
                    ' pages must exist before they can be copied onto the host.
                    rptDX.CreateDocument()
                    rptDX.PrintingSystem.ContinuousPageNumbering = False
                Else
                    rptDX2 = New rptDXConfirmation
                    rptDX2.Invoice = blnInvoice
                    rptDX2.InvoiceReprint = blnInvoiceReprint
                    rptDX2.RepeatHeader = blnRepeatHeader

                    SetDevExpressReportDetails(rptDX2, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, _
                                               aintHeaderFields, intReservationID, 0, strText, _
                                               blnSuppressPricing, strConfirmationTitle, _
                                               blnInvoice, blnShowTransactions, dteInvoiceDate, dteDueDate)

                    rptDX2.CreateDocument()
                    rptDX2.PrintingSystem.ContinuousPageNumbering = False
                End If

                ' Example with reservations {5, 8, 9}: pass 1 renders 5 into rptDX while rptDX2 is
                ' still Nothing, so nothing is appended. Passes 2 and 3 each append the pages of 8
                ' and then 9, giving one report in that order.
                If rptDX2 IsNot Nothing Then rptDX.Pages.AddRange(rptDX2.Pages)
            Next
        Else
            For Each intTransactionID In gintTransactions
                dvwHeader.RowFilter = "TransactionID = " & intTransactionID

                ' Declared without an initializer inside the loop, so VB keeps its value from the
                ' previous pass. A transaction with no header rows reuses the prior transaction's
                ' Void flag, or False on the first pass.
                Dim blnVoid As Boolean

                ' The Void flag comes from the first header row of this transaction and marks the
                ' report as voided.
                If dvwHeader.Count > 0 Then blnVoid = CBool(dvwHeader(0)("Void"))

                strText = New StringBuilder

                If rptDX Is Nothing Then
                    rptDX = New rptDXConfirmation
                    rptDX.Invoice = blnInvoice
                    rptDX.InvoiceReprint = blnInvoiceReprint
                    rptDX.RepeatHeader = blnRepeatHeader
                    rptDX.Voided = blnVoid

                    SetDevExpressReportDetails(rptDX, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, _
                                               aintHeaderFields, 0, intTransactionID, strText, _
                                               blnSuppressPricing, strConfirmationTitle, _
                                               blnInvoice, blnShowTransactions, dteInvoiceDate, dteDueDate)

                    rptDX.CreateDocument()
                    rptDX.PrintingSystem.ContinuousPageNumbering = False
                Else
                    rptDX2 = New rptDXConfirmation
                    rptDX2.Invoice = blnInvoice
                    rptDX2.InvoiceReprint = blnInvoiceReprint
                    rptDX2.RepeatHeader = blnRepeatHeader
                    rptDX2.Voided = blnVoid

                    SetDevExpressReportDetails(rptDX2, dvwHeader, dvwDepartment, dvwDetails, dvwTransactions, _
                                               aintHeaderFields, 0, intTransactionID, strText, _
                                               blnSuppressPricing, strConfirmationTitle, _
                                               blnInvoice, blnShowTransactions, dteInvoiceDate, dteDueDate)

                    rptDX2.CreateDocument()
                    rptDX2.PrintingSystem.ContinuousPageNumbering = False
                End If

                If rptDX2 IsNot Nothing Then rptDX.Pages.AddRange(rptDX2.Pages)
            Next
        End If

        Return rptDX
    End Function

    ''' <summary>
    ''' Binds one report to data the caller has already filtered and sets its display properties.
    ''' The caller must set Invoice, InvoiceReprint and RepeatHeader before this call and call
    ''' CreateDocument after it. dvwDepartment needs at least one row. In invoice mode with
    ''' transactions shown, dvwReportData also needs at least one row because row 0 supplies the
    ''' invoice number.
    ''' </summary>
    Private Shared Sub SetDevExpressReportDetails(ByVal rpt As rptDXConfirmation, _
                                                  ByVal dvwReportData As DataView, _
                                                  ByVal dvwDepartment As DataView, _
                                                  ByVal dvwDetails As DataView, _
                                                  ByVal dvwTransactions As DataView, _
                                                  ByVal aintHeaderFields As ArrayList, _
                                                  ByVal intResID As Integer, _
                                                  ByVal intTransactionID As Integer, _
                                                  ByVal strText As StringBuilder, _
                                                  ByVal blnSuppressPricing As Boolean, _
                                                  ByVal strConfirmationTitle As String, _
                                                  ByVal blnInvoice As Boolean, _
                                                  ByVal blnShowTransactions As Boolean, _
                                                  ByVal dteInvoiceDate As DateTime, _
                                                  ByVal dteDueDate As DateTime)

        'Bind header
        rpt.DataSource = dvwReportData

        'Bind department
        rpt.subDepartment.ReportSource = New rptDXConfirmationDepartment(dvwDepartment)

        'Bind group
        rpt.subReportGroupHeading.ReportSource = New rptDXConfirmationGroupHeader(dvwReportData)

        If blnInvoice Then
            rpt.subReportHeading.ReportSource = New rptDXConfirmationInvoiceHeader With {
                .DataSource = dvwReportData,
                .HeaderFields = aintHeaderFields,
                .InvoiceDate = dteInvoiceDate,
                .DueDate = dteDueDate
            }

            If blnShowTransactions AndAlso dvwTransactions IsNot Nothing Then
                ' Narrows the shared transactions view to this header's invoice number and leaves
                ' that filter in place after returning.
                dvwTransactions.RowFilter = "InvoiceNo = '" & dvwReportData(0)("InvoiceNo") & "'"
                ' The transactions subreport source is assigned only when matching rows exist; the
                ' currency symbol and its placement come from the first matching row.
                If dvwTransactions.Count > 0 Then
                    Dim strSymbol As String = CStr(dvwTransactions(0)("Symbol"))
                    Dim blnTrailingSymbol As Boolean = CBool(dvwTransactions(0)("TrailingSymbol"))

                    rpt.subTransactions.ReportSource = New rptDXConfirmationTransactions With {
                        .DataSource = dvwTransactions,
                        .CurrencySymbol = strSymbol,
                        .TrailingSymbol = blnTrailingSymbol
                    }
                End If
            End If
        Else
            rpt.subReportHeading.ReportSource = New rptDXConfirmationHeader With {
                .DataSource = dvwReportData,
                .HeaderFields = aintHeaderFields
            }
        End If

        ' Takes the first row of the department view as passed. It is not filtered per reservation
        ' or transaction here.
        rpt.Department = dvwDepartment(0)("Department")
        rpt.ConfirmationTitle = strConfirmationTitle
        rpt.ShowReservationStatus = aintHeaderFields.Contains(DepartmentHeaderField.ReservationStatus)
        ' Next, GetDetailsHTML appends the detail markup into strText for either the reservation
        ' ID or the transaction ID, the other being 0 by mode, and the text is copied into
        ' DetailHTML.
        rpt.SuppressPricing = blnSuppressPricing

        'Bind detail
        GetDetailsHTML(strText, intResID, intTransactionID, dvwDetails, blnSuppressPricing, False, False, True)
        'Set the detail HTML
        rpt.DetailHTML = strText.ToString
    End Sub
#End Region

End Class
