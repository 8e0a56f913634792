''' <summary>
''' Holds one billing transaction in a private structure and reads and writes it through one stored
''' procedure, choosing Retrieve, Create or Edit with the EditType parameter. Load fills the fields
''' and also stores the procedure's column schema in Columns. Validated walks that schema to decide
''' which rules apply and which length limits to enforce. Save validates first, then creates the row
''' when ID is 0 or edits it otherwise, sending ChangeCounter along; a zero success result raises an
''' exception. For entries whose base type is Charge, Save then writes the edited rows of the
''' Bookings view as child transactions linked by ParentTransactionID, so the parent's ID must be
''' known before SaveBookings runs.
''' </summary>
Public Class PaymentEntry

    Inherits TELLERA.Common.BaseObjects.TELLERAObject
#Region "Entity Framework -----------------------------------------------------------------------------------------------"

    ''' <summary>
    ''' Value-type store for the persisted fields; the class keeps one instance in
    ''' stcCurrentPaymentEntry and the properties read and write its members in place.
    ''' </summary>
    Private Structure stcPaymentEntry

        Public DepartmentID As Integer
        Public Department As String
        Public TransactionDate As Date
        Public TransactionType As TELLERA.Common.Constants.TransactionType
        ''' <summary>
        ''' Drives behaviour: Validated uses it to decide whether a reservation or invoice number is
        ''' required, and Save writes bookings only when it is Charge. Save does not send it; the
        ''' procedure receives only TransactionType.
        ''' </summary>
        Public TransactionBaseType As TELLERA.Common.Constants.TransactionType
        Public InvoiceNumber As String
        Public CheckNumber As String
        Public ReservationID As Integer
        Public Amount As Double
        Public Notes As String
        Public Void As Boolean
        ''' <summary>
        ''' On Load a null is mapped to the Date default value; Save does not send it back.
        ''' </summary>
        Public VoidDate As Date
        Public VoidComment As String
        Public PayTypeID As Integer
        Public BookingID As Integer
        ''' <summary>
        ''' Set from the record on Load; Save does not send it back.
        ''' </summary>
        Public TransactionLockDays As Integer
        Public ChangeCounter As Integer
        ''' <summary>
        ''' Booking allocation rows for a charge; SaveBookings reads the columns Edited, Amount,
        ''' TransactionID and "Booking No." and sets this view's RowFilter.
        ''' </summary>
        Public Bookings As DataView

    End Structure
#End Region

#Region "Data Access Provider -------------------------------------------------------------------------------------------"
#End Region

#Region "Class Module Methods - Variables -------------------------------------------------------------------------------"
    ''' <summary>
    ''' Created at the start of Load and Save and disposed and cleared before they return normally,
    ''' so no connection outlives one call; SaveBookings uses its own component.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent
#End Region

#Region "Event Declarations ---------------------------------------------------------------------------------------------"
#End Region

#Region "TELLERA Collection Methods - Variables -----------------------------------------------------------------------------"
#End Region

#Region "Class Member Variables -----------------------------------------------------------------------------------------"

    Private blnDisableAlerts As Boolean
    Private stcCurrentPaymentEntry As stcPaymentEntry

#End Region

