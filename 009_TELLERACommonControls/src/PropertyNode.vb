' Builds the two-column Field/Value list shown for a navigator node's properties, loading one
' record for a service order, booking or reservation through a stored procedure. Callers set one
' of the ID properties and CategoryType, then call GetProperties, which caches the resulting
' DataView until the inherited Refresh flag asks for a reload. SetProperties walks every column of
' the first returned row, decides through a series of checks whether to hide it, gives it a
' caption from the title settings, formats its value by column name and appends it as a row.
Imports System.ComponentModel
Imports TELLERA.Common.Globals

Public Class PropertyNode
    Inherits TELLERA.Common.Controls.NavigatorNode

#Region "Class-level Variables"

    Private components As IContainer
    ''' <summary>
    ''' Only one of the three IDs is used per load, and zero counts as unset; SetProperties tries
    ''' service order first, then booking, and falls back to reservation even when that ID is zero
    ''' too.
    ''' </summary>
    Private intServiceOrderID As Integer
    Private intBookingID As Integer
    Private intReservationID As Integer
    ''' <summary>
    ''' Cached result of SetProperties, which GetProperties returns without a database call until
    ''' Refresh is set.
    ''' </summary>
    Private dvwProperties As DataView
    ''' <summary>
    ''' Chooses which columns survive: several category types show only the audit columns.
    ''' </summary>
    Private intCategoryType As Constants.CategoryType

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Registers the node with a designer container after normal construction, so the container can
    ''' dispose it.
    ''' </summary>
    Public Sub New(ByVal Container As IContainer)
        MyClass.New()

        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Normal and selected icons use the same image-list slot, so the icon does not change when
        ' the node is selected.
        Me.ImageIndex = 6
        Me.SelectedImageIndex = 6
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

#Region "Class Properties"

    Public Property ServiceOrderID() As Integer
        Get
            Return intServiceOrderID
        End Get
        Set(ByVal Value As Integer)
            intServiceOrderID = Value
        End Set
    End Property

    Public Property CategoryType() As Constants.CategoryType
        Get
            Return intCategoryType
        End Get
        Set(ByVal Value As Constants.CategoryType)
            intCategoryType = Value
        End Set
    End Property

    Public Property BookingID() As Integer
        Get
            Return intBookingID
        End Get
        Set(ByVal Value As Integer)
            intBookingID = Value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal Value As Integer)
            intReservationID = Value
        End Set
    End Property

#End Region

