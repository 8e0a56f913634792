' Loads, validates, saves and deletes one reservation contact through a single stored procedure,
' whose @EditType parameter picks the operation. Editable values live in a private structure that
' the properties read and write. Load fills that structure from the first returned row and also
' captures the column schema that Validated walks to check required fields and lengths. Save runs
' Validated first, then picks Add or Update by the -9999 ID that the constructor sets, and sends
' the loaded group ID and change counter with the values. Delete refuses while reservations still
' refer to the contact, and asks the user before it runs.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class Contact
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Members"
    ''' <summary>
    ''' Backing store for every editable contact value. The public properties are plain
    ''' pass-throughs to this one instance, so Load, Save and Validated all read and write the same
    ''' fields.
    ''' </summary>
    Private Structure stcContact
        Public GroupID As Integer
        Public GroupName As String
        Public Contact As String
        Public Title As String
        Public UseGroupAddress As Boolean
        Public InternationalFormat As Boolean
        Public Address1 As String
        Public Address2 As String
        Public City As String
        Public State As String
        Public ZipCode As String
        Public Country As String
        Public Phone As String
        Public Fax As String
        Public EmailAddress As String
        Public ExternalReference As String
        Public Notes As String
        Public DefaultContact As Boolean
        Public PhoneLabel As String
        Public FaxLabel As String
    End Structure

    Private stcCurrentContact As New stcContact
    ''' <summary>
    ''' When True, Validated skips the duplicate-name check.
    ''' </summary>
    Private blnSettingDefaultOnly As Boolean
    Private blnContactFromGroup As Boolean
    ''' <summary>
    ''' Each of Load, Save and Delete creates a fresh component, disposes it and clears it before
    ''' returning. No connection is kept between calls.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent
    Private intPreviousGroupID As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' Write-only switch. Set it to True before Save when only the default flag is changing, so
    ''' validation does not raise duplicate-name warnings.
    ''' </summary>
    Public WriteOnly Property SettingDefaultOnly() As Boolean
        Set(ByVal value As Boolean)
            blnSettingDefaultOnly = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned only. No method here reads it.
    ''' </summary>
    Public Property ContactFromGroup() As Boolean
        Get
            Return blnContactFromGroup
        End Get
        Set(ByVal value As Boolean)
            blnContactFromGroup = value
        End Set
    End Property

    Public Property GroupID() As Integer
        Get
            Return stcCurrentContact.GroupID
        End Get
        Set(ByVal value As Integer)
            stcCurrentContact.GroupID = value
        End Set
    End Property

    Public Property GroupName() As String
        Get
            Return stcCurrentContact.GroupName
        End Get
        Set(ByVal value As String)
            stcCurrentContact.GroupName = value
        End Set
    End Property

    Public Property Contact() As String
        Get
            Return stcCurrentContact.Contact
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Contact = value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return stcCurrentContact.Title
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Title = value
        End Set
    End Property

    Public Property UseGroupAddress() As Boolean
        Get
            Return stcCurrentContact.UseGroupAddress
        End Get
        Set(ByVal value As Boolean)
            stcCurrentContact.UseGroupAddress = value
        End Set
    End Property

    Public Property InternationalFormat() As Boolean
        Get
            Return stcCurrentContact.InternationalFormat
        End Get
        Set(ByVal value As Boolean)
            stcCurrentContact.InternationalFormat = value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return stcCurrentContact.Address1
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Address1 = value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return stcCurrentContact.Address2
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Address2 = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return stcCurrentContact.City
        End Get
        Set(ByVal value As String)
            stcCurrentContact.City = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return stcCurrentContact.State
        End Get
        Set(ByVal value As String)
            stcCurrentContact.State = value
        End Set
    End Property

    Public Property ZipCode() As String
        Get
            Return stcCurrentContact.ZipCode
        End Get
        Set(ByVal value As String)
            stcCurrentContact.ZipCode = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return stcCurrentContact.Country
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Country = value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return stcCurrentContact.Phone
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Phone = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return stcCurrentContact.Fax
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Fax = value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return stcCurrentContact.EmailAddress
        End Get
        Set(ByVal value As String)
            stcCurrentContact.EmailAddress = value
        End Set
    End Property

    Public Property ExternalReference() As String
        Get
            Return stcCurrentContact.ExternalReference
        End Get
        Set(ByVal value As String)
            stcCurrentContact.ExternalReference = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return stcCurrentContact.Notes
        End Get
        Set(ByVal value As String)
            stcCurrentContact.Notes = value
        End Set
    End Property

    Public Property DefaultContact() As Boolean
        Get
            Return stcCurrentContact.DefaultContact
        End Get
        Set(ByVal value As Boolean)
            stcCurrentContact.DefaultContact = value
        End Set
    End Property

    Public Property PhoneLabel() As String
        Get
            Return stcCurrentContact.PhoneLabel
        End Get
        Set(ByVal value As String)
            stcCurrentContact.PhoneLabel = value
        End Set
    End Property

    Public Property FaxLabel() As String
        Get
            Return stcCurrentContact.FaxLabel
        End Get
        Set(ByVal value As String)
            stcCurrentContact.FaxLabel = value
        End Set
    End Property

