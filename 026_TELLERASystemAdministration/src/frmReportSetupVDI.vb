' Exports bookings for video display systems from a report setup form, in one of several file
' formats chosen in a combo box. On load and whenever the format changes, the bookings-per-slide
' field is enabled only for Powerpoint and is zeroed otherwise. The export button runs ExportData,
' which fills in a missing end date, validates the fields, updates the shared ReportSetup and
' reads its rows through VideoDisplayInterface. WriteExportFile then renders and writes those
' rows. Memorized setups are limited to the system user's setups for this report type, plus the
' row with ID 0.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Reservations
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LocalData
Imports TELLERA.Configuration
Imports System.Data.SqlClient
Imports System.IO

Public Class frmReportSetupVDI
    Inherits ReportSetupForm

    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmReportSetupVDI_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Removing the Options tab leaves the date range tab selected, and validation errors
            ' for the export path and bookings per slide also point at that tab.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabOptions)
                tabReportSetup.SelectedTab = tabDateRange
            End If

            ' Applies the same format rule as the combo handler so the initial selection sets the
            ' field state. Zeroing the value when the field is disabled matters because validation
            ' checks for zero only while it is enabled.
            Dim Format As VideoDisplayInterface.ExportFormat = CType(cboFormat.SelectedValue, VideoDisplayInterface.ExportFormat)
            If Format = VideoDisplayInterface.ExportFormat.Powerpoint Then
                lblBookingsPerSlide.Enabled = True
                txtBookingsPerSlide.Enabled = True
            Else
                txtBookingsPerSlide.Value = 0
                lblBookingsPerSlide.Enabled = False
                txtBookingsPerSlide.Enabled = False
            End If
            ' The browse dialog opens in the user's documents folder.
            dlgExportFilePath.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportData()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            ' Any result other than Cancel copies the chosen file name into the path box.
            If dlgExportFilePath.ShowDialog() <> DialogResult.Cancel Then
                txtExportFilePath.Text = dlgExportFilePath.FileName
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handling both events keeps the bookings-per-slide state in step with the format however the
    ''' selection changes.
    ''' </summary>
    Private Sub cboFormat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFormat.SelectionChangeCommitted, cboFormat.SelectedValueValidated
        Try
            Dim Format As VideoDisplayInterface.ExportFormat = CType(cboFormat.SelectedValue, VideoDisplayInterface.ExportFormat)
            If Format = VideoDisplayInterface.ExportFormat.Powerpoint Then
                lblBookingsPerSlide.Enabled = True
                txtBookingsPerSlide.Enabled = True
            Else
                txtBookingsPerSlide.Value = 0
                lblBookingsPerSlide.Enabled = False
                txtBookingsPerSlide.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The result stays False unless no errors were recorded, so a thrown exception also counts as
    ''' a failed validation. SelectField sits in Finally so it runs whether validation passes, fails
    ''' or throws.
    ''' </summary>
    Protected Overloads Overrides Function ValidateFields(ByRef objError As TELLERA.Common.Globals.ErrorList) As Boolean
        Try
            ValidateBaseFields(objError)

            If Me.txtExportFilePath.Text = String.Empty Then
                objError.Add("Export File Path is required.")
                SetSelectedField(tabDateRange, txtExportFilePath)
            Else
                ' The folder is the text before the last backslash, so "C:\Exports\vdi.txt" checks
                ' "C:\Exports". With no backslash, LastIndexOf gives -1 and Mid throws on the
                ' negative length; the Catch reports it and the function returns False.
                If System.IO.Directory.Exists(Mid(Me.txtExportFilePath.Text, 1, Me.txtExportFilePath.Text.LastIndexOf("\"))) = False Then
                    objError.Add("Export File Path is invalid.")
                    SetSelectedField(tabDateRange, txtExportFilePath)
                End If
            End If

            ' With zero in Powerpoint format, the slide counter would equal the limit on every
            ' row, putting a date heading before each booking.
            If txtBookingsPerSlide.Enabled = True AndAlso txtBookingsPerSlide.Value = 0 Then
                objError.Add("Bookings Per Slide must be greater than zero.")
                SetSelectedField(tabDateRange, txtBookingsPerSlide)
            End If

            If objError.ErrorsExist Then
                objError.Show()
            Else
                ValidateFields = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            SelectField()
        End Try
    End Function

    ''' <summary>
    ''' The stored procedure returns the current user's memorized setups. The view is then narrowed
    ''' to the ID 0 row plus the system user's setups whose ReportID matches this report type.
    ''' </summary>
    Protected Overrides Function MemorizedSetups() As System.Data.DataView
        Dim objData As New Common.DataAccessComponent
        Dim sqlParams As SqlParameterCollection

        sqlParams = objData.ParameterCollection
        sqlParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

        MemorizedSetups = objData.Retrieve("tellera_RPT_MemorizedSetups", sqlParams)
        MemorizedSetups.RowFilter = "ID = 0 OR (UserID = " & CStr(Common.Constants.TELLERASystemUserID) & " AND ReportID = " & CStr(Me.ReportSetup.ReportType) & ")"

        objData.Dispose()
        objData = Nothing
        sqlParams = Nothing
    End Function

    Protected Overrides Sub EditSetups()
        ' Uses the same system-user and report-type filter as MemorizedSetups but leaves the ID 0
        ' row out of the edit list.
        MyBase.EditSetups("ID <> 0 AND UserID = " & CStr(Common.Constants.TELLERASystemUserID) & " AND ReportID = " & CStr(Me.ReportSetup.ReportType))
    End Sub

    Public Sub ExportData()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An empty end date, or one equal to 1/2/1900, takes the start date, so the range
            ' covers a single day.
            If (Me.calDateEnd.DateSelected = Nothing OrElse Me.calDateEnd.DateSelected = #1/2/1900#) Then
                Me.calDateEnd.DateSelected = Me.calDateStart.DateSelected
            End If

            Me.Cursor = Cursors.WaitCursor

            ' A failed validation leaves early. Finally still restores the default cursor.
            If Me.ValidateFields(New TELLERA.Common.Globals.ErrorList) = False Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            Me.SetFilter()
            Me.ReportSetup.SaveSettings()
            Me.ReportSetup.GetConstraints()

            Me.Cursor = Cursors.WaitCursor

            ' The cast needs ReportSetup to be a VideoDisplayInterface; any other type throws, and
            ' ErrorHandler reports it.
            Dim dvVideoDisplay As DataView = CType(Me.ReportSetup, VideoDisplayInterface).ExportData
            WriteExportFile(dvVideoDisplay)

            ' Reached only if building and writing the file threw nothing.
            MessageBox.Show("Export File created successfully.", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)


        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Writes the export file of the format chosen on the form, at its export file path, from the
    ''' given bookings.
    ''' </summary>
    Public Sub WriteExportFile(ByVal dvVideoDisplay As DataView)
            ' Collects the output text for every format except Excel; it is written to disk after
            ' the Select.
            Dim sData As New System.Text.StringBuilder

            Dim SelectedFormat As VideoDisplayInterface.ExportFormat = CType(Me.cboFormat.SelectedValue, VideoDisplayInterface.ExportFormat)

            Select Case SelectedFormat
                ' Fixed-width records: a 24-character group, a 24-character room, HHmm start, HHmm
                ' end and a 24-character event name, for 104 characters per line. Longer text is
                ' cut and shorter text is padded, so "Annual Meeting" (14 characters) gets 10
                ' spaces, and 9:05 becomes "0905".
                Case VideoDisplayInterface.ExportFormat.Janus
                    For Each dr As DataRowView In dvVideoDisplay
                        sData.Append(Mid(dr.Item("GroupName"), 1, 24) & Space(24 - Mid(dr.Item("GroupName"), 1, 24).Length))
                        sData.Append(Mid(dr.Item("RoomDescription"), 1, 24) & Space(24 - Mid(dr.Item("RoomDescription"), 1, 24).Length))
                        sData.Append(Format(Hour(dr("TimeEventStart")), "00") & Format(Minute(dr("TimeEventStart")), "00"))
                        sData.Append(Format(Hour(dr("TimeEventEnd")), "00") & Format(Minute(dr("TimeEventEnd")), "00"))
                        sData.Append(Mid(dr.Item("EventName"), 1, 24) & Space(24 - Mid(dr.Item("EventName"), 1, 24).Length))
                        sData.Append(vbCrLf)
                    Next

                ' Same layout with 50-character text fields. Each time is written as MM/dd/yyyy
                ' followed by HHmm and four spaces, so 14:30 ends as "1430    ". Each line is
                ' 50+50+18+18+50 = 186 characters.
                Case VideoDisplayInterface.ExportFormat.JanusFullWidth
                    For Each dr As DataRowView In dvVideoDisplay
                        sData.Append(Mid(dr.Item("GroupName"), 1, 50) & Space(50 - Mid(dr.Item("GroupName"), 1, 50).Length))
                        sData.Append(Mid(dr.Item("RoomDescription"), 1, 50) & Space(50 - Mid(dr.Item("RoomDescription"), 1, 50).Length))
                        sData.Append(Format(Month(dr("TimeEventStart")), "00") & "/" & Format(DateAndTime.Day(dr("TimeEventStart")), "00") & "/" & Year(dr("TimeEventStart")))
                        sData.Append(Format(Hour(dr("TimeEventStart")), "00") & Format(Minute(dr("TimeEventStart")), "00") & Space(4))
                        sData.Append(Format(Month(dr("TimeEventEnd")), "00") & "/" & Format(DateAndTime.Day(dr("TimeEventEnd")), "00") & "/" & Year(dr("TimeEventEnd")))
                        sData.Append(Format(Hour(dr("TimeEventEnd")), "00") & Format(Minute(dr("TimeEventEnd")), "00") & Space(4))
                        sData.Append(Mid(dr.Item("EventName"), 1, 50) & Space(50 - Mid(dr.Item("EventName"), 1, 50).Length))
                        sData.Append(vbCrLf)
                    Next

                ' Pipe-separated group, lowercase 12-hour start time, room and event name. For
                ' example, 2:30 PM is written as "2:30 pm".
                Case VideoDisplayInterface.ExportFormat.TargetVision
                    For Each dr As DataRowView In dvVideoDisplay
                        sData.Append(dr.Item("GroupName") & "|")
                        sData.Append(Format(dr.Item("TimeEventStart"), "h:mm tt").ToLower() & "|")
                        sData.Append(dr.Item("RoomDescription") & "|")
                        sData.Append(dr.Item("EventName"))
                        sData.Append(vbCrLf)
                    Next

                ' Comma-separated room, start time, end time and event name, with lowercase
                ' 12-hour times.
                Case VideoDisplayInterface.ExportFormat.Director
                    For Each dr As DataRowView In dvVideoDisplay
                        sData.Append(dr.Item("RoomDescription") & ",")
                        sData.Append(Format(dr.Item("TimeEventStart"), "h:mm tt").ToLower() & ",")
                        sData.Append(Format(dr.Item("TimeEventEnd"), "h:mm tt").ToLower() & ",")
                        sData.Append(dr.Item("EventName"))
                        sData.Append(vbCrLf)
                    Next

                ' The counter starts at 0, so the first row gets a long-date heading. With 3 per
                ' slide, rows one to three raise the counter to 3, and the fourth row resets it to
                ' 0 and starts a new heading. Each heading takes its date from the first row of
                ' its group. Every booking line is indented with a tab.
                Case VideoDisplayInterface.ExportFormat.Powerpoint
                    Dim BookingsPerSlide As Integer
                    For Each dr As DataRowView In dvVideoDisplay
                        If BookingsPerSlide = txtBookingsPerSlide.Value Then
                            BookingsPerSlide = 0
                        End If

                        If BookingsPerSlide = 0 Then
                            sData.Append(Format(dr.Item("BookingDate"), "Long Date"))
                            sData.Append(vbCrLf)
                        End If
                        sData.Append(ControlChars.Tab)
                        sData.Append(Format(dr.Item("TimeEventStart"), "h:mm tt").ToLower() & Space(1))
                        sData.Append(Format(dr.Item("TimeEventEnd"), "h:mm tt").ToLower() & Space(1))
                        sData.Append(dr.Item("EventName") & Space(1))
                        sData.Append(dr.Item("RoomDescription"))
                        sData.Append(vbCrLf)
                        BookingsPerSlide += 1
                    Next

                Case VideoDisplayInterface.ExportFormat.XML
                    ' The DataSet name becomes the root element of the XML. The table is a copy,
                    ' so adding the formatted string columns leaves the view's own table
                    ' unchanged.
                    Dim dsVideoDisplay As New DataSet("VDIData")
                    dsVideoDisplay.Tables.Add(dvVideoDisplay.Table.Copy)
                    dsVideoDisplay.Tables(0).Columns.Add("BookingDateFormatted", Type.GetType("System.String"))
                    dsVideoDisplay.Tables(0).Columns.Add("TimeEventStartFormatted", Type.GetType("System.String"))
                    dsVideoDisplay.Tables(0).Columns.Add("TimeEventEndFormatted", Type.GetType("System.String"))

                    For Each drRow As DataRow In dsVideoDisplay.Tables(0).Rows
                        ' The formatted columns sit next to the raw date and time columns in each
                        ' XML record.
                        drRow("BookingDateFormatted") = Format(drRow("BookingDate"), "Short Date")
                        drRow("TimeEventStartFormatted") = Format(drRow("TimeEventStart"), "h:mm tt")
                        drRow("TimeEventEndFormatted") = Format(drRow("TimeEventEnd"), "h:mm tt")
                    Next

                    ' GetXml writes the data only, without the schema.
                    sData.Append(dsVideoDisplay.GetXml())

                    dsVideoDisplay.Dispose()
                    dsVideoDisplay = Nothing

                Case VideoDisplayInterface.ExportFormat.Excel
                    ' The rows go into a five-column list, and OutputToExcel writes the file
                    ' itself, so sData stays empty for this format. The fifth header comes from
                    ' the room title setting.
                    Dim lvsExcel As New Common.Controls.ListView
                    lvsExcel.Columns.Add("Date")
                    lvsExcel.Columns.Add("Start")
                    lvsExcel.Columns.Add("End")
                    lvsExcel.Columns.Add("Event Name")
                    lvsExcel.Columns.Add(TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular)
                    lvsExcel.ColumnsVisible = 5

                    For Each dr As DataRowView In dvVideoDisplay
                        Dim lvsItem As ListViewItem
                        lvsItem = lvsExcel.Items.Add(Format(dr.Item("BookingDate"), "Short Date"))
                        lvsItem.SubItems.Add(Format(dr.Item("TimeEventStart"), "h:mm tt").ToLower())
                        lvsItem.SubItems.Add(Format(dr.Item("TimeEventEnd"), "h:mm tt").ToLower())
                        lvsItem.SubItems.Add(dr.Item("EventName"))
                        lvsItem.SubItems.Add(dr.Item("RoomDescription"))
                    Next

                    ' The name passed to OutputToExcel is the file name cut at its first dot, so
                    ' "C:\Exports\week.v2.xls" gives "week".
                    Dim sFileName As String = txtExportFilePath.Text.Substring(txtExportFilePath.Text.LastIndexOf("\") + 1)
                    If sFileName.IndexOf(".") >= 0 Then sFileName = sFileName.Substring(0, sFileName.IndexOf("."))
                    TELLERA.Common.BaseObjects.Functions.OutputToExcel(lvsExcel, sFileName, txtExportFilePath.Text, False)
            End Select

            ' For every format except Excel, sData is written to the path, replacing any
            ' existing file.
            If CInt(cboFormat.SelectedValue) <> VideoDisplayInterface.ExportFormat.Excel Then
                ' StreamWriter writes with its default UTF-8 encoding.
                Dim osw As New StreamWriter(txtExportFilePath.Text)
                osw.Write(sData.ToString)
                osw.Close()
            End If
    End Sub

    ''' <summary>
    ''' The base layout runs first, and then the export button takes the print preview button's
    ''' position. btnExport is Nothing until InitializeComponent has run, so a call made before then
    ''' skips the move.
    ''' </summary>
    Protected Overloads Overrides Sub AlignControls()
        MyBase.AlignControls()
        Try
            If Not Me.btnExport Is Nothing Then
                Me.btnExport.Top = Me.btnPrintPreview.Top
                Me.btnExport.Left = Me.btnPrintPreview.Left
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
