' A DevExpress grid form that shows rows of an analysis and lets the user drill down from them. In
' summary mode (blnDetails False), a double-click or the Details button builds a BrowseFilter from
' the analysis settings and the focused row. It runs that filter's SQL and opens a second instance
' of this form in detail mode over the result. In detail mode, the same actions ask the MDI parent
' for a navigator on the row's reservation, booking or service order. Every constructor funnels
' into the four-argument one, which only stores its values; FillForm applies them on Load.
Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmAnalyze
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' The rows bound to the grid in FillForm. GetDetails declares a local of the same name, so
    ''' drilling down never replaces this field.
    ''' </summary>
    Private dvwData As DataView
    ''' <summary>
    ''' True when this instance shows drill-down rows. It decides whether double-click and Open
    ''' navigate or drill further, and it disables the column menu.
    ''' </summary>
    Private blnDetails As Boolean
    ''' <summary>
    ''' Can be Nothing, since two constructors pass Nothing. FillForm and Export check for it, and
    ''' SetColumns is reached only through mnuColumns, which is enabled only when this is set.
    ''' </summary>
    Private objCurrentReportSetup As ReportSetup
    ''' <summary>
    ''' Can be Nothing. GetDetails then falls back to a fixed set of four ID columns, and FillForm
    ''' skips applying grid settings.
    ''' </summary>
    Private objCurrentAnalysisSettings As DXGridSettings

#Region "Event Procedures"

    ''' <summary>
    ''' Refits the columns each time the form regains focus, for example when returning from a
    ''' detail window.
    ''' </summary>
    Private Sub frmAnalyze_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            gvData.BestFitColumns()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmAnalyze_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With no row selected, nothing happens. Otherwise the mode picks the action, which matches
    ''' OpenItem's own branching.
    ''' </summary>
    Private Sub gvData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.DoubleClick
        If gvData.SelectedRowsCount <> 0 Then
            If blnDetails Then
                OpenItem()
            Else
                GetDetails()
            End If
        End If
    End Sub

    ''' <summary>
    ''' In summary mode FillForm relabels this button to Details, and OpenItem then drills down
    ''' instead of navigating.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        OpenItem()
    End Sub

    Private Sub mnuColumns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuColumns.Click
        SetColumns()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Export()
    End Sub

#End Region

#Region "Procedures"

#Region "Public Subs"

    ''' <summary>
    ''' These overloads default the grid settings to the report setup's AnalysisSettings and the
    ''' mode to summary. The overloads without a report setup leave the title unchanged and the
    ''' column menu disabled.
    ''' </summary>
    Public Sub New(ByVal dvw As DataView, ByVal objReportSetup As ReportSetup)
        Me.New(dvw, objReportSetup, objReportSetup.AnalysisSettings, False)
    End Sub

    Public Sub New(ByVal dvw As DataView, ByVal objReportSetup As ReportSetup, ByVal blnDetailMode As Boolean)
        Me.New(dvw, objReportSetup, objReportSetup.AnalysisSettings, blnDetailMode)
    End Sub

    Public Sub New(ByVal dvw As DataView, ByVal objReportSetup As ReportSetup, ByVal objAnalysisSettings As DXGridSettings)
        Me.New(dvw, objReportSetup, objAnalysisSettings, False)
    End Sub

    Public Sub New(ByVal dvw As DataView, ByVal objAnalysisSettings As DXGridSettings)
        Me.New(dvw, Nothing, objAnalysisSettings, False)
    End Sub

    Public Sub New(ByVal dvw As DataView, ByVal objAnalysisSettings As DXGridSettings, ByVal blnDetailMode As Boolean)
        Me.New(dvw, Nothing, objAnalysisSettings, blnDetailMode)
    End Sub

    ''' <summary>
    ''' Only stores its arguments. The binding and settings are applied later in FillForm, after the
    ''' controls exist.
    ''' </summary>
    Public Sub New(ByVal dvw As DataView, ByVal objReportSetup As ReportSetup, ByVal objAnalysisSettings As DXGridSettings, ByVal blnDetailMode As Boolean)
        InitializeComponent()
        dvwData = dvw
        objCurrentReportSetup = objReportSetup
        objCurrentAnalysisSettings = objAnalysisSettings
        blnDetails = blnDetailMode
    End Sub

#End Region

#Region "Private Subs"

