Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.List
Imports TELLERA.Common.LocalList
Imports System.Data.SqlClient
''' <summary>
''' Edits one web user record and its group, delegate, template and user defined field links through
''' the tellera_CFG_WebUser_* procedures.
''' </summary>
Public Class WebUser
    Inherits TELLERAObject

    ''' <summary>
    ''' All editable state for one user. The DataView members carry an OriginalValue and a Selected
    ''' column, which the save routines compare.
    ''' </summary>
    Private Structure UserDetails
        Public WebUserID As Integer
        Public EmailAddress As String
        Public UserName As String
        Public Password As String
        Public Phone As String
        Public Fax As String
        Public Note As String
        Public ExternalReference As String
        Public NetworkID As String
        Public CustomPAMPath As String
        Public TemplateID As Integer
        Public SecurityStatusID As Integer
        Public TimeZoneID As Integer
        Public EmailOptOut As Boolean

        Public Groups As DataView
        Public Delegates As DataView
        Public Templates As DataView
        Public UDFs As DataView

        Public Validation As Boolean
    End Structure

    Private stcWebUser As UserDetails
    Private dac As DataAccessComponent

#Region " Public Properties "

    Public Property WebUserID() As Integer
        Get
            Return stcWebUser.WebUserID
        End Get

        Set(ByVal value As Integer)
            stcWebUser.WebUserID = value
        End Set
    End Property
    Public Property EmailAddress() As String
        Get
            Return stcWebUser.EmailAddress
        End Get

        Set(ByVal value As String)
            stcWebUser.EmailAddress = value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return stcWebUser.UserName
        End Get

        Set(ByVal value As String)
            stcWebUser.UserName = value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return stcWebUser.Password
        End Get

        Set(ByVal value As String)
            stcWebUser.Password = value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return stcWebUser.Phone
        End Get

        Set(ByVal value As String)
            stcWebUser.Phone = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return stcWebUser.Fax
        End Get

        Set(ByVal value As String)
            stcWebUser.Fax = value
        End Set
    End Property
    Public Property Note() As String
        Get
            Return stcWebUser.Note
        End Get

        Set(ByVal value As String)
            stcWebUser.Note = value
        End Set
    End Property

    Public Property ExternalReference() As String
        Get
            Return stcWebUser.ExternalReference
        End Get

        Set(ByVal value As String)
            stcWebUser.ExternalReference = value
        End Set
    End Property

    Public Property NetworkID() As String
        Get
            Return stcWebUser.NetworkID
        End Get

        Set(ByVal value As String)
            stcWebUser.NetworkID = value
        End Set
    End Property

    Public Property CustomPAMPath() As String
        Get
            Return stcWebUser.CustomPAMPath
        End Get

        Set(ByVal value As String)
            stcWebUser.CustomPAMPath = value
        End Set
    End Property

    Public Property TemplateID() As Integer
        Get
            Return stcWebUser.TemplateID
        End Get

        Set(ByVal value As Integer)
            stcWebUser.TemplateID = value
        End Set
    End Property

    Public Property SecurityStatusID() As Integer
        Get
            Return stcWebUser.SecurityStatusID
        End Get

        Set(ByVal value As Integer)
            stcWebUser.SecurityStatusID = value
        End Set
    End Property

    Public Property TimeZoneID() As Integer
        Get
            Return stcWebUser.TimeZoneID
        End Get

        Set(ByVal value As Integer)
            stcWebUser.TimeZoneID = value
        End Set
    End Property
    Public Property EmailOptOut() As Boolean
        Get
            Return stcWebUser.EmailOptOut
        End Get

        Set(ByVal value As Boolean)
            stcWebUser.EmailOptOut = value
        End Set
    End Property
    Public Property Groups() As DataView
        Get
            Return stcWebUser.Groups
        End Get

        Set(ByVal value As DataView)
            stcWebUser.Groups = value
        End Set
    End Property
    Public Property Delegates() As DataView
        Get
            Return stcWebUser.Delegates
        End Get

        Set(ByVal value As DataView)
            stcWebUser.Delegates = value
        End Set
    End Property
    Public Property Templates() As DataView
        Get
            Return stcWebUser.Templates
        End Get

        Set(ByVal value As DataView)
            stcWebUser.Templates = value
        End Set
    End Property
    ''' <summary>
    ''' Read-only. Filled only by the constructor and Load, and not written by Save.
    ''' </summary>
    Public ReadOnly Property UDFs() As DataView
        Get
            Return stcWebUser.UDFs
        End Get
    End Property
    ''' <summary>
    ''' Maps to the Validated column, not to the Validated() check.
    ''' </summary>
    Public Property Validation() As Boolean
        Get
            Return stcWebUser.Validation
        End Get

        Set(ByVal value As Boolean)
            stcWebUser.Validation = value
        End Set
    End Property