#Region "Class Methods"

    Public Function GetProperties() As DataView

        ' Reloads when nothing is cached yet or the inherited Refresh flag is true; Refresh is not
        ' cleared here, so every call reloads while it stays set.
        If dvwProperties Is Nothing OrElse Me.Refresh Then SetProperties()

        Return dvwProperties

    End Function

    Private Sub SetProperties()

        Dim accDataAccess As New DataAccessComponent
        Dim colPropList As SqlClient.SqlParameterCollection = accDataAccess.ParameterCollection
        Dim intID As Integer
        Dim strStoredProcedure As String
        Dim drwRecord As DataRow
        Dim drvRecord As DataRowView
        Dim dviProperties As DataView
        Dim dcoCol As DataColumn
        Dim tblProperties As New DataTable("Data")

        'Check to see if the current parent is a service order, a booking or a reservation.
        If Me.intServiceOrderID <> 0 Then
            intID = Me.intServiceOrderID
            strStoredProcedure = "tellera_RES_Navigator_Properties_ServiceOrder"
        ElseIf Me.intBookingID <> 0 Then
            intID = Me.intBookingID
            strStoredProcedure = "tellera_RES_Navigator_Properties_Booking"
        Else
            intID = Me.intReservationID
            strStoredProcedure = "tellera_RES_Navigator_Properties_Reservation"
        End If

        ' With ServiceOrderID 0 and BookingID 42, the branch above passes @ID = 42 to the Booking
        ' procedure, whatever ReservationID holds.
        colPropList.Add("@ID", SqlDbType.Int).Value = intID
        dviProperties = accDataAccess.Retrieve(strStoredProcedure, colPropList)

        ' With no rows the table gets no columns and the cached view is empty; when several rows
        ' come back, only the first is used.
        If dviProperties.Count <> 0 Then

            drvRecord = dviProperties.Item(0)

            tblProperties.Columns.Add("Field", Type.GetType("System.String"))
            tblProperties.Columns.Add("Value", Type.GetType("System.String"))

            For Each dcoCol In dviProperties.Table.Columns
                ' Each column starts visible, and the checks below run in order, so a later one
                ' can overrule an earlier one: Reviewed may be kept by the type-code check, then
                ' hidden by the category-type Select Case for a reservation node.
                Dim blnIgnorePropertyField As Boolean = False
                Dim strPropertyTypeCode As String

                If dcoCol.ColumnName = "Reconfirm Date" AndAlso Nz(drvRecord.Item("Reconfirm Date"), Nothing) = Nothing Then
                    blnIgnorePropertyField = True
                End If

                ' These columns only feed other checks (Cancel, Reviewed, State), so they are read
                ' from the record but never listed.
                If dcoCol.ColumnName = "StatusTypeID" OrElse dcoCol.ColumnName = "ResourceCategoryTypeCode" OrElse
                    dcoCol.ColumnName = "UseStates" Then
                    blnIgnorePropertyField = True
                End If

                'Only show reviewed checkbox on categories.
                If dcoCol.ColumnName = "Reviewed" Then
                    strPropertyTypeCode = drvRecord.Item("ResourceCategoryTypeCode").ToString()
                    ' Only resource category codes CAT, RSO and RES keep Reviewed at this point.
                    If strPropertyTypeCode = "CAT" OrElse strPropertyTypeCode = "RSO" OrElse
                        strPropertyTypeCode = "RES" Then
                        blnIgnorePropertyField = False
                    Else
                        blnIgnorePropertyField = True
                    End If
                End If

                If dcoCol.ColumnName = "State" Then
                    ' This file has no Option Strict, so the UseStates field is converted to
                    ' Boolean at run time.
                    blnIgnorePropertyField = Not drvRecord.Item("UseStates")
                End If

                If dcoCol.ColumnName = "Cancel Reason" OrElse dcoCol.ColumnName = "Cancel By" OrElse dcoCol.ColumnName = "Cancel Date" Then
                    ' Cancellation details appear only on a record whose StatusTypeID equals
                    ' Canceled.
                    blnIgnorePropertyField = Not (drvRecord.Item("StatusTypeID") = Constants.StatusType.Canceled)
                End If

                If dcoCol.ColumnName = "Estimated Count" OrElse dcoCol.ColumnName = "Guaranteed Count" OrElse dcoCol.ColumnName = "Actual Count" Then
                    If intCategoryType = Constants.CategoryType.Booking Then
                        blnIgnorePropertyField = True
                    End If
                End If

                ' Reservation, service order, group and rotation nodes can show only the six audit
                ' columns, and category nodes also get Reviewed; other types skip this filter
                ' entirely.
                Select Case intCategoryType

                    Case Constants.CategoryType.Reservation, Constants.CategoryType.ServiceOrder, Constants.CategoryType.Group, Constants.CategoryType.Rotation
                        Select Case dcoCol.ColumnName
                            Case "Date Added", "Date Changed", "Added By", "Changed By", "Date Deleted", "Deleted By"
                            Case Else
                                blnIgnorePropertyField = True
                        End Select

                    Case Constants.CategoryType.Category
                        Select Case dcoCol.ColumnName
                            Case "Date Added", "Date Changed", "Added By", "Changed By", "Date Deleted", "Deleted By", "Reviewed"
                            Case Else
                                blnIgnorePropertyField = True
                        End Select

                End Select

                ' License keys and the calendar-style setting can still hide a column that every
                ' earlier check left visible.
                If dcoCol.ColumnName = "Proximity Code" _
                    AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ManageAttendee) Then blnIgnorePropertyField = True
                If dcoCol.ColumnName = "Web User" _
                    AndAlso Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web) Then blnIgnorePropertyField = True
                If dcoCol.ColumnName = "Calendar Style" AndAlso Not Variables.TELLERASettings.UseCalendarStyles Then blnIgnorePropertyField = True

                Select Case dcoCol.ColumnName
                    ' The label columns are never listed because their values are joined into the
                    ' Phone and Fax captions below.
                    Case "PhoneLabel", "FaxLabel", "AltPhoneLabel", "AltFaxLabel"
                        blnIgnorePropertyField = True
                End Select

                If blnIgnorePropertyField = False Then

                    drwRecord = tblProperties.NewRow

                    Select Case dcoCol.ColumnName
                        Case "Group" : drwRecord(0) = Variables.TELLERASettings.GroupTitleSingular
                        Case "Contact" : drwRecord(0) = Variables.TELLERASettings.FirstContactTitle
                        ' A FirstContactTitle of "Contact" and a PhoneLabel of "Mobile" give the
                        ' caption "Contact Mobile".
                        Case "Phone" : drwRecord(0) = Variables.TELLERASettings.FirstContactTitle & " " & drvRecord.Item("PhoneLabel")
                        Case "Fax" : drwRecord(0) = Variables.TELLERASettings.FirstContactTitle & " " & drvRecord.Item("FaxLabel")
                        Case "EmailAddress" : drwRecord(0) = Variables.TELLERASettings.FirstContactTitle & " Email Address"
                        Case "AltContact" : drwRecord(0) = Variables.TELLERASettings.SecondContactTitle
                        Case "AltPhone" : drwRecord(0) = Variables.TELLERASettings.SecondContactTitle & " " & drvRecord.Item("AltPhoneLabel")
                        Case "AltFax" : drwRecord(0) = Variables.TELLERASettings.SecondContactTitle & " " & drvRecord.Item("AltFaxLabel")
                        Case "AltEmailAddress" : drwRecord(0) = Variables.TELLERASettings.SecondContactTitle & " Email Address"
                        Case "BillingReference" : drwRecord(0) = Variables.TELLERASettings.BillingReferenceTitleSingular
                        Case "PONumber" : drwRecord(0) = Variables.TELLERASettings.PONumberTitle
                        Case "SalesCategory" : drwRecord(0) = Variables.TELLERASettings.SalesCategoryTitleSingular
                        Case "BillToGroup" : drwRecord(0) = "Bill To " & Variables.TELLERASettings.GroupTitleSingular
                        Case "Room" : drwRecord(0) = Variables.TELLERASettings.RoomTitleSingular
                        Case "Building" : drwRecord(0) = Variables.TELLERASettings.BuildingTitleSingular
                        Case "Payment Type" : drwRecord(0) = Variables.TELLERASettings.PaymentTypeTitleSingular
                        Case "Coordinator" : drwRecord(0) = Variables.TELLERASettings.EventCoordinatorTitle
                        Case "Salesperson" : drwRecord(0) = Variables.TELLERASettings.SalespersonTitle
                        ' Columns without a configured title keep their database column name as
                        ' the caption.
                        Case Else : drwRecord(0) = dcoCol.ColumnName
                    End Select

                    ' Null values skip all formatting below.
                    If Functions.IsNull(drvRecord.Item(dcoCol.ColumnName)) Then
                        drwRecord(1) = Nz(drvRecord.Item(dcoCol.ColumnName), String.Empty)
                    Else
                        Select Case dcoCol.ColumnName
                            Case "Date", "Reconfirm Date"
                                drwRecord(1) = Format(drvRecord.Item(dcoCol.ColumnName), Variables.TELLERAUser.FormatDateShortPlusDay)
                            Case "Reserved Start Time", "Reserved End Time", "Event Start Time", "Event End Time", "Start Time", "End Time"
                                drwRecord(1) = Format(drvRecord.Item(dcoCol.ColumnName), Variables.TELLERAUser.FormatTime)
                            Case "Date Added", "Date Changed", "Date Deleted", "Cancel Date"
                                ' Audit and cancel timestamps pass through
                                ' Functions.ConvertAuditDate before the user's short date-time
                                ' format is applied.
                                drwRecord(1) = Format(Functions.ConvertAuditDate(CDate(drvRecord.Item(dcoCol.ColumnName))), Variables.TELLERAUser.FormatDateTimeShort)
                            ' Only line-feed characters are replaced, so the carriage return of a
                            ' CRLF pair stays in the text.
                            Case Else
                                'Make all text on one line by removing line breaks (if there are any.).
                                drwRecord(1) = Replace(Nz(drvRecord.Item(dcoCol.ColumnName), String.Empty), vbLf, Space(1))
                        End Select
                    End If

                    tblProperties.Rows.Add(drwRecord)

                End If

            Next

        End If

        ' A new view replaces the cached one on every load, so a caller holding the old view keeps
        ' the earlier data.
        dvwProperties = New DataView
        dvwProperties.Table = tblProperties

        ' Only the new rows in tblProperties are kept, so the data-access component and the
        ' retrieved view are released here.
        accDataAccess.Dispose()
        accDataAccess = Nothing
        colPropList = Nothing
        dviProperties.Dispose()
        dviProperties = Nothing

    End Sub

#End Region

End Class