#End Region

#Region "Constructors"
    ''' <summary>
    ''' -9999 marks an unsaved record. Save tests for exactly this value to choose EditType.Add over
    ''' Update. The address format, country and phone and fax labels start from the application
    ''' settings, so a blank form already shows the site defaults.
    ''' </summary>
    Public Sub New()
        MyBase.New("Contact", "tellera_RES_Contact_Edit")

        ID = -9999
        Active = True
        stcCurrentContact.InternationalFormat = Variables.TELLERASettings.AddressFormatDefaultToInternational
        stcCurrentContact.Country = Variables.TELLERASettings.DefaultCountry
        stcCurrentContact.PhoneLabel = Variables.TELLERASettings.DefaultPhone1Label
        stcCurrentContact.FaxLabel = Variables.TELLERASettings.DefaultPhone2Label
    End Sub

    ''' <summary>
    ''' Me.New() runs first so that ID, Active and the setting defaults are in place. The group's
    ''' address values then overwrite them, including Country and InternationalFormat.
    ''' UseGroupAddress is turned on, so the new contact starts out sharing the group's address.
    ''' </summary>
    Public Sub New(ByVal intGroupID As Integer)
        Me.New()

        Dim objGroup As New Group
        ' Loads the group only to copy its name and address. The object is released right after.
        objGroup.Load(intGroupID)

        stcCurrentContact.UseGroupAddress = True
        stcCurrentContact.GroupID = intGroupID
        stcCurrentContact.GroupName = objGroup.GroupName
        stcCurrentContact.Address1 = objGroup.Address1
        stcCurrentContact.Address2 = objGroup.Address2
        stcCurrentContact.City = objGroup.City
        stcCurrentContact.State = objGroup.State
        stcCurrentContact.ZipCode = objGroup.ZipCode
        stcCurrentContact.Country = objGroup.Country
        stcCurrentContact.InternationalFormat = objGroup.InternationalFormat

        objGroup = Nothing
    End Sub

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' Reads one contact by ID. When no row comes back, every field keeps its current value and no
    ''' error is raised, so callers cannot tell a missing record from an unchanged one by this
    ''' method alone.
    ''' </summary>
    Public Overrides Sub Load(ByVal intContactID As Integer)
        dac = New TELLERA.Common.DataAccessComponent
        Dim sqlParameterCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dataReader As DataTableReader

        sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intContactID
        dataReader = dac.ExecuteReader(StoredProcedure, sqlParameterCollection)
        ' Columns holds the procedure's schema rows (ColumnName, AllowDBNull, ColumnSize).
        ' Validated loops over them to decide which fields are required and how long each may be,
        ' so this must have been filled before validation.
        Columns = dac.GetSchemaTable(StoredProcedure, sqlParameterCollection)

        If dataReader.Read Then
            ID = dataReader.Item("ID")
            stcCurrentContact.GroupID = dataReader.Item("GroupID")
            ' Nz turns database nulls into empty strings for the text fields. The ID, group, flag,
            ' counter and label columns are assigned directly.
            stcCurrentContact.GroupName = Nz(dataReader.Item("GroupName"), String.Empty)
            ' Kept apart from the editable GroupID so a later change of group can still be
            ' reported to the procedure on Save.
            intPreviousGroupID = dataReader.Item("GroupID")
            stcCurrentContact.Contact = Nz(dataReader.Item("Contact"), String.Empty)
            stcCurrentContact.Title = Nz(dataReader.Item("Title"), String.Empty)
            stcCurrentContact.UseGroupAddress = dataReader.Item("UseGroupAddress")
            stcCurrentContact.InternationalFormat = dataReader.Item("InternationalFormat")
            stcCurrentContact.Address1 = Nz(dataReader.Item("Address1"), String.Empty)
            stcCurrentContact.Address2 = Nz(dataReader.Item("Address2"), String.Empty)
            stcCurrentContact.City = Nz(dataReader.Item("City"), String.Empty)
            stcCurrentContact.State = Nz(dataReader.Item("State"), String.Empty)
            stcCurrentContact.ZipCode = Nz(dataReader.Item("ZipCode"), String.Empty)
            stcCurrentContact.Country = Nz(dataReader.Item("Country"), String.Empty)
            stcCurrentContact.Phone = Nz(dataReader.Item("Phone"), String.Empty)
            stcCurrentContact.Fax = Nz(dataReader.Item("Fax"), String.Empty)
            stcCurrentContact.EmailAddress = Nz(dataReader.Item("EmailAddress"), String.Empty)
            stcCurrentContact.ExternalReference = Nz(dataReader.Item("ExternalReference"), String.Empty)
            stcCurrentContact.Notes = Nz(dataReader.Item("Notes"), String.Empty)
            ' Audit dates are stored as text formatted with the current user's short date-time
            ' pattern.
            DateAdded = Format(dataReader.Item("DateAdded"), Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = dataReader.Item("AddedBy")
            DateChanged = Format(dataReader.Item("DateChanged"), Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = dataReader.Item("ChangedBy")
            Active = dataReader.Item("Active")
            ' The change counter read here goes back unchanged with the Update. This lets the
            ' procedure detect that someone else saved the row in between.
            ChangeCounter = dataReader.Item("ChangeCounter")
            stcCurrentContact.DefaultContact = dataReader.Item("DefaultContact")
            stcCurrentContact.PhoneLabel = dataReader.Item("PhoneLabel")
            stcCurrentContact.FaxLabel = dataReader.Item("FaxLabel")

        End If

        dataReader.Close()
        dac.Dispose()
        dac = Nothing
        sqlParameterCollection = Nothing
        dataReader = Nothing
    End Sub

    ''' <summary>
    ''' Returns True on success. When validation fails, the method ends without a Return statement,
    ''' so VB yields False. When the procedure reports 0 success, it throws instead of returning.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim edt As EditType
        Dim intSuccess As Integer
        Dim sqlParameterCollection As System.Data.SqlClient.SqlParameterCollection
        Dim dataReader As System.Data.DataTableReader

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParameterCollection = dac.ParameterCollection

        ' Validation runs before any parameter is added. A failed check therefore never reaches
        ' the database, and the component is only disposed in the Else branch.
        If Validated() Then
            ' Choosing between Add and Update depends only on the ID that the constructor sets. A
            ' contact whose ID was changed from -9999 before saving is sent as an Update.
            If ID = -9999 Then
                edt = EditType.Add
            Else
                edt = EditType.Update
            End If

            sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = edt
            sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = ID
            sqlParameterCollection.Add("@GroupID", SqlDbType.Int).Value = stcCurrentContact.GroupID
            sqlParameterCollection.Add("@Contact", SqlDbType.NVarChar).Value = stcCurrentContact.Contact
            sqlParameterCollection.Add("@Title", SqlDbType.NVarChar).Value = stcCurrentContact.Title
            sqlParameterCollection.Add("@UseGroupAddress", SqlDbType.Bit).Value = stcCurrentContact.UseGroupAddress
            sqlParameterCollection.Add("@InternationalFormat", SqlDbType.Bit).Value = stcCurrentContact.InternationalFormat
            sqlParameterCollection.Add("@Address1", SqlDbType.NVarChar).Value = stcCurrentContact.Address1
            sqlParameterCollection.Add("@Address2", SqlDbType.NVarChar).Value = stcCurrentContact.Address2
            sqlParameterCollection.Add("@City", SqlDbType.NVarChar).Value = stcCurrentContact.City
            sqlParameterCollection.Add("@State", SqlDbType.NVarChar).Value = stcCurrentContact.State
            sqlParameterCollection.Add("@ZipCode", SqlDbType.NVarChar).Value = stcCurrentContact.ZipCode
            sqlParameterCollection.Add("@Country", SqlDbType.NVarChar).Value = stcCurrentContact.Country
            sqlParameterCollection.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentContact.Phone
            sqlParameterCollection.Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentContact.Fax
            sqlParameterCollection.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentContact.EmailAddress
            sqlParameterCollection.Add("@ExternalReference", SqlDbType.NVarChar).Value = stcCurrentContact.ExternalReference
            sqlParameterCollection.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentContact.Notes
            sqlParameterCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            sqlParameterCollection.Add("@Active", SqlDbType.Bit).Value = Me.Active
            sqlParameterCollection.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
            ' The procedure receives both the group ID as loaded and the current one, so it can
            ' act on a contact moving between groups.
            sqlParameterCollection.Add("@PreviousGroupID", SqlDbType.Int).Value = intPreviousGroupID
            sqlParameterCollection.Add("@DefaultContact", SqlDbType.Bit).Value = stcCurrentContact.DefaultContact
            sqlParameterCollection.Add("@PhoneLabel", SqlDbType.NVarChar).Value = stcCurrentContact.PhoneLabel
            sqlParameterCollection.Add("@FaxLabel", SqlDbType.NVarChar).Value = stcCurrentContact.FaxLabel

            dataReader = dac.ExecuteReader(StoredProcedure, sqlParameterCollection)

            ' The Add and Update results come back in different columns. An Add returns the new
            ' key as NextCounter, and an Update returns a Success value.
            If edt = EditType.Add Then
                If dataReader.Read Then
                    ID = dataReader.Item("NextCounter")
                    dataReader.Close()
                    ' CInt of a VB Boolean gives -1 for True and 0 for False. Example: NextCounter
                    ' 57 sets ID to 57, 57 > 0 is True, and intSuccess is -1. That is non-zero, so
                    ' Save returns True. A key of 0, or no row at all, leaves intSuccess at 0.
                    intSuccess = CInt(ID > 0)
                End If
            Else
                If dataReader.Read Then
                    intSuccess = dataReader.Item("Success")
                    dataReader.Close()
                End If
            End If

            dac.Dispose()
            dac = Nothing
            sqlParameterCollection = Nothing
            dataReader = Nothing

            ' Zero is treated as a failed save. The object is flagged Invalid before the
            ' exception, so the caller can see the in-memory values no longer match the stored
            ' row.
            If intSuccess = 0 Then
                Me.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            Else
                Return True
            End If
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns True only after a confirmed, successful delete. If linked reservations exist or the
    ''' user declines, it returns False by VB's default. A delete that affects no rows throws. The
    ''' Finally block disposes the component on every one of these paths, including exceptions.
    ''' </summary>
    Public Overrides Function Delete(ByVal intContactID As Integer) As Boolean
        Dim sqlParameterCollection As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        Try
        sqlParameterCollection = dac.ParameterCollection
        ' The list is set to the Errors type before checking, so any linked reservation found
        ' blocks the delete rather than being shown as a warning.
        Me.ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Errors

        ' Three separate checks cover each reservation column that can point at a contact:
        ' primary, alternate and bill-to. A contact used in any one of these roles cannot be
        ' deleted, and each role is listed with its own wording.
        Functions.CheckForRecords("tblReservation", "ContactID", intContactID, "as " & Variables.TELLERASettings.FirstContactTitle, _
                                  "Reservation(s)", ErrorList, Nothing)
        Functions.CheckForRecords("tblReservation", "AltContactID", intContactID, "as " & Variables.TELLERASettings.SecondContactTitle, _
                                  "Reservation(s)", ErrorList, Nothing)
        Functions.CheckForRecords("tblReservation", "BillToContactID", intContactID, "as Bill To Contact", _
                                  "Reservation(s)", ErrorList, Nothing)

        If Me.ErrorList.ErrorsExist() Then
            Me.ErrorList.Show()
        Else
            ' The user is only asked to confirm once no references were found. Declining falls
            ' through and returns False.
            If Messages.VerifyDelete(Me.Name) Then
                sqlParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sqlParameterCollection.Add("@ID", SqlDbType.Int).Value = intContactID

                ' A return of 0 from Execute is taken as the delete not having happened.
                If dac.Execute(StoredProcedure, sqlParameterCollection) = 0 Then
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                Else
                    Return True
                End If
            End If
        End If
        Finally
            dac.Dispose()
            dac = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns False when any field check fails, or when duplicate warnings are raised and not
    ''' ignored. Errors are shown to the user here, so callers do not need to display them again.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim rowColumn As DataRow

        'Field validations are for field existence, length and datatype.
        'Additional business logic rules must be inserted in later sections.

        MyBase.Validated()

        ' Only columns the procedure's schema reports are checked. A column with no Case below is
        ' skipped, though it is still passed to SetSelectedField. A field is required when its
        ' column does not allow nulls, and ColumnSize is its length limit.
        For Each rowColumn In Columns.Rows
            Select Case rowColumn.Item("ColumnName").ToString
                Case "Contact"
                    Functions.ValidateFieldString(stcCurrentContact.Contact, "Contact", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Title"
                    Functions.ValidateFieldString(stcCurrentContact.Title, "Title", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "GroupID"
                    ' GroupID is checked as a combo-box selection using the configured singular
                    ' group title. Unlike the text fields, no ErrorList is passed here.
                    Functions.ValidateFieldComboBox(stcCurrentContact.GroupID, Variables.TELLERASettings.GroupTitleSingular)

                Case "Address1"
                    Functions.ValidateFieldString(stcCurrentContact.Address1, "Address Line 1", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Address2"
                    Functions.ValidateFieldString(stcCurrentContact.Address2, "Address Line 2", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "City"
                    Functions.ValidateFieldString(stcCurrentContact.City, "City", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "State"
                    Functions.ValidateFieldString(stcCurrentContact.State, "State", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "ZipCode"
                    Functions.ValidateFieldString(stcCurrentContact.ZipCode, "Zip Code", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Country"
                    Functions.ValidateFieldString(stcCurrentContact.Country, "Country", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Phone"
                    Functions.ValidateFieldString(stcCurrentContact.Phone, "Phone", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Fax"
                    Functions.ValidateFieldString(stcCurrentContact.Fax, "Fax", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "EmailAddress"
                    Functions.ValidateFieldString(stcCurrentContact.EmailAddress, "Email Address", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "ExternalReference"
                    ' The label shown for this field comes from the settings, so messages use the
                    ' site's own name for the external reference.
                    Functions.ValidateFieldString(stcCurrentContact.ExternalReference, Variables.TELLERASettings.ExternalReferenceTitle, Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

                Case "Notes"
                    Functions.ValidateFieldString(stcCurrentContact.Notes, "Notes", Not rowColumn.Item("AllowDBNull"), rowColumn.Item("ColumnSize"), ErrorList)

            End Select

            SetSelectedField(rowColumn.Item("ColumnName"))
        Next rowColumn

        ' Field errors stop validation before the duplicate lookup, so no database check runs on a
        ' record that is already invalid.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            Return False
        Else
            ' Inactive contacts, and saves that only change the default flag, skip the lookup for
            ' another contact with the same name. The record's own ID is passed so it is not
            ' counted as its own duplicate.
            If Active AndAlso Not blnSettingDefaultOnly Then
                Functions.CheckForDuplicates("tblContact", "Contact", stcCurrentContact.Contact, "ID", ID.ToString(), ErrorList, TELLERA.Common.Globals.ErrorList.Type.Warnings)
                SetSelectedField("Contact")
            End If

            If ErrorList.ErrorsExist Then
                ErrorList.Show()

                ' Duplicate names are raised only as warnings. Once shown, they block the save
                ' unless the user chose to ignore them, in which case validation still returns
                ' True.
                If ErrorList.ErrorType = TELLERA.Common.Globals.ErrorList.Type.Warnings AndAlso Not ErrorList.IgnoreWarnings Then
                    Return False
                End If
            End If

            Return True
        End If
    End Function

#End Region

End Class
