' A search form for sent-email history that lists matches in dgvBrowse and lets the user open one
' message or print the selected ones as a report. The criteria are the date range, recipient text,
' source, sender, subject and body. Both Emails and PrintEmailMessages pick one of two data paths
' through UseAppFacadeUrl: a request DTO sent to the app facade translator, or the
' tellera_RES_EmailHistory stored procedure through DataAccessComponent. Emails stores the first
' result column's name in DateSent, and FillList reads it for the header. Viewing and printing
' both read the email ID from grid column 8.
Partial Class frmEmailBrowse

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        EditItem()
    End Sub

    ''' <summary>
    ''' When a start date is accepted and no end date is set yet, the start date is copied into the
    ''' end date, so the default range is a single day.
    ''' </summary>
    Private Sub calStartDate_DateValidated() Handles calStartDate.DateValidated

        Try

            If (calEndDate.DateSelected = Nothing) Then calEndDate.DateSelected = calStartDate.DateSelected

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' The list is refreshed only when ValidateFields passes. Otherwise the errors are shown and
    ''' the grid is left as it was.
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click

        Try
            If ValidateFields() = True Then
                FillList()
            End If

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub mnuPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintList.Click

        PrintList(Me.Text, Me.dgvBrowse)

    End Sub

    Private Sub mnuPrintEmails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintEmails.Click

        PrintEmailMessages()

    End Sub

    ''' <summary>
    ''' With several rows selected, View is disabled because ViewEmailMessage opens one message.
    ''' With no rows selected, it stays enabled and EditItem guards through ItemSelected.
    ''' </summary>
    Private Sub dgvBrowse_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvBrowse.MouseUp
        Try

            'Can't view more then one email at a time
            btnView.Enabled = dgvBrowse.SelectedRows.Count <= 1

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' This opens the print context menu through the Print override rather than printing directly.
    ''' </summary>
    Private Sub btnPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintList.Click
        Print()
    End Sub

    ''' <summary>
    ''' A SelectedValue of -1 means no source is chosen, and Emails then skips the source criterion.
    ''' Sender text starts as the current user's address, so the first search is narrowed to that
    ''' sender unless the field is cleared.
    ''' </summary>
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Reservations
        Me.ListType = "Emails"
        Me.HideViewOptions = True

        dgvBrowse.DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay

        cboSource.DataSource = TELLERA.Common.LocalList.EmailSources
        cboSource.SelectedValue = -1

        txtFrom.Text = TELLERA.Common.Globals.Variables.TELLERAUser.EmailAddress

    End Sub

    ''' <summary>
    ''' Returns False without opening anything when no row is selected.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean

        If Not ItemSelected() Then Return False

        ViewEmailMessage()

    End Function

    Protected Overrides Sub Print()

        ' Places the context menu directly under the Print List button, at its left edge and
        ' bottom (Top + Height).
        Me.ctxPrint.Show(Me, New Point(Me.btnPrintList.Left, Me.btnPrintList.Top + Me.btnPrintList.Height))

    End Sub

    ''' <summary>
    ''' Name of the first column of the most recent query result, used as the grid's first header
    ''' text.
    ''' </summary>
    Dim DateSent As String

    ''' <summary>
    ''' Returns the email list for the current criteria. On any failure it returns Nothing after
    ''' ErrorHandler runs.
    ''' </summary>
    Private Function Emails() As DataView

        Try
            If (TELLERA.Common.DataAccessComponent.UseAppFacadeUrl()) Then
                Dim request As New TELLERA.QueryRequestDtos.Reservations.EmailHistoryRequestDto
                TELLERA.Common.DataAccessComponent.SetTempConnectionString(request, Nothing)
                ' With no start date, both bounds are the fixed day 1 Jan 1995. ValidateFields
                ' stops the Display path before this case.
                If (calStartDate.DateSelected = Nothing) Then
                    request.StartDate = DateSerial("1995", 1, 1)
                    request.EndDate = DateSerial("1995", 1, 1)
                Else
                    request.StartDate = calStartDate.DateSelected
                    ' Adding 1439 minutes moves the end to 23:59 of the end day. For example, an
                    ' end date of 10 March 00:00 becomes 10 March 23:59, so messages sent that day
                    ' are included.
                    request.EndDate = calEndDate.DateSelected.AddMinutes(1439)
                End If
                request.EmailAddressSearchText = Me.txtToCCBCC.Text
                request.TimeZoneID = TELLERA.Common.Globals.Variables.TELLERAUser.TimeZoneID
                ' The source ID is sent only for a real selection, so a -1 or unset combo leaves
                ' EmailSourceID at its default.
                If cboSource.CheckValueSelected <> Constants.EMSIDNothing AndAlso cboSource.SelectedValue <> -1 Then request.EmailSourceID = cboSource.SelectedValue
                request.FromSearchText = Me.txtFrom.Text
                request.SubjectSearchText = Me.txtSubject.Text
                request.BodySearchText = Me.txtBody.Text
                ' In this path every criterion, including sender, subject and body, goes to the
                ' facade, and no RowFilter is applied afterwards.
                Dim dvwEmails = TELLERA.AppFacadeTranslator.Reservations.EmailHistory.GetEmails(request)
                DateSent = dvwEmails.Table.Columns(0).ColumnName
                Return dvwEmails
            Else
                ' In this path only the date range, recipient text and user ID reach the
                ' procedure. Source, sender, subject and body are applied afterwards as a
                ' RowFilter on the returned view.
                Using dac As New TELLERA.Common.DataAccessComponent
                    Dim oSQLParameterCollection As System.Data.SqlClient.SqlParameterCollection

                oSQLParameterCollection = dac.ParameterCollection

                If (calStartDate.DateSelected = Nothing) Then
                    oSQLParameterCollection.Add("@StartDate", System.Data.SqlDbType.DateTime).Value = DateSerial("1995", 1, 1)
                    oSQLParameterCollection.Add("@EndDate", System.Data.SqlDbType.DateTime).Value = DateSerial("1995", 1, 1)
                Else
                    oSQLParameterCollection.Add("@StartDate", System.Data.SqlDbType.DateTime).Value = calStartDate.DateSelected
                    oSQLParameterCollection.Add("@EndDate", System.Data.SqlDbType.DateTime).Value = calEndDate.DateSelected.AddMinutes(1439)
                End If

                ' The text is wrapped in % and each * becomes %, so "smith*com" is sent as
                ' "%smith%com%". Empty text gives "%%".
                oSQLParameterCollection.Add("@SearchText", System.Data.SqlDbType.NVarChar).Value = "%" & Me.txtToCCBCC.Text.Replace("*", "%") & "%"

                oSQLParameterCollection.Add("@UserID", System.Data.SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID

                Dim dv As DataView
                dv = dac.Retrieve("tellera_RES_EmailHistory", oSQLParameterCollection)
                DateSent = dv.Table.Columns(0).ColumnName

                'filters
                Dim sFilter As String = String.Empty
                'cboSource
                If Me.cboSource.CheckValueSelected <> Constants.EMSIDNothing AndAlso cboSource.SelectedValue <> -1 Then
                    ' Each non-empty criterion adds one clause, and clauses after the first are
                    ' joined with " AND ". For example, source 3 plus subject text gives
                    ' "EmailSourceID = 3 AND " followed by the subject LikeFilter clause.
                    sFilter = "EmailSourceID = " & Me.cboSource.SelectedValue
                End If
                'From
                If Me.txtFrom.Text <> String.Empty Then
                    If sFilter = String.Empty Then
                        sFilter = LikeFilter("[From]", Me.txtFrom.Text)
                    Else
                        sFilter &= " AND " & LikeFilter("[From]", Me.txtFrom.Text)
                    End If
                End If
                'Subject
                If Me.txtSubject.Text <> String.Empty Then
                    If sFilter = String.Empty Then
                        sFilter = LikeFilter("Subject", Me.txtSubject.Text)
                    Else
                        sFilter &= " AND " & LikeFilter("Subject", Me.txtSubject.Text)
                    End If
                End If
                'Body
                If Me.txtBody.Text <> String.Empty Then
                    If sFilter = String.Empty Then
                        sFilter = LikeFilter("Body", Me.txtBody.Text)
                    Else
                        sFilter &= " AND " & LikeFilter("Body", Me.txtBody.Text)
                    End If
                End If
                ' An empty filter string leaves every returned row visible.
                dv.RowFilter = sFilter

                oSQLParameterCollection = Nothing

                Emails = dv
                End Using
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Emails = Nothing
        End Try

    End Function

    Protected Overrides Function GetListData() As DataView

        GetListData = Emails()

    End Function
    Protected Overrides Sub FillList()

        ' Set before the base fill so the grid is laid out with nine visible columns.
        dgvBrowse.ColumnsVisible = 9
        MyBase.FillList()

        ' The header shows the date column name with the row count. A column named X with 42 rows
        ' reads "X (42)".
        dgvBrowse.Columns(0).HeaderText = DateSent & " (" & dgvBrowse.Rows.Count & ")"
        ' Auto-sizing runs only when no saved column layout exists, so widths the user saved are
        ' kept.
        If Not dgvBrowse.ColumnsSaved Then
            dgvBrowse.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
        End If

    End Sub
    Protected Overrides Sub EnableButtons()

        MyBase.EnableButtons()

        ' Both buttons depend only on whether the list has rows, not on the selection. The
        ' selection checks happen in EditItem and PrintEmailMessages.
        btnView.Enabled = dgvBrowse.Rows.Count > 0
        btnPrintList.Enabled = dgvBrowse.Rows.Count > 0

    End Sub

    Private Sub PrintEmailMessages()

        Try

            If dgvBrowse.RowSelected Is Nothing Then
                ' The Catch below passes this message to ErrorHandler, so no report is built when
                ' nothing is selected.
                Throw New Exception("Select (highlight) an item from the list.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Same ID column that ViewEmailMessage reads. Every selected row contributes its ID.
            Dim emailIDColumn As Integer = 8

            Dim dv As DataView
            If (TELLERA.Common.DataAccessComponent.UseAppFacadeUrl()) Then
                Dim request As New TELLERA.QueryRequestDtos.Reservations.EmailHistoryRequestDto
                Dim idList As New List(Of Integer)
                TELLERA.Common.DataAccessComponent.SetTempConnectionString(request, Nothing)
                With dgvBrowse
                    For Each dRow As DataGridViewRow In .SelectedRows
                        idList.Add(dRow.Cells(emailIDColumn).Value)
                    Next
                End With
                request.EmailIds = idList
                dv = TELLERA.AppFacadeTranslator.Reservations.EmailHistory.GetEmails(request)
            Else
                Using dac As New TELLERA.Common.DataAccessComponent
                    Dim oSQLParameterCollection As System.Data.SqlClient.SqlParameterCollection

                oSQLParameterCollection = dac.ParameterCollection

                'Historical Email IDs
                Dim dsEmailList As New DataSet("EmailIDs")
                Dim drEmail As DataRow
                dsEmailList.Tables.Add("Data")
                ' The ID column is mapped as an attribute, so GetXml produces one Data element per
                ' selected email, each carrying an ID attribute, inside an EmailIDs root element.
                dsEmailList.Tables("Data").Columns.Add("ID", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                'load them up
                With dgvBrowse
                    For Each dRow As DataGridViewRow In .SelectedRows
                        drEmail = dsEmailList.Tables("Data").NewRow
                        drEmail("ID") = dRow.Cells(emailIDColumn).Value
                        dsEmailList.Tables("Data").Rows.Add(drEmail)
                    Next
                End With

                ' The same procedure is called, now with the XML list of IDs as its only
                ' parameter.
                oSQLParameterCollection.Add("@EmailList", System.Data.SqlDbType.NVarChar).Value = dsEmailList.GetXml

                dv = dac.Retrieve("tellera_RES_EmailHistory", oSQLParameterCollection)

                oSQLParameterCollection = Nothing
                End Using

                ' In the stored-procedure path only, a body counts as plain text when it neither
                ' starts with "<" nor ends with ">". Such a body is wrapped in DIV tags with CRLF
                ' turned into BR tags. A null body becomes "<DIV></DIV>".
                For Each drv As DataRowView In dv
                    If Not TELLERA.Common.Globals.Functions.Nz(drv("Body"), String.Empty).ToString.Trim.StartsWith("<") AndAlso Not TELLERA.Common.Globals.Functions.Nz(drv("Body"), String.Empty).ToString.Trim.EndsWith(">") Then
                        drv("Body") = "<DIV>" & TELLERA.Common.Globals.Functions.Nz(drv("Body"), String.Empty).ToString.Replace(vbCrLf, "<BR>") & "</DIV>"
                    End If
                Next
            End If

            ' The report is bound to the view, rendered, and shown non-modally in a preview form
            ' under the application's MDI base form.
            Dim rpt As New rptDXEmailMessage
            rpt.DataSource = dv
            rpt.CreateDocument()
            Dim preview As New frmDXConfirmationPreview(rpt, "Email History")
            preview.MdiParent = TELLERA.Common.DataAccessComponent.BaseForm
            preview.Show()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally
            ' Restores the cursor whether or not the report was built.
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' The end date defaults to the start date before the checks run. Focus moves only for the
    ''' first error found, because later checks test for a single error in the list.
    ''' </summary>
    Private Function ValidateFields() As Boolean

        Dim Errors As New TELLERA.Common.Globals.ErrorList

        If calEndDate.DateSelected = Nothing Then calEndDate.DateSelected = calStartDate.DateSelected

        If calStartDate.DateSelected = Nothing Then Errors.Add("Date Sent is required.") : calStartDate.Focus()
        ' When both dates are empty they compare equal, so this case reports only the missing Date
        ' Sent.
        If calEndDate.DateSelected < calStartDate.DateSelected Then Errors.Add("End Date must be later than Start Date.") : If Errors.Errors.Rows.Count = 1 Then calEndDate.Focus()
        If cboSource.CheckValueSelected = Constants.EMSIDNothing Then Errors.Add("Source is required.") : If Errors.Errors.Rows.Count = 1 Then cboSource.Focus()

        If Errors.ErrorsExist Then
            Errors.Show()
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Reads the email ID from column 8 of the selected row, loads the message, and shows it
    ''' modally with the MDI parent as owner. The view form is disposed once it closes.
    ''' </summary>
    Private Sub ViewEmailMessage()

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim EmailMessage As New EmailMessage
            Dim EmailID As Integer

            With dgvBrowse.RowSelected
                EmailID = .Cells(8).Value
            End With

            EmailMessage.Load(EmailID)

            Dim email As New frmEmailView(EmailMessage)
            email.ShowDialog(Me.MdiParent)
            email.Dispose()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Lines up View and Print List with Close. The Nothing check lets this run safely before the
    ''' designer controls exist.
    ''' </summary>
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        If btnView IsNot Nothing Then 'if the control isn't nothing, let's assume that everything else is fine
            btnView.Left = btnClose.Left
            btnPrintList.Left = btnClose.Left
        End If
    End Sub

End Class
