' Builds printable reports, sends mail through a Notes COM session, prepares analysis parameters
' and grid column formatting, and collects selected courses for campus space sharing. The report
' methods open a DataAccessComponent, fill its parameter collection, call stored procedures
' through Retrieve and hand the resulting DataViews to report objects. The service order form
' fetches its main view first and fetches the sub-report views only when that view has rows. The
' analysis helpers copy SqlParameters into new collections, and GetGridViewSettings maps visible
' browse fields to column positions in formatting lists. The two CampusShareSpace overloads read
' the selection from two kinds of grid and pass the same two lists of course IDs to a six-argument
' overload. Apart from the service order report and the Notes mail sender, these methods catch
' exceptions and pass them to ErrorHandler instead of rethrowing them.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Constants
Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Client.Core
Imports TELLERA.QueryRequestDtos
Imports TELLERA.License
Imports TELLERAEnterprise.Settings
Imports TELLERA.Common
Imports System.Net.Mail
Imports TELLERA.Reports
Imports TELLERA.Client.Core.Common.Reporting
Imports TELLERA.Common.Utilities
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Controls

Partial Public Class Functions

    ''' <summary>
    ''' Serializes the whole dataset to XML as the service order list, so the stored procedures
    ''' receive every selected order in one parameter. The method returns the report without running
    ''' it. When there is nothing to print it throws instead of returning Nothing, so the caller has
    ''' to handle that exception.
    ''' </summary>
    Public Shared Function ServiceOrdersReport(dst As DataSet) As DataDynamics.ActiveReports.ActiveReport
        With New DataAccessComponent
            Dim pcl As SqlClient.SqlParameterCollection = .ParameterCollection
            ' The same collection is passed to all five Retrieve calls below, so each form
            ' procedure receives the list and all three user settings.
            With pcl
                'List
                .Add("@ServiceOrderList", SqlDbType.NVarChar).Value =
                    dst.GetXml()
                'Settings
                .Add("@HighlightDays", SqlDbType.Int).Value = _
                        Variables.TELLERAUser.NavigatorServiceOrdersHighlightDays
                .Add("@PrintItemNotes", SqlDbType.Bit).Value = _
                        Variables.TELLERAUser.NavigatorServiceOrdersShowItemNotes
                .Add("@PrintItemSpecialInstructions", SqlDbType.Bit).Value = _
                        Variables.TELLERAUser.NavigatorServiceOrdersShowItemSpecialInstructions
            End With

            ' Each Retrieve is given a column list that includes SOID, the key shared by the main
            ' view and every sub-report view.
            Dim dvServiceOrder As DataView = .Retrieve("tellera_RPT_ServiceOrderForm", _
                                            "CategoryDescription, BookingDate, SOStartTime, GroupName, SOID, SeqNo", _
                                            pcl)
            Dim dvSONotes As DataView = Nothing
            Dim dvSOComments As DataView = Nothing
            Dim dvActivities As DataView = Nothing
            Dim dvCustomFields As DataView = Nothing

            ' An empty main view raises an exception carrying Variables.TELLERAException as its
            ' inner exception, and none of the sub-report procedures are called.
            If dvServiceOrder.Count = 0 Then
                Throw New Exception("No data to print.", Variables.TELLERAException)
            Else
                dvCustomFields = .Retrieve("tellera_RPT_ServiceOrderForm_UDFs", "SOID, Field", pcl)
                ' Notes are fetched only when a notes category is configured (ID greater than 0),
                ' and activities only when the setting is on. Otherwise the report receives
                ' Nothing for SubReportData_Notes or SubReportData_Activities.
                If Variables.TELLERASettings.ServiceOrderNotesCategoryID > 0 Then
                    dvSONotes = .Retrieve("tellera_RPT_ServiceOrderForm_Notes", "SOID, SeqNo ", pcl)
                End If
                dvSOComments = .Retrieve("tellera_RPT_ServiceOrderForm_Comments", "SOID, ID", pcl)

                If Variables.TELLERASettings.ServiceOrderFormsIncludeActivities Then
                    dvActivities = .Retrieve("tellera_RPT_ServiceOrderForm_Activities", "SOID, CategoryDescription, TimeStart", pcl)
                End If

                Dim rptSOForm As New rptServiceOrderForm
                rptSOForm.DataSource = dvServiceOrder
                rptSOForm.SubReportData_Comments = dvSOComments
                rptSOForm.SubReportData_Activities = dvActivities
                rptSOForm.SubReportData_Notes = dvSONotes
                rptSOForm.SubReportData_UDFs = dvCustomFields
                rptSOForm.HighlightDays = Variables.TELLERAUser.NavigatorServiceOrdersHighlightDays
                rptSOForm.DisplayPricing = CType(Variables.TELLERAUser.NavigatorServiceOrdersShowPricing, Integer)
                rptSOForm.FooterMessageID = Variables.TELLERAUser.NavigatorServiceOrdersFooterID
                .Dispose()
                pcl = Nothing
                Return rptSOForm

            End If

        End With

    End Function

    ''' <summary>
    ''' These overloads fill in 0 for the booking and service order IDs and False for suppressing
    ''' the message. A value of 0 means "not given", because the last overload adds those parameters
    ''' only when they are greater than 0.
    ''' </summary>
    Public Shared Function PrintResourceInventoryConflicts(ByVal frm As GenericForm, ByVal intReservationID As Integer) As Boolean
        Return PrintResourceInventoryConflicts(frm, intReservationID, 0, False)
    End Function
    Public Shared Function PrintResourceInventoryConflicts(ByVal frm As GenericForm, ByVal intReservationID As Integer, ByVal blnNoMessage As Boolean) As Boolean
        Return PrintResourceInventoryConflicts(frm, intReservationID, 0, blnNoMessage)
    End Function
    Public Shared Function PrintResourceInventoryConflicts(ByVal frm As GenericForm, ByVal intReservationID As Integer, ByVal intBookingID As Integer, ByVal blnNoMessage As Boolean) As Boolean
        Return PrintResourceInventoryConflicts(frm, intReservationID, intBookingID, 0, blnNoMessage)
    End Function
    ''' <summary>
    ''' Returns False after the optional "none" message when the procedure finds no rows, and True
    ''' after the report has run. When an exception goes to ErrorHandler, the function ends without
    ''' a Return and yields the default False, so a False result does not tell a caller whether
    ''' there were no conflicts or an error occurred.
    ''' </summary>
    Public Shared Function PrintResourceInventoryConflicts(ByVal frm As GenericForm, ByVal intReservationID As Integer, ByVal intBookingID As Integer, ByVal intServiceOrderID As Integer, ByVal blnNoMessage As Boolean) As Boolean
        Try

            ' The wait cursor is reset in Finally, which also covers the early Return False and
            ' the error path.
            Cursor.Current = Cursors.WaitCursor
            With New DataAccessComponent
                Dim pcl As SqlClient.SqlParameterCollection = .ParameterCollection
                With pcl
                    .Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                    ' With intBookingID = 0 and intServiceOrderID = 0, the procedure is called
                    ' with only @ReservationID. Passing 7 for the booking adds @BookingID = 7 as
                    ' well.
                    If intBookingID > 0 Then
                        .Add("@BookingID", SqlDbType.Int).Value = intBookingID
                    End If
                    If intServiceOrderID > 0 Then
                        .Add("@ServiceOrderID", SqlDbType.Int).Value = intServiceOrderID
                    End If
                End With
                Dim dvData As DataView = .Retrieve("tellera_RES_Navigator_ResourceInventoryConflicts", pcl)
                If dvData.Count = 0 Then
                    If blnNoMessage = False Then
                        MessageBox.Show("No Resource Inventory Conflicts exist.", "Resource Conflicts", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    Return False
                Else
                    'Sort the rows.
                    dvData.Sort = "Category, Resource, BookingDate, TimeBookingStart, RoomDescription"

                    ' The report is placed on the caller's form through its Report property and
                    ' run there, so frm must be able to host a report.
                    Dim frmConflicts As New rptResourceInventoryConflicts
                    frmConflicts.DataSource = dvData
                    frm.Report = frmConflicts
                    frm.RunReport()
                End If
                .Dispose()
                pcl = Nothing
            End With
            Return True
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Uses late-bound COM objects created with CreateObject, so every Notes call is resolved at
    ''' run time. The session belongs to whichever Notes user is signed in on this machine. Nothing
    ''' is caught here, so COM or string errors reach the caller.
    ''' </summary>
    Public Shared Sub SendLotusNotesEmail(objMessage As EmailMessage)
        ' For each user you create a separate Notes session
        Dim objNotesSession As Object
        Dim strUserName As String
        ' The session's UserName builds the mail file name below: the first character, then
        ' everything from the first space onward, then ".nsf". For example, "First Last" gives "F
        ' Last.nsf". An empty name, or one without a space, makes Substring throw.
        objNotesSession = CreateObject("Notes.NotesSession")
        ' This open the session for the user and gets their name
        strUserName = objNotesSession.UserName

        'Email message setup

        ' You open the users database here for that session
        ' This variable holds your database name
        ' It can be based on the users Notes emailing name
        Dim strNotesDB As String
        ' Normally the mailfile is the first name initial + last name
        ' + special 5 character code
        ' you can store their email name in a database field
        ' and get the name that way when you login and change session
        ' That is an easier solution to coding but you must be
        ' consistent with the mail files on the server
        strNotesDB = strUserName.Substring(0, 1) & _
            strUserName.Substring(strUserName.IndexOf(" ")) & _
            ".nsf"
        ' The notes database object 
        Dim ndb As Object
        ' Connect to the the users database
        ndb = objNotesSession.GETDATABASE("", strNotesDB)

        ' If the notes database is not open
        ' Open it
        With ndb
            ' When the database returned by GETDATABASE is not open, OPENMAIL is called on that
            ' same object before the memo is created.
            If Not .IsOpen Then
                .OPENMAIL
            End If
        End With

        ' This is the email document 
        Dim doc As Object
        ' The new document uses the "Memo" form, which carries the SendTo, CopyTo, BlindCopyTo and
        ' Subject items set below.
        doc = ndb.CREATEDOCUMENT
        doc.Form = "Memo"

        ' Set the variable to an array though we are not using an array
        Dim vto(objMessage.To.Count - 1) As Object
        ' Each array is sized Count - 1, so an empty CC or Bcc collection gives a zero-length
        ' array rather than an error. Three addresses give indexes 0 to 2.
        Dim vcc(objMessage.CC.Count - 1) As Object
        Dim vbcc(objMessage.Bcc.Count - 1) As Object
        ' intCount starts at 0 and is reset before each loop, so every array is filled from index
        ' 0.
        Dim intCount As Integer

        For Each ma As MailAddress In objMessage.To
            vto(intCount) = ma.Address
            intCount += 1
        Next
        intCount = 0
        For Each ma As MailAddress In objMessage.CC
            vcc(intCount) = ma.Address
            intCount += 1
        Next
        intCount = 0
        For Each ma As MailAddress In objMessage.Bcc
            vbcc(intCount) = ma.Address
            intCount += 1
        Next

        ' The full name versus the actual email address is 
        ' just about equal for performance

        doc.SendTo = vto
        doc.CopyTo = vcc
        doc.BlindCopyTo = vbcc

        'reply To
        If Not objMessage.ReplyTo Is Nothing Then
            doc.ReplyTo = objMessage.ReplyTo.ToString
        End If

        ' The subject of the email
        doc.Subject = objMessage.Subject

        ' An HTML body is written into a Notes stream and set as the content of a child MIME
        ' entity with the iso-8859-1 charset. A plain-text body is assigned directly to the Body
        ' item.
        If (objMessage.IsBodyHtml) Then
            Dim ndbStream = objNotesSession.CreateStream()

            Dim stream = doc.CreateMIMEEntity.createChildEntity()
            ndbStream.WriteText(objMessage.Body)
            stream.setContentFromText(ndbStream, "text/html;charset=""iso-8859-1""", 0)
            ndbStream.Close()
        Else
            doc.Body = objMessage.Body
        End If

        ' The flag is held in an Object variable and assigned to SAVEMESSAGEONSEND, so a copy of
        ' the memo is kept when it is sent.
        Dim vSaveMessageOnSend As Object
        vSaveMessageOnSend = True

        ' This save a copy in the Sent Items folder
        doc.SAVEMESSAGEONSEND = vSaveMessageOnSend

        Dim rtitem As Object
        ' Attachments are embedded, one by one, by full file path into a rich text item named
        ' "Attachment". rtitem is assigned only when there is at least one file.
        If objMessage.AttachmentFileNames.Count > 0 Then
            Dim obAttachment As Object

            'Create rich text item
            rtitem = doc.CREATERICHTEXTITEM("Attachment")
            'fieldname "Attachment"
            ' The full path and file name of the attachment
            For Each strAttach As String In objMessage.AttachmentFileNames
                obAttachment = _
                                rtitem.EMBEDOBJECT(1454, "", _
                         strAttach, "Attachment")
            Next
        End If

        ' The posted dated
        doc.PostedDate = Now()

        ' Sends the email
        doc.SEND(0)

        ' Clean up
        ndb = Nothing
        doc = Nothing
        rtitem = Nothing
        objNotesSession = Nothing

    End Sub

    ''' <summary>
    ''' Copies each incoming parameter into this component's own collection and runs the named
    ''' procedure with the copies. A SqlParameter can belong to only one SqlParameterCollection at a
    ''' time, so adding the originals here would fail while they are still in pc. Returns Nothing
    ''' when an error is passed to ErrorHandler.
    ''' </summary>
    Public Shared Function GetAnalysisIDs(ByVal pc As SqlClient.SqlParameterCollection, _
                                         ByVal strStoredProcedure As String) As DataView
        Dim dvID As DataView
        Try
            With New DataAccessComponent
                Dim pcl As SqlClient.SqlParameterCollection = .ParameterCollection
                'Parses the parameter collection because we cannot re-use the same
                'stored procedure to assign a ne parameter collection to the dataview
                'Assigning new values through the ParameterCollection property 
                'of the dataview is failing for some reason.
                For Each p As SqlClient.SqlParameter In pc
                    ' The full constructor carries over the name, type, size, direction,
                    ' nullability, precision, scale, source column, source version and value, so
                    ' each copy is passed to the procedure exactly as the original was.
                    Dim pm As New SqlClient.SqlParameter(p.ParameterName, p.SqlDbType, _
                                       p.Size, p.Direction, p.IsNullable, p.Precision, _
                                       p.Scale, p.SourceColumn, p.SourceVersion, p.Value)
                    pcl.Add(pm)
                    pm = Nothing
                Next
                dvID = .Retrieve(strStoredProcedure, pcl)
                .Dispose()
                pcl = Nothing
            End With
            Return dvID
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' First adds copies of the fixed parameters stored in the settings, then adds one parameter
    ''' for each OtherParameters entry, with its value read from row r. For example, an entry with
    ''' column "RoomID" takes its value from r("RoomID"). When r is Nothing, only the fixed
    ''' parameters are added. An error partway through leaves the parameters added so far in pcl.
    ''' </summary>
    Public Shared Sub SetAnalysisParameters(ByRef pcl As SqlClient.SqlParameterCollection, _
                                            ByVal r As DataRow, _
                                            ByVal objAnalysisSettings As TELLERA.Common.BaseObjects.DXGridSettings)
        Try
            Dim pm As SqlClient.SqlParameter
            For Each p As SqlClient.SqlParameter In objAnalysisSettings.Parameters
                pm = New SqlClient.SqlParameter(p.ParameterName, p.SqlDbType, _
                    p.Size, p.Direction, p.IsNullable, p.Precision, _
                    p.Scale, p.SourceColumn, p.SourceVersion, p.Value)

                pcl.Add(pm)
                pm = Nothing

            Next
            If r IsNot Nothing Then
                For Each objOtherParam As TELLERA.Common.BaseObjects.AnalysisParameter In objAnalysisSettings.OtherParameters
                    pcl.Add(objOtherParam.ParameterName, objOtherParam.ParameterType).Value = _
                            r(objOtherParam.ColumnName)
                Next
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Defaults to also setting ColumnsVisible from the filter.
    ''' </summary>
    Public Shared Function GetGridViewSettings(ByVal objFilter As BrowseFilter) As TELLERA.Common.BaseObjects.DXGridSettings
        Return GetGridViewSettings(objFilter, True)
    End Function
    ''' <summary>
    ''' i is the position of a column among the shown fields only, so hidden fields do not use up an
    ''' index. Specific field names are matched before the field type is considered. "Month And
    ''' Year" takes two positions, month at i and year at i + 1. For example, visible fields [Date
    ''' field, "Month And Year", Money field] give DateColumns {0}, MonthColumns {1}, YearColumns
    ''' {2} and MoneyColumns {3}. Returns Nothing if an error is passed to ErrorHandler.
    ''' </summary>
    Public Shared Function GetGridViewSettings(ByVal objFilter As BrowseFilter, ByVal blnSetColumnsVisible As Boolean) As TELLERA.Common.BaseObjects.DXGridSettings
        Dim objSettings As New TELLERA.Common.BaseObjects.DXGridSettings
        Dim i As Integer
        Try
            If blnSetColumnsVisible Then
                objSettings.ColumnsVisible = objFilter.VisibleColumnCount()
            End If
            For Each objField As BrowseField In objFilter.Fields
                If objField.Show Then
                    If objField.UDF Then
                        ' UDF columns are recorded by field name rather than by position, for
                        ' automatic row height.
                        objSettings.AutoRowHeightColumns.Add(objField.FieldName)
                    End If
                    Select Case objField.FieldName
                        Case "Date Added", "Date Changed", "Date Deleted", "Notification Date", "Date Reviewed", "Trx Date", "Last Sync"
                            objSettings.DateTimeColumns.Add(i)
                        Case "Booking Day Of The Week", "Weekday"
                            objSettings.DayColumns.Add(i)
                        Case "Month"
                            objSettings.MonthColumns.Add(i)
                        Case "Month And Year"
                            objSettings.MonthColumns.Add(i)
                            ' The extra increment here, together with the one at the end of the
                            ' loop, moves the next field past the year column.
                            objSettings.YearColumns.Add(i + 1)
                            i += 1
                        Case "Year"
                            objSettings.YearColumns.Add(i)
                        Case Else
                            Select Case objField.FieldType
                                Case BrowseField.FieldDataType.Date
                                    objSettings.DateColumns.Add(i)
                                Case BrowseField.FieldDataType.DateTime
                                    objSettings.DateTimeColumns.Add(i)
                                Case BrowseField.FieldDataType.Money
                                    objSettings.MoneyColumns.Add(i)
                                Case BrowseField.FieldDataType.Percent
                                    objSettings.PercentColumns.Add(i)
                                Case BrowseField.FieldDataType.Time
                                    objSettings.TimeColumns.Add(i)
                                Case BrowseField.FieldDataType.Numeric
                                    ' Among numeric fields, only actual and expected head counts
                                    ' are listed as decimal columns. Other numeric fields get no
                                    ' formatting entry.
                                    Select Case objField.Field
                                        Case BrowseFieldType.ActualHead, BrowseFieldType.ExpectedHead
                                            objSettings.DecimalColumns.Add(i)
                                    End Select
                            End Select
                    End Select
                    i += 1
                End If
            Next
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try

        Return objSettings

    End Function
    ''' <summary>
    ''' Rejects the whole selection if any selected row already has a nonzero CrossListParentID.
    ''' Rows whose "Shares Space" text contains "*" also go into the parent list. Course IDs are
    ''' collected once each, even when several selected rows share an ID. A thrown message goes to
    ''' ErrorHandler and the function returns the default False.
    ''' </summary>
    Public Shared Function CampusShareSpace(ByVal intDomainTermID As Integer, ByVal intDomainID As Integer, ByVal intTermID As Integer, ByVal blnPublished As Boolean, ByVal dgvData As TELLERA.Common.Controls.DataGridView) As Boolean
        Try
            If dgvData.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                Dim lstCourses As New List(Of Integer)
                Dim lstParents As New List(Of Integer)
                For Each objRow As DataGridViewRow In dgvData.SelectedRows
                    If objRow.Cells("CrossListParentID").Value <> 0 Then
                        Throw New Exception("One or more selected Courses already Share Space.", Variables.TELLERAException)
                    Else
                        ' Nz turns a null cell into an empty string before the "*" check, so a
                        ' blank cell does not mark the course as a parent.
                        If Nz(objRow.Cells("Shares Space").Value, String.Empty).ToString.Contains("*") Then
                            If Not lstParents.Contains(objRow.Cells("Course ID").Value) Then
                                lstParents.Add(objRow.Cells("Course ID").Value)
                            End If
                        End If
                        If Not lstCourses.Contains(objRow.Cells("Course ID").Value) Then
                            lstCourses.Add(objRow.Cells("Course ID").Value)
                        End If
                    End If
                Next
                Return CampusShareSpace(intDomainTermID, intDomainID, intTermID, blnPublished, lstCourses, lstParents)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function
    ''' <summary>
    ''' Does the same as the grid overload above, but skips group rows and invalid row handles, and
    ''' reads cell display text. Under loose typing that text is compared with 0 and added to
    ''' integer lists. Text that is not a number raises a cast error, which goes to ErrorHandler,
    ''' and the call returns False.
    ''' </summary>
    Public Shared Function CampusShareSpace(ByVal intDomainTermID As Integer, ByVal intDomainID As Integer, ByVal intTermID As Integer, ByVal blnPublished As Boolean, ByVal gvData As DevExpress.XtraGrid.Views.Grid.GridView) As Boolean
        Try
            If gvData.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                Dim lstCourses As New List(Of Integer)
                Dim lstParents As New List(Of Integer)
                For Each intRowHandle As Integer In gvData.GetSelectedRows
                    If Not gvData.IsGroupRow(intRowHandle) AndAlso gvData.IsValidRowHandle(intRowHandle) Then
                        If gvData.GetRowCellDisplayText(intRowHandle, "CrossListParentID") <> 0 Then
                            Throw New Exception("One or more selected Courses already Share Space.", Variables.TELLERAException)
                        Else
                            If Nz(gvData.GetRowCellDisplayText(intRowHandle, "Shares Space"), String.Empty).ToString.Contains("*") Then
                                If Not lstParents.Contains(gvData.GetRowCellDisplayText(intRowHandle, "Course ID")) Then
                                    lstParents.Add(gvData.GetRowCellDisplayText(intRowHandle, "Course ID"))
                                End If
                            End If
                            If Not lstCourses.Contains(gvData.GetRowCellDisplayText(intRowHandle, "Course ID")) Then
                                lstCourses.Add(gvData.GetRowCellDisplayText(intRowHandle, "Course ID"))
                            End If
                        End If
                    End If
                Next
                Return CampusShareSpace(intDomainTermID, intDomainID, intTermID, blnPublished, lstCourses, lstParents)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

End Class