#End Region

#Region " Lifetime Events "

    Public Sub New()
        ' Pass the object name and stored procedure name to the base constructor.
        MyBase.New("Everyday User", "tellera_CFG_WebUser_Edit")

        'Need to keep connection open to stop the temp tables being destroyed
        DataAccessComponent.PersistConnection = True

        ' Set the object properties to default values.
        Me.SecurityStatusID = 0
        ' Zero IDs load the lists for a blank user with nothing linked.
        Me.Groups = WebUserGroups(0, 0, String.Empty, TELLERAUser.GroupBrowseNumberOfRecords)
        Me.Delegates = TELLERA.Common.List.Delegates(0, String.Empty, String.Empty, TELLERAUser.WebUserNumberOfRecords)
        Me.Templates = WebTemplates(0)
        ' Load passes the same parent type value with the real WebUserID.
        Me.stcWebUser.UDFs = UserDefinedFields(CType(-62, ParentType), 0)
        ' With a single time zone configured, new users get it by default. Otherwise TimeZoneID
        ' stays 0 until one is chosen.
        If TELLERASettings.MultipleTimeZones = False Then Me.TimeZoneID = Variables.TELLERASettings.SingleTimeZoneID

        DataAccessComponent.PersistConnection = False

        ' Note: 
        ' Self referential objects which can be linked to (eg users, insurers) should have two
        ' types of constructor, the default constructor (parameterless) which constructs a blank
        ' item and a second type which takes params and selects that item from a table of other items
        ' by setting the selected property to true. (eg constructors have been defined for users)
    End Sub

    ''' <summary>
    ''' Loads the groups around intGroupID and marks that group as selected, so a new user starts
    ''' linked to it.
    ''' </summary>
    Public Sub New(ByVal intGroupID As Integer, ByVal strGroupName As String)
        ' Call the default constructor first.
        Me.New()

        ' Get groups enclosing the passed group and pre-select it.
        Me.stcWebUser.Groups = WebUserGroups(0, -1, strGroupName, TELLERAUser.GroupBrowseNumberOfRecords, intGroupID)

        For Each objRow As DataRowView In stcWebUser.Groups
            ' Only the first row with a matching ID is marked. If no row matches, nothing is
            ' selected.
            If objRow("ID") = intGroupID Then
                objRow("Selected") = 1
                Exit For
            End If
        Next
    End Sub
#End Region