#Region "Public Member Methods ------------------------------------------------------------------------------------------"
    Public Property DisableAlerts() As Boolean
        Get
            Return blnDisableAlerts
        End Get
        Set(ByVal Value As Boolean)
            blnDisableAlerts = Value
        End Set
    End Property
    Public Property DepartmentID() As Integer
        Get
            Return stcCurrentPaymentEntry.DepartmentID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentPaymentEntry.DepartmentID = Value
        End Set
    End Property
    Public Property Department() As String
        Get
            Return stcCurrentPaymentEntry.Department
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentEntry.Department = Value
        End Set
    End Property
    Public Property TransactionDate() As Date
        Get
            Return stcCurrentPaymentEntry.TransactionDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentPaymentEntry.TransactionDate = Value
        End Set
    End Property
    Public Property TransactionType() As TELLERA.Common.Constants.TransactionType
        Get
            Return stcCurrentPaymentEntry.TransactionType
        End Get
        Set(ByVal Value As TELLERA.Common.Constants.TransactionType)
            stcCurrentPaymentEntry.TransactionType = Value
        End Set
    End Property
    Public Property TransactionBaseType() As TELLERA.Common.Constants.TransactionType
        Get
            Return stcCurrentPaymentEntry.TransactionBaseType
        End Get
        Set(ByVal Value As TELLERA.Common.Constants.TransactionType)
            stcCurrentPaymentEntry.TransactionBaseType = Value
        End Set
    End Property
    Public Property InvoiceNumber() As String
        Get
            Return stcCurrentPaymentEntry.InvoiceNumber
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentEntry.InvoiceNumber = Value
        End Set
    End Property
    Public Property CheckNumber() As String
        Get
            Return stcCurrentPaymentEntry.CheckNumber
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentEntry.CheckNumber = Value
        End Set
    End Property
    Public Property ReservationID() As Integer
        Get
            Return stcCurrentPaymentEntry.ReservationID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentPaymentEntry.ReservationID = Value
        End Set
    End Property
    Public Property Amount() As Double
        Get
            Return stcCurrentPaymentEntry.Amount
        End Get
        Set(ByVal Value As Double)
            stcCurrentPaymentEntry.Amount = Value
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return stcCurrentPaymentEntry.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentEntry.Notes = Value
        End Set
    End Property
    Public Property Void() As Boolean
        Get
            Return stcCurrentPaymentEntry.Void
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentPaymentEntry.Void = Value
        End Set
    End Property
    Public Property VoidDate() As Date
        Get
            Return stcCurrentPaymentEntry.VoidDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentPaymentEntry.VoidDate = Value
        End Set
    End Property
    Public Property VoidComment() As String
        Get
            Return stcCurrentPaymentEntry.VoidComment
        End Get
        Set(ByVal Value As String)
            stcCurrentPaymentEntry.VoidComment = Value
        End Set
    End Property
    Public Property PayTypeID() As Integer
        Get
            Return stcCurrentPaymentEntry.PayTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentPaymentEntry.PayTypeID = Value
        End Set
    End Property
    Public Property BookingID() As Integer
        Get
            Return stcCurrentPaymentEntry.BookingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentPaymentEntry.BookingID = Value
        End Set
    End Property

    Public Property TransactionLockDays() As Integer
        Get
            Return stcCurrentPaymentEntry.TransactionLockDays
        End Get
        Set(ByVal Value As Integer)
            stcCurrentPaymentEntry.TransactionLockDays = Value
        End Set
    End Property

    ''' <summary>
    ''' The view is held by reference, so the RowFilter that SaveBookings sets stays visible to the
    ''' caller after Save.
    ''' </summary>
    Public Property Bookings() As DataView
        Get
            Return stcCurrentPaymentEntry.Bookings
        End Get
        Set(value As DataView)
            stcCurrentPaymentEntry.Bookings = value
        End Set
    End Property
#End Region