#Region "Form Procedures"

    Private Sub FillForm()
        Try
            ' The data is bound first so that the grid has columns before Columns(0) and
            ' SetGridView touch them. If the view yields no columns, the exception goes to
            ' ErrorHandler and the rest of the setup is skipped.
            grdData.DataSource = dvwData
            If objCurrentReportSetup IsNot Nothing Then
                Me.Text += " (" & objCurrentReportSetup.Title & ")"
            End If
            ' Footer count on the first column, shown for example as "25 Records".
            gvData.Columns(0).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")
            If objCurrentAnalysisSettings IsNot Nothing Then
                SetGridView(gvData, objCurrentAnalysisSettings)
            End If
            If Not blnDetails Then btnOpen.Text = "&Details"
            ' The menu needs a report setup because SetColumns writes the chosen columns into it,
            ' and detail windows never get one.
            mnuColumns.Enabled = Not blnDetails AndAlso objCurrentReportSetup IsNot Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Details"

    ''' <summary>
    ''' Builds the detail query in two parts: first the visible fields, then the ID columns. It
    ''' counts the ID columns in intSummaryColumns so that the new grid shows only the fields that
    ''' come before them.
    ''' </summary>
    Private Sub GetDetails()
        Try
            If gvData.GetFocusedDataRow() Is Nothing Then Exit Sub
            ' Group rows carry no single data row to drill into.
            If gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows()(0)) Then Exit Sub

            Cursor.Current = Cursors.WaitCursor

            Dim objBrowseFilter As New BrowseFilter(BrowseMode.Normal)
            objBrowseFilter.RemovePercentAdjustments = True
            Dim objDataAccess As TELLERA.Common.DataAccessComponent
            Dim objSettings As DXGridSettings
            Dim dvwData As DataView
            Dim intSummaryColumns As Integer

            Dim objBrowseField As BrowseField
            ' User-chosen detail columns replace the default field list. A field with a nonzero
            ' UDFID is configured as a user-defined field with its description, type and
            ' multi-select flag.
            If objCurrentAnalysisSettings IsNot Nothing AndAlso _
                objCurrentAnalysisSettings.DetailColumns.Count > 0 Then
                For Each objAnalysisField As AnalysisField In objCurrentAnalysisSettings.DetailColumns
                    objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, objAnalysisField.Field))
                    If objAnalysisField.UDFID <> 0 Then objBrowseField.SetFieldUDF(objAnalysisField.UDFID, objAnalysisField.UDFDescription, objAnalysisField.UDFType, 0, objAnalysisField.MultiSelectUDF)
                Next
            Else
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.Number))

                If objCurrentAnalysisSettings IsNot Nothing Then
                ' The three Select Case blocks are cumulative. MasterSub adds the eight item
                ' fields, FirstSub also adds NumAttendees, and SecondSub adds expected and actual
                ' attendees as well. ReservationMaster keeps only the two leading fields.
                Select Case objCurrentAnalysisSettings.IDLevel
                    Case AnalysisIDLevel.MasterSub, AnalysisIDLevel.FirstSub, AnalysisIDLevel.SecondSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[SODDateAdded], "Date"))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ItemCode))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ItemType))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.Quantity))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.UnitPrice))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ExtendedPrice))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.Hours))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[StatusTypeID]))
                End Select

                Select Case objCurrentAnalysisSettings.IDLevel
                    Case AnalysisIDLevel.FirstSub, AnalysisIDLevel.SecondSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.NumAttendees))
                End Select

                Select Case objCurrentAnalysisSettings.IDLevel
                    Case AnalysisIDLevel.SecondSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.NumExpectedAttendees))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.NumActualAttendees))
                End Select
                End If
            End If

            ' The ID columns always go last, whichever branch built the fields above, so that
            ' subtracting their count at the end hides exactly them.
            If objCurrentAnalysisSettings Is Nothing Then
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ServiceOrderID))
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.BookingID))
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.CreationDateTime))
                intSummaryColumns = 4
            Else
                ' Example: FirstSub with default fields gives 2 + 8 + 1 = 11 fields, plus 3 ID
                ' columns makes 14, so ColumnsVisible becomes 14 - 3 = 11. OpenItem in the detail
                ' window reads its IDs by the same IDLevel.
                Select Case objCurrentAnalysisSettings.IDLevel
                    Case AnalysisIDLevel.ReservationMaster
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                        intSummaryColumns = 1
                    Case AnalysisIDLevel.MasterSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.BookingID))
                        intSummaryColumns = 2
                    Case AnalysisIDLevel.FirstSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.BookingID))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ServiceOrderID))
                        intSummaryColumns = 3
                    Case AnalysisIDLevel.SecondSub
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.[ReservationID]))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.BookingID))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.ServiceOrderID))
                        objBrowseField = objBrowseFilter.AddField(New BrowseFieldReservation(objBrowseFilter, BrowseFieldType.CreationDateTime))
                        intSummaryColumns = 4
                End Select
            End If

            objDataAccess = New TELLERA.Common.DataAccessComponent
            Dim colSqlParameters As SqlParameterCollection
            ' Only with analysis settings: the focused summary row's values become SQL parameters
            ' for the settings' stored procedure, and the IDs it returns are stored on the filter.
            If objCurrentAnalysisSettings IsNot Nothing Then
                objBrowseFilter.AnalysisIDLevel = objCurrentAnalysisSettings.IDLevel
                colSqlParameters = objDataAccess.ParameterCollection()
                SetAnalysisParameters(colSqlParameters, gvData.GetFocusedDataRow(), objCurrentAnalysisSettings)
                objBrowseFilter.AnalysisIDs = GetAnalysisIDs(colSqlParameters, objCurrentAnalysisSettings.StoredProcedure)
            End If

            objSettings = GetGridViewSettings(objBrowseFilter)
            objSettings.ColumnsVisible = objBrowseFilter.Fields.Count - intSummaryColumns
            ' The level is copied so that the detail window's OpenItem can choose which navigator
            ' overload to call.
            If objCurrentAnalysisSettings IsNot Nothing Then objSettings.IDLevel = objCurrentAnalysisSettings.IDLevel

            ' Assigns the local variable, not the field, so this form's own grid is left as it
            ' was.
            dvwData = objDataAccess.Retrieve(objBrowseFilter.GetSQL(0), Nothing)
            Functions.SetAuditDateValues(dvwData)

            ' Opened in detail mode with settings but no report setup, in the same MDI parent, so
            ' its title stays plain and its column menu is off.
            Dim frmDataAnalyze As New frmAnalyze(dvwData, objSettings, True)
            frmDataAnalyze.MdiParent = Me.MdiParent
            frmDataAnalyze.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on errors and early exits alike, so the wait cursor never sticks.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub OpenItem()
        Try
            'If row was chosen from analysis, show the item; otherwise, retrieve the corresponding details
            If blnDetails Then
                If gvData.GetFocusedDataRow() Is Nothing Then Exit Sub
                If gvData.SelectedRowsCount = 0 OrElse gvData.IsGroupRow(gvData.GetSelectedRows()(0)) Then Exit Sub

                Dim drw As DataRow = gvData.GetFocusedDataRow()
                ' ReservationMaster opens by reservation only, MasterSub adds the booking, and
                ' every other level also passes the service order. The column names must match the
                ' headers of the detail query.
                Select Case objCurrentAnalysisSettings.IDLevel
                    Case AnalysisIDLevel.ReservationMaster
                        DirectCast(Me.MdiParent, BaseForm).NewNavigator(CInt(drw("Reservation ID")))
                    Case AnalysisIDLevel.MasterSub
                        DirectCast(Me.MdiParent, BaseForm).NewNavigator(CInt(drw("Reservation ID")), CInt(drw("Booking ID")))
                    Case Else
                        DirectCast(Me.MdiParent, BaseForm).NewNavigator(CInt(drw("Reservation ID")), CInt(drw("Booking ID")), CInt(drw("Service Order ID")))
                End Select
            Else
                GetDetails()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Menu"

    Private Sub SetColumns()
        Try
            ' The dialog starts from the current detail columns. Only on OK is the selection saved
            ' to the report setup.
            Dim frmColumns As New frmAnalysisColumns(objCurrentAnalysisSettings.DetailColumns)
            If frmColumns.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                objCurrentReportSetup.SetAnalysisColumns(frmColumns.SelectedColumns)
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            frmColumns.Dispose()
            frmColumns = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Export()
        Try
            ' The fallback name is used when there is no report setup, as in every detail window.
            Dim strName As String = "Data"

            If objCurrentReportSetup IsNot Nothing Then
                strName = objCurrentReportSetup.Title
            End If
            TELLERA.Common.BaseObjects.Functions.OutputToExcel(gvData, strName)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#End Region

End Class