#Region " Public Methods "

    ''' <summary>
    ''' When no row matches, the properties keep their current values. The related lists are then
    ''' loaded for the current WebUserID, not for intWebUserID.
    ''' </summary>
    Public Overrides Sub Load(ByVal intWebUserID As Integer)
        'Need to keep connection open to stop the temp tables being destroyed
        DataAccessComponent.PersistConnection = True

        ' Load the values for the current object from the database.
        ' Create a new data access component.
        dac = New DataAccessComponent

        ' Get a parameter collection.
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        ' Add the parameters for the stored procedure.
        Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neSelect
        Parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID

        ' Execute the stored procedure.
        Dim dtrReader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, Parameters)

        ' Load the schema table for validation purposes.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, Parameters)

        ' Read the record if it exists.
        If dtrReader.Read Then
            ' These CType conversions expect non-null columns. A DBNull here throws
            ' InvalidCastException, while the nullable text columns below go through Nz and
            ' default to an empty string.
            Me.WebUserID = CType(dtrReader.Item("WebUserID"), Integer)
            Me.EmailAddress = CType(dtrReader.Item("EmailAddress"), String)
            Me.UserName = CType(dtrReader.Item("UserName"), String)
            ' The password is held decrypted in memory. Save encrypts it again before writing, so
            ' the property always carries plain text.
            Me.Password = Decrypt(dtrReader.Item("Password"))
            Me.Phone = Nz(dtrReader.Item("Phone"), String.Empty)
            Me.Fax = Nz(dtrReader.Item("Fax"), String.Empty)
            Me.Note = Nz(dtrReader.Item("Note"), String.Empty)
            Me.DateAdded = CType(dtrReader.Item("DateAdded"), String)
            Me.AddedBy = CType(dtrReader.Item("AddedBy"), String)
            Me.DateChanged = CType(dtrReader.Item("DateChanged"), String)
            Me.ChangedBy = CType(dtrReader.Item("ChangedBy"), String)
            Me.ExternalReference = Nz(dtrReader.Item("ExternalReference"), String.Empty)
            Me.NetworkID = Nz(dtrReader.Item("NetworkID"), String.Empty)
            Me.CustomPAMPath = Nz(dtrReader.Item("CustomPAMPath"), String.Empty)
            ' ChangeCounter is sent back unchanged on Save. The procedure uses it to detect that
            ' another user changed the record since this load.
            Me.ChangeCounter = CType(dtrReader.Item("ChangeCounter"), Integer)

            ' A null TemplateID is loaded as -9999 rather than 0.
            Me.TemplateID = CType(Nz(dtrReader.Item("TemplateID"), -9999), Integer)
            ' These late-bound assignments also fail on DBNull.
            Me.SecurityStatusID = dtrReader.Item("SecurityStatusID")
            Me.TimeZoneID = dtrReader.Item("TimeZoneID")
            Me.EmailOptOut = dtrReader.Item("EmailOptOut")
            Me.Validation = dtrReader.Item("Validated")
        End If

        ' Close the reader.
        dtrReader.Close()

        ' Get related items for the current parent.
        Me.Groups = WebUserGroups(Me.WebUserID, 0, String.Empty, TELLERAUser.GroupBrowseNumberOfRecords)
        ' The lists are read while PersistConnection is still True, so the temporary tables
        ' created by the select remain available.
        Me.Delegates = TELLERA.Common.List.Delegates(Me.WebUserID, String.Empty, String.Empty, TELLERAUser.WebUserNumberOfRecords)
        Me.Templates = WebTemplates(Me.WebUserID)
        Me.stcWebUser.UDFs = UserDefinedFields(CType(-62, ParentType), Me.WebUserID)

        DataAccessComponent.PersistConnection = False

        ' Clean up objects.
        dac.Dispose()
        dac = Nothing
        Parameters = Nothing
        dtrReader = Nothing
    End Sub

    Public Overrides Function Save() As Boolean
        ' Create a new data access component.
        ' Need to specify transaction for update
        dac = New DataAccessComponent(True)

        ' Get a parameter collection.
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()
        Dim Replaced As Integer
        Dim Success As Integer

        ' Validate the object.
        If Not Validated() Then
            dac.Dispose()
            dac = Nothing
            Return False
        End If

        ' Add the parameters for the stored procedure.
        If Me.WebUserID = 0 Then
            Replaced = EditType.neInsert
        Else
            Replaced = EditType.neUpdate
        End If
        Parameters.Add("@EditType", SqlDbType.Int).Value = Replaced
        Parameters.Add("@WebUserID", SqlDbType.Int).Value = Me.WebUserID
        Parameters.Add("@EmailAddress", SqlDbType.NVarChar).Value = Me.EmailAddress
        Parameters.Add("@UserName", SqlDbType.NVarChar).Value = Me.UserName
        Parameters.Add("@Password", SqlDbType.NVarChar).Value = Encrypt(Me.Password)
        Parameters.Add("@Phone", SqlDbType.NVarChar).Value = Me.Phone
        Parameters.Add("@Fax", SqlDbType.NVarChar).Value = Me.Fax
        Parameters.Add("@Note", SqlDbType.NVarChar).Value = Me.Note
        ' The name and ID of the logged-in user are recorded as the one making the change.
        Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
        Parameters.Add("@ExternalReference", SqlDbType.NVarChar).Value = Me.ExternalReference
        Parameters.Add("@NetworkID", SqlDbType.NVarChar).Value = Me.NetworkID
        Parameters.Add("@CustomPAMPath", SqlDbType.NVarChar).Value = Me.CustomPAMPath
        Parameters.Add("@TemplateID", SqlDbType.Int).Value = Me.TemplateID
        Parameters.Add("@SecurityStatus", SqlDbType.Int).Value = Me.SecurityStatusID
        Parameters.Add("@TimeZoneID", SqlDbType.Int).Value = Me.TimeZoneID
        Parameters.Add("@EmailOptOut", SqlDbType.Bit).Value = Me.EmailOptOut
        Parameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
        Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        Parameters.Add("@Validated", SqlDbType.Bit).Value = Me.Validation

        ' Execute the procedure
        Dim dtrResult As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, Parameters)

        ' Get the newly added WebUserID if InsertRecord operation else the success value.
        If Replaced = 1 Then
            ' On insert the procedure returns the new key in NextCounter. CInt(True) is -1 in VB,
            ' so any positive key gives a nonzero Success and passes the check below.
            If dtrResult.Read() Then
                Me.WebUserID = CType(dtrResult("NextCounter"), Integer)
                dtrResult.Close()
                Success = CInt(Me.WebUserID > 0)
            End If
        Else
            If dtrResult.Read() Then
                Success = CType(dtrResult("Success"), Integer)
                dtrResult.Close()
            End If
        End If

        ' IMPORTANT - SET TO INVALID AND THROW ERROR IS CHANGECOUNTER CONCURRENCY FAILURE
        If Success = 0 Then
            ' Success starts at 0, so an empty result set is treated the same as a concurrency
            ' failure: the object is marked invalid and the exception is thrown before any groups,
            ' delegates or templates are written.
            Me.Invalid = True
            dtrResult.Close()
            dac.Dispose()
            dac = Nothing
            Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
        End If

        ' Save Groups, Delegates and Templates
        SaveGroups()
        SaveDelegates()
        SaveTemplates()

        ' Clean up objects.
        dac.Dispose()
        dac = Nothing
        Parameters = Nothing
        dtrResult = Nothing

        Return True
    End Function
    Private Sub SaveDelegates()
        ' Save related Delegates
        ' Create the parameter collection.
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        ' Only save user values that have changed
        Me.stcWebUser.Delegates.RowFilter = "OriginalValue <> Selected"

        Dim drv As DataRowView
        ' The view is filtered to rows where OriginalValue differs from Selected. Selected = 1
        ' inserts the link and any other value deletes it. The filter stays on the view after the
        ' save, so later readers see only the changed rows.
        For Each drv In Me.stcWebUser.Delegates
            ' The same parameter collection is reused for every row. Without clearing it, the
            ' previous row's parameters would still be present.
            Parameters.Clear()
            ' Set the appropriate stored procedure parameter.
            If drv("Selected") = 1 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neInsert
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neDelete
            End If

            ' Set the remaining parameters
            Parameters.Add("@WebUserID", SqlDbType.Int).Value = Me.WebUserID
            Parameters.Add("@DelegateWebUserID", SqlDbType.Int).Value = drv("WebUserID")

            ' Execute the stored procedure.
            dac.Execute("tellera_CFG_WebUser_Edit_Delegates", Parameters)
        Next

        ' Clean up objects.
        Parameters = Nothing
        drv = Nothing
    End Sub

    Private Sub SaveGroups()
        ' Save related Groups
        ' Create the parameter collection.
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        ' Only save user values that have changed
        Me.stcWebUser.Groups.RowFilter = "OriginalValue <> Selected"

        Dim drv As DataRowView
        ' Same pattern as the delegates: only changed rows are sent, and a Selected value other
        ' than 1 removes the group link.
        For Each drv In Me.stcWebUser.Groups
            Parameters.Clear()
            ' Set the appropriate stored procedure parameter.
            If drv("Selected") = 1 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neInsert
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neDelete
            End If

            ' Set the remaining parameters
            Parameters.Add("@WebUserID", SqlDbType.Int).Value = Me.WebUserID
            Parameters.Add("@GroupID", SqlDbType.Int).Value = drv("ID")

            ' Execute the stored procedure.
            dac.Execute("tellera_CFG_WebUser_Edit_Groups", Parameters)
        Next

        ' Clean up objects.
        Parameters = Nothing
        drv = Nothing
    End Sub

    Private Sub SaveTemplates()
        ' Save related Templates
        ' Only save template values that have changed
        Me.stcWebUser.Templates.RowFilter = "OriginalValue <> Selected"
        Dim drv As DataRowView
        ' Create the parameter collection.
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        ' Both branches send the same parameters and differ only in EditType.
        For Each drv In Me.stcWebUser.Templates
            Parameters.Clear()

            ' Set the appropriate stored procedure parameter.
            If drv("Selected") = 1 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neInsert
                Parameters.Add("@WebUserID", SqlDbType.Int).Value = Me.WebUserID
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = drv("ID")
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neDelete
                Parameters.Add("@WebUserID", SqlDbType.Int).Value = Me.WebUserID
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = drv("ID")
            End If

            ' Execute the stored procedure.
            dac.Execute("tellera_CFG_WebUser_Edit_Templates", Parameters)
        Next
        ' Clean up objects.
        Parameters = Nothing
        drv = Nothing
    End Sub

    ''' <summary>
    ''' Deletion is refused while tblReservation still references the user. The errors are shown and
    ''' False is returned before any prompt appears.
    ''' </summary>
    Public Overrides Function Delete(ByVal intWebUserID As Integer) As Boolean
        dac = New DataAccessComponent(True)
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        ' Check record is not recorded in tblReservation.
        CheckForRecords("tblReservation", "WebUserID", intWebUserID.ToString, "Everyday User", "Reservation(s)", ErrorList, Nothing)

        ' Check the validation result
        If ErrorList.ErrorsExist Then
            ' Display the errors
            ErrorList.Show()
            dac.Dispose()
            dac = Nothing
            Return False
        End If

        ' Verify from the user that the record should be deleted
        If Common.Globals.Messages.VerifyDelete(Name) Then
            ' Set the appropriate stored procedure parameters
            Parameters.Clear()
            Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neDelete
            Parameters.Add("@WebUserID", SqlDbType.Int).Value = intWebUserID

            ' Execute the stored procedure
            Dim intResult As Integer = dac.Execute(Me.StoredProcedure, Parameters)

            ' Throw an error if delete was unsuccessful
            If intResult = 0 Then
                ' A result of 0 from the procedure is treated as a failed delete.
                Throw New Exception("Delete operation failed.", Variables.TELLERAException)
            End If

            ' Clean up objects.
            dac.Dispose()
            dac = Nothing
            Parameters = Nothing

            ' The item was deleted successfully
            Return True
        End If
        ' Returned when the user declines the confirmation, with nothing deleted.
        dac.Dispose()
        dac = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Runs only when no schema has been loaded yet. dac must already be set when this is called.
    ''' </summary>
    Protected Overrides Sub SetColumns()
        If Me.Columns Is Nothing Then
            ' Create the parameter collection.
            Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

            ' Add the parameters for the stored procedure.
            Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.neSelect
            ' -9999 is passed only to obtain the result's column schema.
            Parameters.Add("@WebUserID", SqlDbType.Int).Value = -9999

            ' Execute the stored procedure.
            Dim dtrReader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, Parameters)

            ' Load the schema table for validation purposes.
            Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, Parameters)

            ' Close the reader.
            dtrReader.Close()

            ' Clean up objects.
            Parameters = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Field lengths and required flags come from the schema loaded from the procedure, so a
    ''' changed column size in the database changes the validation without code changes. Returns
    ''' False when any error is listed, because the function ends without a value.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        ' Validate the object values against the database schema.
        MyBase.Validated()

        For Each drRow As DataRow In Me.Columns.Rows
            Select Case drRow("ColumnName").ToString
                Case "UserName"
                    ValidateFieldString(Me.UserName, "User Name", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "EmailAddress"
                    ValidateFieldString(Me.EmailAddress, "Email Address", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                    ' The duplicate check is skipped for an empty address. It ignores this user's
                    ' own row and rows with ToBeDeleted set.
                    If Not Me.EmailAddress = String.Empty Then CheckForDuplicates("sWebUser", "EmailAddress", Me.EmailAddress, "WebUserID", Me.WebUserID.ToString, ErrorList, "ToBeDeleted = 0", True)
                Case "Phone"
                    ValidateFieldString(Me.Phone, "Phone", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "Fax"
                    ValidateFieldString(Me.Fax, "Fax", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "Note"
                    ValidateFieldString(Me.Note, "Notes", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "ExternalReference"
                    ValidateFieldString(Me.ExternalReference, "External Reference", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "NetworkID"
                    ValidateFieldString(Me.NetworkID, "Network ID", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "CustomPAMPath"
                    ValidateFieldString(Me.CustomPAMPath, "Custom PAM Path", Not drRow("AllowDBNull"), CType(drRow("ColumnSize"), Integer), ErrorList)
                Case "TemplateID"
                    ' The three ID fields are checked as combo box selections rather than against
                    ' column sizes.
                    ValidateFieldComboBox(Me.TemplateID, "Template", ErrorList)
                Case "SecurityStatusID"
                    ValidateFieldComboBox(Me.SecurityStatusID, "Status", ErrorList)
                Case "TimeZoneID"
                    ValidateFieldComboBox(Me.TimeZoneID, "Time Zone", ErrorList)
            End Select

            ' Set the selected field for subsequent validation
            Me.SetSelectedField(CType(drRow("ColumnName"), String))
        Next

        ' Check if any errors exist
        If ErrorList.ErrorsExist Then
            ' Display the errors
            ErrorList.Show()
        Else
            ' Validation was successful
            Return True
        End If
    End Function

#End Region

End Class