#Region "Private Member Methods -----------------------------------------------------------------------------------------"

    ''' <summary>
    ''' A new entry starts as a PaymentEntry of base type PaymentEntry in the logged-in user's
    ''' default currency; the base class receives a display name and the stored procedure name.
    ''' </summary>
    Public Sub New()
        MyBase.New("Payment Entry", "tellera_BIL_PaymentEntry_Edit")
        stcCurrentPaymentEntry.TransactionType = TELLERA.Common.Constants.TransactionType.PaymentEntry
        stcCurrentPaymentEntry.TransactionBaseType = TELLERA.Common.Constants.TransactionType.PaymentEntry

        CurrencySymbolID = TELLERA.Common.Globals.Variables.TELLERAUser.DefaultCurrencyID
    End Sub

    ''' <summary>
    ''' Retrieves one entry by ID and copies each column into the structure and the base audit
    ''' fields. Nullable text columns pass through Nz, so DBNull becomes an empty string; the other
    ''' columns are assigned directly, so a DBNull in them fails the conversion. If no row matches,
    ''' every field keeps its previous value.
    ''' </summary>
    Public Overrides Sub Load(ByVal intPaymentEntryID As Integer)
        dac = New TELLERA.Common.DataAccessComponent
        Dim dpcPaymentEntry As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        With dpcPaymentEntry
            .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Retrieve
            .Add("@ID", SqlDbType.Int).Value = intPaymentEntryID
        End With

        Dim dtrPaymentEntry As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, dpcPaymentEntry)
        ' Validated iterates these schema rows, taking column names, sizes and nullability from
        ' them.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, dpcPaymentEntry)

        If dtrPaymentEntry.Read Then
            Me.ID = dtrPaymentEntry("ID")
            stcCurrentPaymentEntry.DepartmentID = dtrPaymentEntry("DepartmentID")
            stcCurrentPaymentEntry.Department = dtrPaymentEntry("Department")
            stcCurrentPaymentEntry.TransactionDate = dtrPaymentEntry("Date")
            stcCurrentPaymentEntry.TransactionType = dtrPaymentEntry("Type")
            stcCurrentPaymentEntry.TransactionBaseType = dtrPaymentEntry("BaseType")
            stcCurrentPaymentEntry.InvoiceNumber = TELLERA.Common.Globals.Functions.Nz(dtrPaymentEntry("InvoiceNo"), String.Empty)
            stcCurrentPaymentEntry.CheckNumber = TELLERA.Common.Globals.Functions.Nz(dtrPaymentEntry("CheckNo"), String.Empty)
            stcCurrentPaymentEntry.ReservationID = dtrPaymentEntry("ReservationID")
            stcCurrentPaymentEntry.Amount = dtrPaymentEntry("Amount")
            stcCurrentPaymentEntry.Notes = TELLERA.Common.Globals.Functions.Nz(dtrPaymentEntry("Notes"), String.Empty)
            stcCurrentPaymentEntry.Void = dtrPaymentEntry("Void")
            ' Nothing for a Date is its default value, not a null.
            stcCurrentPaymentEntry.VoidDate = TELLERA.Common.Globals.Functions.Nz(dtrPaymentEntry("VoidDate"), Nothing)
            stcCurrentPaymentEntry.VoidComment = TELLERA.Common.Globals.Functions.Nz(dtrPaymentEntry("VoidComment"), String.Empty)
            stcCurrentPaymentEntry.PayTypeID = dtrPaymentEntry("PayTypeID")
            stcCurrentPaymentEntry.BookingID = dtrPaymentEntry("BookingID")
            stcCurrentPaymentEntry.TransactionLockDays = dtrPaymentEntry("TransactionLockDays")
            ' The stored currency replaces the user default set in the constructor.
            CurrencySymbolID = dtrPaymentEntry("CurrencySymbolID")
            Me.DateAdded = dtrPaymentEntry("DateAdded")
            Me.AddedBy = dtrPaymentEntry("AddedBy")
            Me.DateChanged = dtrPaymentEntry("DateChanged")
            Me.ChangedBy = dtrPaymentEntry("ChangedBy")
            ' Save sends this back with an edit; a zero Success then produces the "Another user
            ' has made changes" exception.
            Me.ChangeCounter = dtrPaymentEntry("ChangeCounter")
        End If
        dtrPaymentEntry.Close()

        dac.Dispose()
        dac = Nothing
        dpcPaymentEntry = Nothing
        dtrPaymentEntry = Nothing
    End Sub

    ''' <summary>
    ''' Returns True after a successful write. It returns False by default when Validated fails,
    ''' after the errors have already been shown. A rejected write throws instead of returning.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim blnNew As Boolean, intEditType As Integer
        Dim intNewID As Integer, intSuccess As Integer
        If Validated() Then
            dac = New TELLERA.Common.DataAccessComponent(True)
            Dim dpcPaymentEntry As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With dpcPaymentEntry
                ' ID 0 marks an unsaved entry; blnNew records this for SaveBookings, which filters
                ' rows differently for new entries.
                If Me.ID = 0 Then
                    intEditType = TELLERA.Common.Constants.EditType.Create
                    blnNew = True
                Else
                    intEditType = TELLERA.Common.Constants.EditType.Edit
                End If
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = Me.ID
                .Add("@DepartmentID", SqlDbType.Int).Value = stcCurrentPaymentEntry.DepartmentID
                .Add("@TransactionDate", SqlDbType.DateTime).Value = stcCurrentPaymentEntry.TransactionDate
                .Add("@TransactionType", SqlDbType.Int).Value = stcCurrentPaymentEntry.TransactionType
                .Add("@InvoiceNo", SqlDbType.NVarChar).Value = stcCurrentPaymentEntry.InvoiceNumber
                .Add("@CheckNo", SqlDbType.NVarChar).Value = stcCurrentPaymentEntry.CheckNumber
                .Add("@ReservationID", SqlDbType.Int).Value = stcCurrentPaymentEntry.ReservationID
                .Add("@Amount", SqlDbType.Money).Value = stcCurrentPaymentEntry.Amount
                .Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentPaymentEntry.Notes
                .Add("@Void", SqlDbType.Bit).Value = stcCurrentPaymentEntry.Void
                .Add("@VoidComment", SqlDbType.NVarChar).Value = stcCurrentPaymentEntry.VoidComment
                .Add("@PayTypeID", SqlDbType.Int).Value = stcCurrentPaymentEntry.PayTypeID
                .Add("@BookingID", SqlDbType.Int).Value = stcCurrentPaymentEntry.BookingID
                .Add("@CurrencySymbolID", SqlDbType.Int).Value = CurrencySymbolID


                .Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                .Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
            End With

            Dim dtrPaymentEntry As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, dpcPaymentEntry)

            ' Create returns the new key in NextCounter, while Edit returns a Success flag, so the
            ' two results are read differently.
            If intEditType = TELLERA.Common.Constants.EditType.Create Then
                If dtrPaymentEntry.Read Then
                    Me.ID = dtrPaymentEntry("NextCounter")
                    dtrPaymentEntry.Close()
                    ' Assigning the Boolean to an Integer gives -1 for True and 0 for False, so
                    ' any new ID above 0 counts as success. Me.ID has to be set here, before
                    ' SaveBookings links each child row to it.
                    intSuccess = (Me.ID > 0)
                End If
            Else
                If dtrPaymentEntry.Read Then
                    intSuccess = dtrPaymentEntry("Success")
                    dtrPaymentEntry.Close()
                End If
            End If

            ' The value is 0 both when the procedure reports failure and when it returns no row at
            ' all, so either case is reported as a conflicting edit and Invalid is set.
            If intSuccess = 0 Then
                Me.Invalid = True
                dtrPaymentEntry.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If


            ' Only charges carry booking allocations; for other base types, or when no Bookings
            ' view was supplied, only the main row is written.
            If stcCurrentPaymentEntry.TransactionBaseType = TELLERA.Common.Constants.TransactionType.Charge Then
                If Not stcCurrentPaymentEntry.Bookings Is Nothing Then
                    SaveBookings(blnNew)
                End If
            End If

            dac.Dispose()
            dac = Nothing
            dtrPaymentEntry = Nothing
            Return True
        End If
    End Function

    Private Sub SaveBookings(ByVal blnNew As Boolean)
        Dim dacBooking As TELLERA.Common.DataAccessComponent = Nothing
        Try

            Dim dpcBooking As SqlClient.SqlParameterCollection
            Dim drvBooking As DataRowView
            dacBooking = New TELLERA.Common.DataAccessComponent
            dpcBooking = dacBooking.ParameterCollection
            ' New entries write only edited rows with a positive amount, while existing entries
            ' write every edited row, zero amounts included. Example: a row with Edited=1,
            ' Amount=0, TransactionID=12 is skipped when blnNew is True but sent as an Edit of ID
            ' 12 otherwise.
            If blnNew Then
                stcCurrentPaymentEntry.Bookings.RowFilter = "Edited <> 0 AND Amount > 0"
            Else
                stcCurrentPaymentEntry.Bookings.RowFilter = "Edited <> 0"
            End If
            For Each drvBooking In stcCurrentPaymentEntry.Bookings
                With dpcBooking
                    ' One collection is reused, so it is cleared before each row; a row with
                    ' TransactionID 0 is created and gets no @ID parameter.
                    .Clear()
                    If drvBooking("TransactionID") = 0 Then
                        .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Create
                    Else
                        .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Edit
                        .Add("@ID", SqlDbType.Int).Value = drvBooking("TransactionID")
                    End If
                    .Add("@DepartmentID", SqlDbType.Int).Value = stcCurrentPaymentEntry.DepartmentID
                    .Add("@TransactionDate", SqlDbType.DateTime).Value = stcCurrentPaymentEntry.TransactionDate
                    ' Every child is written as a PaymentEntry, whatever the parent's type.
                    .Add("@TransactionType", SqlDbType.Int).Value = TELLERA.Common.Constants.TransactionType.PaymentEntry
                    .Add("@ReservationID", SqlDbType.Int).Value = stcCurrentPaymentEntry.ReservationID
                    .Add("@Amount", SqlDbType.Money).Value = drvBooking("Amount")
                    .Add("@Void", SqlDbType.Bit).Value = stcCurrentPaymentEntry.Void
                    .Add("@BookingID", SqlDbType.Int).Value = drvBooking("Booking No.")
                    ' Me.ID is the key that Save has just received or edited.
                    .Add("@ParentTransactionID", SqlDbType.Int).Value = Me.ID
                    .Add("@CurrencySymbolID", SqlDbType.Int).Value = CurrencySymbolID
                    .Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                End With
                dacBooking.Execute(Me.StoredProcedure, dpcBooking)
            Next

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Not dacBooking Is Nothing Then
                dacBooking.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Only columns listed in Columns are checked, and text limits and required flags come from
    ''' each row's ColumnSize and AllowDBNull. Errors collect in the base ErrorList. If any exist
    ''' they are shown and the function returns False by default; otherwise it returns True.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        MyBase.Validated()
        For Each drvColumns As DataRow In Me.Columns.Rows

            Select Case drvColumns("ColumnName").ToString
                Case "ReservationID"
                    ' Required only for charge, payment and refund base types. Example: a Charge
                    ' with ReservationID 0 adds an error, but an Invoice with 0 does not.
                    If stcCurrentPaymentEntry.ReservationID = 0 Then
                        Select Case stcCurrentPaymentEntry.TransactionBaseType
                            Case TELLERA.Common.Constants.TransactionType.Charge, TELLERA.Common.Constants.TransactionType.PaymentEntry, TELLERA.Common.Constants.TransactionType.Refund
                                MyBase.ErrorList.Add("Reservation number is not valid.")
                        End Select
                    End If
                Case "Date"
                    TELLERA.Common.Globals.Functions.ValidateFieldDate(stcCurrentPaymentEntry.TransactionDate, "Transaction Date", True, MyBase.ErrorList)
                Case "DepartmentID"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentPaymentEntry.DepartmentID, "Department", MyBase.ErrorList)
                Case "InvoiceNo"
                    ' Required only for Invoice and Credit base types; for other types it may be
                    ' empty, and its maximum length is the column size.
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentPaymentEntry.InvoiceNumber, "Invoice Number", stcCurrentPaymentEntry.TransactionBaseType = TELLERA.Common.Constants.TransactionType.Invoice OrElse stcCurrentPaymentEntry.TransactionBaseType = TELLERA.Common.Constants.TransactionType.Credit, drvColumns("ColumnSize"), MyBase.ErrorList)
                Case "CheckNo"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentPaymentEntry.CheckNumber, TELLERA.Common.Globals.Variables.TELLERASettings.CheckNumberTitle, Not drvColumns("AllowDBNull"), drvColumns("ColumnSize"), MyBase.ErrorList)
                Case "Notes"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentPaymentEntry.Notes, "Notes", Not drvColumns("AllowDBNull"), drvColumns("ColumnSize"), MyBase.ErrorList)
                Case "VoidComment"
                    ' A void comment becomes required once the entry is voided.
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentPaymentEntry.VoidComment, "Void Comment", stcCurrentPaymentEntry.Void, drvColumns("ColumnSize"), MyBase.ErrorList)
                Case "PayTypeID"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(stcCurrentPaymentEntry.PayTypeID, TELLERA.Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular, MyBase.ErrorList)
                Case "CurrencySymbolID"
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(CurrencySymbolID, "Currency", MyBase.ErrorList)
            End Select
            ' Called for each column, whether or not a rule matched it.
            MyBase.SetSelectedField(drvColumns("ColumnName"))
        Next

        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            Return True
        End If
    End Function

    Public Overrides Function Delete(intID As Integer) As Boolean
    End Function
#End Region
    Private _CurrencySymbolID As Integer
    ''' <summary>
    ''' Set to the user's default in the constructor and replaced on Load. It is sent with the main
    ''' row and with each booking row, and Validated checks it as a combo-box choice.
    ''' </summary>
    Public Property CurrencySymbolID() As Integer
        Get
            Return _CurrencySymbolID
        End Get
        Set(ByVal value As Integer)
            _CurrencySymbolID = value
        End Set
    End Property

End Class
