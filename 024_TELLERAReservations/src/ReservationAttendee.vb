' Holds one attendee of a reservation and moves it to and from the database through the
' tellera_RES_Attendee_Edit stored procedure, whose edit-type parameter chooses load, insert,
' update or delete. Load fills the private structure, the audit fields and the Columns schema.
' Validated walks that schema to check email, name and phone against each column's nullability and
' size. Save runs Validated before writing and sends ChangeCounter back so a concurrent edit is
' caught. Each database method creates its own DataAccessComponent and disposes it before it
' finishes.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Math
Imports System.Data.SqlClient

Public Class ReservationAttendee
  : Inherits TELLERAObject

#Region " Reservation Attendee Structure "
  ''' <summary>
  ''' Backing store for every public property; ID and the audit fields are kept outside it.
  ''' </summary>
  Private Structure stcReservationAttendee
    Dim ReservationID As Integer
    Dim EmailAddress As String
    Dim Name As String
    Dim Phone As String
    Dim Invited As Boolean
    Dim ExternalAttendee As Boolean
  End Structure

  Private stcCurrentReservationAttendee As New stcReservationAttendee

#End Region

#Region " Attributes "

  ''' <summary>
  ''' Recreated at the start of Load, Save and Delete, then disposed and set to Nothing at the end
  ''' of each, so it holds nothing between calls.
  ''' </summary>
  Private dac As DataAccessComponent

#End Region

#Region " Class Properties "
  Public Property ReservationID() As Integer
    Get
      Return stcCurrentReservationAttendee.ReservationID
    End Get
    Set(ByVal Value As Integer)
      stcCurrentReservationAttendee.ReservationID = Value
    End Set
  End Property

  Public Property EmailAddress() As String
    Get
      Return stcCurrentReservationAttendee.EmailAddress
    End Get
    Set(ByVal Value As String)
      stcCurrentReservationAttendee.EmailAddress = Value
    End Set
  End Property

  ''' <summary>
  ''' Maps to the structure's Name field, which is separate from the Name passed to
  ''' Messages.VerifyDelete in Delete.
  ''' </summary>
  Public Property AttendeeName() As String
    Get
      Return stcCurrentReservationAttendee.Name
    End Get
    Set(ByVal Value As String)
      stcCurrentReservationAttendee.Name = Value
    End Set
  End Property

  Public Property Phone() As String
    Get
      Return stcCurrentReservationAttendee.Phone
    End Get
    Set(ByVal Value As String)
      stcCurrentReservationAttendee.Phone = Value
    End Set
  End Property

  Public Property Invited() As Boolean
    Get
      Return stcCurrentReservationAttendee.Invited
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentReservationAttendee.Invited = Value
    End Set
  End Property

  Public Property ExternalAttendee() As Boolean
    Get
      Return stcCurrentReservationAttendee.ExternalAttendee
    End Get
    Set(ByVal Value As Boolean)
      stcCurrentReservationAttendee.ExternalAttendee = Value
    End Set
  End Property

#End Region

#Region " Class Methods "
  ''' <summary>
  ''' ReservationAttendee constructor
  ''' </summary>
  Public Sub New()
    ' Gives the base class a display name and the stored procedure name.
    MyBase.New("Reservation Attendee", "tellera_RES_Attendee_Edit")
  End Sub

  ''' <summary>
  ''' ReservationAttendee constructor
  ''' </summary>
  Public Sub New(ByVal intReservationID As Integer)
    ' Chains to the parameterless constructor so the base setup happens before the reservation is
    ' assigned; an attendee built this way has ID 0, so Save inserts it.
    Me.New()
    stcCurrentReservationAttendee.ReservationID = intReservationID
  End Sub

  ''' <summary>
  ''' The Load method retrieves a specific reservation attendee from the 
  ''' database based on the Reservation Attedee ID passed to the method.
  ''' </summary>
  Public Overrides Sub Load(ByVal intReservationAttendeeID As Integer)
    Dim dtrReader As DataTableReader
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent
    colParameters = dac.ParameterCollection
    With colParameters
      ' LoadItem together with the attendee's own ID selects a single row.
      .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.LoadItem
      .Add("@ID", SqlDbType.Int).Value = intReservationAttendeeID
    End With

    dtrReader = dac.ExecuteReader(StoredProcedure, colParameters)
    ' Columns takes the schema of the same call, and Validated later reads each column's
    ' AllowDBNull and ColumnSize from it.
    Columns = dac.GetSchemaTable(StoredProcedure, colParameters)

    ' If no row matches, nothing is overwritten and the object keeps its previous values.
    If dtrReader.Read() Then
      ID = dtrReader.Item("ID")
      stcCurrentReservationAttendee.ReservationID = dtrReader.Item("ReservationID")
      stcCurrentReservationAttendee.EmailAddress = dtrReader.Item("EmailAddress")
      ' Name and Phone may be NULL and become empty strings through Nz; the other columns are
      ' assigned directly.
      stcCurrentReservationAttendee.Name = Nz(dtrReader.Item("Name"), String.Empty)
      stcCurrentReservationAttendee.Phone = Nz(dtrReader.Item("Phone"), String.Empty)
      stcCurrentReservationAttendee.Invited = dtrReader.Item("Invited")
      stcCurrentReservationAttendee.ExternalAttendee = dtrReader.Item("ExternalAttendee")

      DateAdded = dtrReader.Item("DateAdded")
      AddedBy = dtrReader.Item("AddedBy")
      DateChanged = dtrReader.Item("DateChanged")
      ChangedBy = dtrReader.Item("ChangedBy")
      ChangeCounter = dtrReader.Item("ChangeCounter")
    End If

    dtrReader.Close()
    dac.Dispose()
    dac = Nothing
    colParameters = Nothing
    dtrReader = Nothing
  End Sub

  ''' <summary>
  ''' The Save() method saves a reservation attendee to the database.
  ''' </summary>
  Public Overrides Function Save() As Boolean
    Dim intEditType As Integer
    Dim intNewChanges As Integer
    Dim dtrReader As DataTableReader
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent(True)
    colParameters = dac.ParameterCollection
    With colParameters
      ' If validation fails, nothing is written and the function ends without a Return, which
      ' gives the default False.
      If Validated() Then
        ' An ID of 0 marks an attendee that has not been stored yet, so it is inserted; any other
        ' ID updates the existing row.
        If ID = 0 Then
          intEditType = Constants.EditType.NewItem
        Else
          intEditType = Constants.EditType.UpdateItem
        End If

        .Add("@EditType", SqlDbType.Int).Value = intEditType
        .Add("@ID", SqlDbType.Int).Value = ID
        .Add("@ReservationID", SqlDbType.Int).Value = stcCurrentReservationAttendee.ReservationID
        .Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentReservationAttendee.EmailAddress
        .Add("@Name", SqlDbType.NVarChar).Value = stcCurrentReservationAttendee.Name
        .Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentReservationAttendee.Phone
        .Add("@Invited", SqlDbType.Bit).Value = stcCurrentReservationAttendee.Invited
        .Add("@ExternalAttendee", SqlDbType.Bit).Value = stcCurrentReservationAttendee.ExternalAttendee
        .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        ' The counter read by Load goes back with the update, so the procedure can reject a row
        ' that changed since then; its Success column feeds the check below.
        .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
        dtrReader = dac.ExecuteReader(StoredProcedure, colParameters)

        If intEditType = Constants.EditType.NewItem Then
          'New attendee record
          If dtrReader.Read Then
            ' The procedure returns the new row's ID as NextCounter, and it becomes this object's
            ' ID.
            ID = dtrReader.Item("NextCounter")
            dtrReader.Close()
            ' CInt of a Boolean gives -1 for True and 0 for False, so an ID of 57 yields -1 and
            ' counts as saved, while an ID of 0 yields 0 and fails below.
            intNewChanges = CInt(ID > 0)
          End If
        Else
          'Existing attendee record
          If dtrReader.Read Then
            intNewChanges = dtrReader.Item("Success")
            dtrReader.Close()
          End If
        End If

        'Cleanup
        dac.Dispose()
        dac = Nothing
        colParameters = Nothing
        dtrReader = Nothing

        ' Zero also results when the reader returns no row, because intNewChanges starts at 0.
        If intNewChanges = 0 Then
          Invalid = True
          ' Invalid is set before throwing, so the flag is already set when the exception reaches
          ' the caller.
          Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
        End If

        Return True
      Else
        dac.Dispose()
        dac = Nothing
      End If
    End With
  End Function

  ''' <summary>
  ''' The Delete() method deletes a reservation attendee from the database.
  ''' </summary>
  Public Overrides Function Delete(ByVal intID As Integer) As Boolean
    ' Always goes through the confirmation prompt, since force is False.
    Return Delete(intID, False)
  End Function

  ''' <summary>
  ''' Overloaded Function.
  ''' The Delete() method deletes a reservation attendee from the database.
  ''' </summary>
  Public Overloads Function Delete(ByVal intReservationAttendeeID As Integer, ByVal blnForceDelete As Boolean) As Boolean
    Dim colParameters As SqlParameterCollection

    dac = New DataAccessComponent(True)
    colParameters = dac.ParameterCollection

    With colParameters
      ' OrElse skips the prompt when blnForceDelete is True; if the prompt is declined, the
      ' component is disposed and the default False is returned.
      If blnForceDelete OrElse Messages.VerifyDelete(Name) Then
        .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.DeleteItem
        .Add("@ID", SqlDbType.Int).Value = intReservationAttendeeID
        Dim intResult As Integer = dac.Execute(StoredProcedure, colParameters)
        dac.Dispose()
        dac = Nothing
        ' A zero result from Execute raises an error, after the component has already been
        ' disposed.
        If intResult = 0 Then
          Throw New Exception("Delete operation failed.", TELLERAException)
        End If

        Return True
      Else
        dac.Dispose()
        dac = Nothing
        colParameters = Nothing
      End If
    End With
  End Function


  ''' <summary>
  ''' The Validated() method checks to make sure that the required
  ''' fields have been filled in.  It also performs validation
  ''' on the other fields.
  ''' </summary>
  Public Overrides Function Validated() As Boolean

    Dim drwColumn As DataRow

    ' The base check runs first and its return value is ignored; failures are gathered in
    ' ErrorList.
    MyBase.Validated()

    ' Only columns in the schema captured by Load are visited, and only the three string fields
    ' are checked; ReservationID, Invited and ExternalAttendee are not validated here.
    For Each drwColumn In Columns.Rows
      Select Case drwColumn.Item("ColumnName").ToString
        Case "EmailAddress"
          ' The field is required when the column disallows NULL, and ColumnSize is passed as its
          ' length limit.
          ValidateFieldString(stcCurrentReservationAttendee.EmailAddress, "Email Address", Not drwColumn.Item("AllowDBNull"), drwColumn.Item("ColumnSize"), ErrorList)
          ' The extra filter limits the duplicate search to the same reservation, and the
          ' attendee's own ID is passed along with it; for example, ReservationID 12 gives the
          ' filter text ReservationID = 12.
          CheckForDuplicates("tblReservationAttendee", "EmailAddress", stcCurrentReservationAttendee.EmailAddress, "ID", ID.ToString, ErrorList, "ReservationID = " & stcCurrentReservationAttendee.ReservationID.ToString)
        Case "Name"
          ValidateFieldString(stcCurrentReservationAttendee.Name, "Name", Not drwColumn.Item("AllowDBNull"), drwColumn.Item("ColumnSize"), ErrorList)
        Case "Phone"
          ValidateFieldString(stcCurrentReservationAttendee.Phone, "Phone", Not drwColumn.Item("AllowDBNull"), drwColumn.Item("ColumnSize"), ErrorList)
      End Select

      SetSelectedField(drwColumn.Item("ColumnName"))
    Next

    ' When errors exist, the list is shown and the function returns the default False; otherwise
    ' it returns True.
    If ErrorList.ErrorsExist Then
      ErrorList.Show()
    Else
      Return True
    End If

  End Function

#End Region

End Class
