' Browse form that lists reservation import sessions, built on BrowseForm, whose overridable hooks
' (SetObjects, GetListData, EditItem, EnableButtons, Print) supply the session object, the list
' data and the button rules. Each selection change re-checks the Load button. Load opens
' frmImportReservations for the highlighted session and refreshes the list when that dialog
' returns OK. The Print button drops a context menu whose two items go through a local
' PrintReport, which sets Report and ReportDataSource, calls RunReport and then clears Report.
Imports System.Windows.Forms.DataGridView
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports Functions = TELLERA.Common.Globals.Functions
Imports Variables = TELLERA.Common.Globals.Variables

Public Class frmReservationImportSessionBrowse
    Inherits BrowseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        LoadSession()
    End Sub
    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        EnableButtons()
    End Sub
    Private Sub ImportFormatToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportFormatToolStripMenuItem.Click
        Dim rptToPrint As New rptImportFormat
        rptToPrint.FormatType = ImportFormatType.ReservationSession
        PrintReport(rptToPrint, "Import Format")
    End Sub
    Private Sub ListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListToolStripMenuItem.Click
        Dim rptToPrint As New rptReservationImportSessions
        PrintReport(rptToPrint, "List")
    End Sub
    Protected Overrides Sub Print()
        ' The menu opens just below the Print button, at the button's Left and at its Top plus its
        ' Height.
        ctxPrint.Show(Me, New System.Drawing.Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub
    Protected Overrides Function EditItem() As Boolean
        ' The base EditItem works on TELLERAObject, so a fresh session is assigned first, and the
        ' edit form opens only when the base call returns True.
        Me.TELLERAObject = New ReservationImportSession
        If MyBase.EditItem Then
            OpenItem(New frmReservationImportSessionEdit(CType(Me.TELLERAObject, ReservationImportSession)))
        End If
    End Function
    Protected Overrides Sub NewItem()
        OpenItem(New frmReservationImportSessionEdit(New ReservationImportSession))
    End Sub
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New ReservationImportSession

        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.ReservationImportSessions
        Me.ListType = "Reservation Import Sessions"

        Me.HideViewOptions = True
    End Sub
    Protected Overrides Function GetReportData() As DataView
        Return Common.ReportData.ReservationImportSessions
    End Function
    Protected Overrides Function GetListData() As DataView
        Return Common.List.ReservationImportSessions
    End Function
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' Load takes the New button's horizontal position, and the Nothing check covers a call
        ' made before btnLoad exists.
        If Not btnLoad Is Nothing Then btnLoad.Left = btnNew.Left

    End Sub
    Private Sub LoadSession()
        Try
            ' With no highlighted row the exception goes straight to ErrorHandler, so no dialog
            ' opens.
            If Not ItemSelected() Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim frmImportRes As New frmImportReservations
            ' ID and Description are read by column name from the selected row, and a missing
            ' column or a non-numeric ID throws into the same handler.
            frmImportRes.SessionID = CInt(Me.dgvBrowse.RowSelected.Cells("ID").Value)
            frmImportRes.Session = CStr(Me.dgvBrowse.RowSelected.Cells("Description").Value)
            If frmImportRes.ShowDialog(MdiParent) = System.Windows.Forms.DialogResult.OK Then
                ' Only an OK result reloads the list, so a cancelled import leaves the grid as it
                ' was.
                FillList()
            End If

            frmImportRes.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Protected Overrides Sub EnableButtons()
        Try
            MyBase.EnableButtons()

            ' Load starts enabled whenever the grid has rows and is then switched off if the
            ' selected session's Imported value is non-zero, such as 1, so an imported session
            ' cannot be loaded again.
            btnLoad.Enabled = Me.dgvBrowse.Rows.Count > 0

            Dim row As DataGridViewRow = Me.dgvBrowse.RowSelected
            If row IsNot Nothing Then
                If row.Cells("Imported").Value <> 0 Then
                    btnLoad.Enabled = False
                End If
            End If

            ' Print stays enabled even on an empty list.
            btnPrint.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Shadows Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String)

        Try
            Report = rpt

            ' The report kind picks the data: the list's report data for List, and the
            ' ReservationSession format data for Import Format.
            Select Case strType
                Case "List"
                    ReportDataSource = GetReportData()
                Case "Import Format"
                    ReportDataSource = Functions.ImportFormatData(ImportFormatType.ReservationSession)
            End Select

            RunReport()
            Report = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The cursor is reset whether or not RunReport threw.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
