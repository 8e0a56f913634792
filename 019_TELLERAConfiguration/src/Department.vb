' Holds one department record in memory and moves it between the user interface and the database
' through the tellera_CFG_Department_Edit procedure, with an EditType value choosing view, insert,
' update or delete. Load reads a row into the private structure and the base fields, then fetches
' the department's report header fields; callers edit the record through the properties and then
' call Save. Save first runs Validated, which checks field limits against the schema held in
' Columns, enforces invoice prefix and suffix rules across departments, and may ask the user to
' confirm an invoice number conflict. Save then writes the record, treats a zero result as another
' user's change, and writes changed header field selections through the same data access object.
' Delete refuses while users, transactions or confirmation settings still reference the
' department, and otherwise asks for confirmation before removing it.
#Region " Imports "

Imports System.Windows.Forms
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

#End Region

''' <summary>
''' Adds the department fields and their read and write procedures to the ID, ChangeCounter, Active,
''' ErrorList and Columns members inherited from TELLERAObject.
''' </summary>
Public Class Department
    Inherits TELLERAObject

#Region " Class-Level Declarations "

    ''' <summary>
    ''' Holds every department value that Save sends. The properties work on the
    ''' stcCurrentDepartment field itself, not on a copy, so each setter changes the values that
    ''' Save will write.
    ''' </summary>
    Private Structure stcDepartment
        Dim Department As String
        Dim InternationalFormat As Boolean
        Dim Address1 As String
        Dim Address2 As String
        Dim City As String
        Dim State As String
        Dim ZipCode As String
        Dim Country As String
        Dim Phone As String
        Dim Fax As String
        Dim EmailAddress As String
        Dim Notes As String
        Dim InvoicePrefix As String
        Dim NextInvoiceNo As Integer
        Dim InvoiceSuffix As String
        ''' <summary>
        ''' Path of a file chosen by the user. When it is not empty, Save replaces StoredFile with
        ''' that file's bytes just before writing, and Load never clears it.
        ''' </summary>
        Dim NewStoredFilePath As String
        Dim StoredFile() As Byte
        Dim StoredFileExtension As String
        Dim PageAlignRight As Boolean
        Dim LogoDescription As String
        Dim TransactionLockDays As Integer
        ''' <summary>
        ''' Header field rows that carry OriginalValue and Selected columns. SaveHeaderFields writes
        ''' only the rows where these two values differ.
        ''' </summary>
        Dim HeaderFields As DataView
    End Structure

    ''' <summary>
    ''' The single current record. Load overwrites it field by field, but StoredFile keeps its
    ''' earlier bytes whenever the stored column is null.
    ''' </summary>
    Private stcCurrentDepartment As stcDepartment

    ''' <summary>
    ''' Shared data access object. Load, Save and Delete each create a new one here, and
    ''' SaveHeaderFields depends on the one Save created still being open.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent

#End Region

#Region " Public Properties "

    Public Property Department() As String
        Get
            Return stcCurrentDepartment.Department
        End Get
        Set(value As String)
            stcCurrentDepartment.Department = value
        End Set
    End Property

    ''' <summary>
    ''' Starts from the TELLERASettings default address format in the constructor, and Load then
    ''' replaces it with the stored value.
    ''' </summary>
    Public Property InternationalFormat() As Boolean
        Get
            Return stcCurrentDepartment.InternationalFormat
        End Get
        Set(value As Boolean)
            stcCurrentDepartment.InternationalFormat = value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return stcCurrentDepartment.Address1
        End Get
        Set(value As String)
            stcCurrentDepartment.Address1 = value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return stcCurrentDepartment.Address2
        End Get
        Set(value As String)
            stcCurrentDepartment.Address2 = value
        End Set
    End Property

    Public Property City() As String
        Get
            Return stcCurrentDepartment.City
        End Get
        Set(value As String)
            stcCurrentDepartment.City = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return stcCurrentDepartment.State
        End Get
        Set(value As String)
            stcCurrentDepartment.State = value
        End Set
    End Property

    Public Property ZipCode() As String
        Get
            Return stcCurrentDepartment.ZipCode
        End Get
        Set(value As String)
            stcCurrentDepartment.ZipCode = value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return stcCurrentDepartment.Country
        End Get
        Set(value As String)
            stcCurrentDepartment.Country = value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return stcCurrentDepartment.Phone
        End Get
        Set(value As String)
            stcCurrentDepartment.Phone = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return stcCurrentDepartment.Fax
        End Get
        Set(value As String)
            stcCurrentDepartment.Fax = value
        End Set
    End Property

    Public Property EmailAddress() As String
        Get
            Return stcCurrentDepartment.EmailAddress
        End Get
        Set(value As String)
            stcCurrentDepartment.EmailAddress = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return stcCurrentDepartment.Notes
        End Get
        Set(value As String)
            stcCurrentDepartment.Notes = value
        End Set
    End Property

    Public Property InvoicePrefix() As String
        Get
            Return stcCurrentDepartment.InvoicePrefix
        End Get
        Set(value As String)
            stcCurrentDepartment.InvoicePrefix = value
        End Set
    End Property

    ''' <summary>
    ''' Next invoice number to issue. Validated limits it to 1 through 999999999 and warns when it
    ''' is at or below an invoice number already saved under the same prefix and suffix.
    ''' </summary>
    Public Property NextInvoiceNo() As Integer
        Get
            Return stcCurrentDepartment.NextInvoiceNo
        End Get
        Set(value As Integer)
            stcCurrentDepartment.NextInvoiceNo = value
        End Set
    End Property

    Public Property InvoiceSuffix() As String
        Get
            Return stcCurrentDepartment.InvoiceSuffix
        End Get
        Set(value As String)
            stcCurrentDepartment.InvoiceSuffix = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes NewStoredFilePath, not the stored bytes. Setting it has no effect until Save reads
    ''' the file.
    ''' </summary>
    Public Property StoredFilePath() As String
        Get
            Return stcCurrentDepartment.NewStoredFilePath
        End Get
        Set(value As String)
            stcCurrentDepartment.NewStoredFilePath = value
        End Set
    End Property

    ''' <summary>
    ''' The If returns the array itself in both branches. The getter therefore yields Nothing when
    ''' no file is held, and otherwise the same array instance, which callers can change in place.
    ''' </summary>
    Public Property StoredFile() As Byte()
        Get
            Return If(stcCurrentDepartment.StoredFile Is Nothing, Nothing, stcCurrentDepartment.StoredFile)
        End Get
        Set(value As Byte())
            stcCurrentDepartment.StoredFile = value
        End Set
    End Property

    Public Property StoredFileExtension() As String
        Get
            Return stcCurrentDepartment.StoredFileExtension
        End Get
        Set(value As String)
            stcCurrentDepartment.StoredFileExtension = value
        End Set
    End Property

    Public Property PageAlignRight() As Boolean
        Get
            Return stcCurrentDepartment.PageAlignRight
        End Get
        Set(value As Boolean)
            stcCurrentDepartment.PageAlignRight = value
        End Set
    End Property

    Public Property LogoDescription() As String
        Get
            Return stcCurrentDepartment.LogoDescription
        End Get
        Set(value As String)
            stcCurrentDepartment.LogoDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Loaded and saved as a plain integer, and Validated applies no range check to it.
    ''' </summary>
    Public Property TransactionLockDays() As Integer
        Get
            Return stcCurrentDepartment.TransactionLockDays
        End Get
        Set(value As Integer)
            stcCurrentDepartment.TransactionLockDays = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live DataView, so a caller's row edits are shared with this object, and so is
    ''' the RowFilter that SaveHeaderFields leaves on it.
    ''' </summary>
    Public Property HeaderFields() As DataView
        Get
            Return stcCurrentDepartment.HeaderFields
        End Get
        Set(value As DataView)
            stcCurrentDepartment.HeaderFields = value
        End Set
    End Property

#End Region

#Region " Default Constructor "

    ''' <summary>
    ''' Passes no connection, so the header field query lets the data access component choose its
    ''' own.
    ''' </summary>
    Public Sub New()

        MyClass.New(Nothing)

    End Sub

    ''' <summary>
    ''' tempConnection only routes the header field query; it is not kept for later Load or Save
    ''' calls.
    ''' </summary>
    Public Sub New(ByVal tempConnection As SqlClient.SqlConnection)

        ' ** Set module-level variables.
        MyBase.New("Department", "tellera_CFG_Department_Edit")

        ' New records start active; Load overwrites this value from the Active column.
        MyBase.Active = True

        ' ** Initialize From Variables
        stcCurrentDepartment.InternationalFormat = Variables.TELLERASettings.AddressFormatDefaultToInternational

        ' Loaded at construction using whatever ID the base holds at that point, so an unsaved
        ' department already has a header field list that users can tick before the first Save.
        stcCurrentDepartment.HeaderFields = DepartmentHeaderFields(tempConnection)

    End Sub

    ''' <summary>
    ''' Declares its own local dac, which hides the class-level field, so calling this from Load or
    ''' the constructor never replaces the shared object. It queries the header fields for the
    ''' current base ID and uses the caller's connection when one is given.
    ''' </summary>
    Private Function DepartmentHeaderFields(Optional ByVal tempConnection As SqlClient.SqlConnection = Nothing) As DataView

        ' ** Instantiate DataAccessComponent class.
        Dim dac As New TELLERA.Common.DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim dvwHeaderFields As DataView

        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
        prmParameters.Add("@DepartmentID", SqlDbType.Int).Value = MyBase.ID

        ' ** Execute DataReader and load DataView.
        If tempConnection Is Nothing Then
            dvwHeaderFields = dac.Retrieve("tellera_CFG_Department_Edit_HeaderFields", "Sequence", prmParameters)
        Else
            dvwHeaderFields = dac.Retrieve(tempConnection, "tellera_CFG_Department_Edit_HeaderFields", "Sequence", prmParameters)
        End If

        ' ** Clean up.
        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing

        Return dvwHeaderFields

    End Function

#End Region

#Region " Public Methods "

    Public Overrides Sub Load(ByVal intDepartmentID As Integer)

        ' Passes Nothing, so both the record query and the schema query run without a
        ' caller-supplied connection.
        MyClass.Load(intDepartmentID, Nothing)
    End Sub

    Public Overloads Sub Load(ByVal intDepartmentID As Integer, ByVal cnn As SqlClient.SqlConnection)

        ' ** Instantiate DataAccessComponent class.
        dac = New TELLERA.Common.DataAccessComponent

        ' ** DataReader and SqlParameters.
        Dim drdDepartment As DataTableReader
        Dim prmParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' ** Set SqlParameters.
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.View
        prmParameters.Add("@ID", SqlDbType.Int).Value = intDepartmentID

        ' ** Execute DataReader.
        If cnn Is Nothing Then
            drdDepartment = dac.ExecuteReader(MyBase.StoredProcedure, prmParameters)
            ' Captures the result-set schema into Columns. Validated later reads ColumnName,
            ' AllowDBNull and ColumnSize from these rows, so its field checks depend on this call
            ' having run.
            MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmParameters)

        Else
            drdDepartment = dac.ExecuteReader(cnn, MyBase.StoredProcedure, prmParameters)
            MyBase.Columns = dac.GetSchemaTable(cnn, MyBase.StoredProcedure, prmParameters)
        End If

        ' When no row matches the ID, the structure and base fields stay unchanged, yet header
        ' fields are still reloaded below for the unchanged ID. Header fields are fetched only
        ' after the reader closes and ID is set, so they match the loaded record.
        If drdDepartment.Read Then

            ' ** Set BaseObject properties.
            MyBase.ID = drdDepartment.Item("ID")

            ' ** Set class-level variables.
            stcCurrentDepartment.Department = drdDepartment.Item("Department")

            stcCurrentDepartment.InternationalFormat = drdDepartment.Item("InternationalFormat")

            ' Nullable text columns go through Nz with Nothing as the fallback. Department,
            ' InternationalFormat, NextInvoiceNo, PageAlignRight and TransactionLockDays are
            ' assigned directly, so the procedure must not return DBNull for them.
            stcCurrentDepartment.Address1 = Nz(drdDepartment.Item("Address1"), Nothing)

            stcCurrentDepartment.Address2 = Nz(drdDepartment.Item("Address2"), Nothing)

            stcCurrentDepartment.City = Nz(drdDepartment.Item("City"), Nothing)

            stcCurrentDepartment.State = Nz(drdDepartment.Item("State"), Nothing)

            stcCurrentDepartment.ZipCode = Nz(drdDepartment.Item("ZipCode"), Nothing)

            stcCurrentDepartment.Country = Nz(drdDepartment.Item("Country"), Nothing)

            stcCurrentDepartment.Phone = Nz(drdDepartment.Item("Phone"), Nothing)

            stcCurrentDepartment.Fax = Nz(drdDepartment.Item("Fax"), Nothing)

            stcCurrentDepartment.EmailAddress = Nz(drdDepartment.Item("EmailAddress"), Nothing)

            stcCurrentDepartment.Notes = Nz(drdDepartment.Item("Notes"), Nothing)

            stcCurrentDepartment.InvoicePrefix = Nz(drdDepartment.Item("InvoicePrefix"), Nothing)

            stcCurrentDepartment.NextInvoiceNo = drdDepartment.Item("NextInvoiceNo")

            stcCurrentDepartment.InvoiceSuffix = Nz(drdDepartment.Item("InvoiceSuffix"), Nothing)

            ' ** Set BaseObject properties.
            MyBase.DateAdded = drdDepartment.Item("DateAdded")
            MyBase.AddedBy = drdDepartment.Item("AddedBy")
            MyBase.DateChanged = drdDepartment.Item("DateChanged")
            MyBase.ChangedBy = drdDepartment.Item("ChangedBy")
            MyBase.Active = drdDepartment.Item("Active")

            ' StoredFile is assigned only in this non-null branch, so a null column leaves
            ' whatever bytes the structure already held.
            If Not IsNull(drdDepartment.Item("StoredFile")) Then

                ' ** Set class-level variables.
                stcCurrentDepartment.StoredFile = GetStoredFile(drdDepartment.Item("StoredFile"))

                ' Arrays of two bytes or fewer are kept without being passed to
                ' ValidateFileAttachment.
                If stcCurrentDepartment.StoredFile.Length > 2 Then
                    ValidateFileAttachment(stcCurrentDepartment.StoredFile)
                End If

            End If

            stcCurrentDepartment.StoredFileExtension = Nz(drdDepartment.Item("StoredFileExtension"), Nothing)

            stcCurrentDepartment.PageAlignRight = drdDepartment.Item("PageAlignRight")

            stcCurrentDepartment.LogoDescription = Nz(drdDepartment.Item("LogoDescription"), Nothing)

            stcCurrentDepartment.TransactionLockDays = drdDepartment.Item("TransactionLockDays")

            ' ** Set BaseObject Property.
            MyBase.ChangeCounter = drdDepartment.Item("ChangeCounter")

        End If

        ' ** Close DataReader.
        drdDepartment.Close()

        ' ** Get Header Fields
        stcCurrentDepartment.HeaderFields = DepartmentHeaderFields(cnn)

        ' ** Clean up.
        dac.Dispose()
        dac = Nothing

        prmParameters = Nothing
        drdDepartment = Nothing

    End Sub

    ''' <summary>
    ''' Returns False only when Validated fails or the user declines an invoice warning. A write
    ''' that the database rejects throws an exception instead of returning False.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        Dim intEditType As TELLERA.Common.Constants.EditType
        Dim intReturn As Integer
        Dim drdDepartment As DataTableReader
        Dim prmParameters As SqlClient.SqlParameterCollection

        ' ** Instantiate DataAccessComponent class.
        dac = New TELLERA.Common.DataAccessComponent(True)

        ' ** Initialize return variable.
        Save = False

        ' ** Initialize SqlParameters.
        prmParameters = dac.ParameterCollection

        ' ** Validate the Department before saving.
        If Me.Validated Then

            ' ** Determine EditType.
            If MyBase.ID = 0 Then
                ' An ID of 0 marks a record that has never been saved, so the procedure inserts it
                ' and returns the new key.
                intEditType = EditType.Insert
            Else
                intEditType = EditType.Update
            End If

            ' A chosen file always wins over bytes loaded earlier. The length test keeps an empty
            ' path from being passed to ReadAllBytes.
            If stcCurrentDepartment.NewStoredFilePath IsNot Nothing AndAlso Len(stcCurrentDepartment.NewStoredFilePath) > 0 Then
                stcCurrentDepartment.StoredFile = My.Computer.FileSystem.ReadAllBytes(stcCurrentDepartment.NewStoredFilePath)
            End If

            ' ** Set SqlParameters.
            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            ' On insert this sends 0, and the procedure's reply supplies the real ID below.
            prmParameters.Add("@ID", SqlDbType.Int).Value = MyBase.ID
            prmParameters.Add("@Department", SqlDbType.NVarChar).Value = stcCurrentDepartment.Department
            prmParameters.Add("@InternationalFormat", SqlDbType.Bit).Value = stcCurrentDepartment.InternationalFormat
            prmParameters.Add("@Address1", SqlDbType.NVarChar).Value = stcCurrentDepartment.Address1
            prmParameters.Add("@Address2", SqlDbType.NVarChar).Value = stcCurrentDepartment.Address2
            prmParameters.Add("@City", SqlDbType.NVarChar).Value = stcCurrentDepartment.City
            prmParameters.Add("@State", SqlDbType.NVarChar).Value = stcCurrentDepartment.State
            prmParameters.Add("@ZipCode", SqlDbType.NVarChar).Value = stcCurrentDepartment.ZipCode
            prmParameters.Add("@Country", SqlDbType.NVarChar).Value = stcCurrentDepartment.Country
            prmParameters.Add("@Phone", SqlDbType.NVarChar).Value = stcCurrentDepartment.Phone
            prmParameters.Add("@Fax", SqlDbType.NVarChar).Value = stcCurrentDepartment.Fax
            prmParameters.Add("@EmailAddress", SqlDbType.NVarChar).Value = stcCurrentDepartment.EmailAddress
            prmParameters.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentDepartment.Notes
            prmParameters.Add("@InvoicePrefix", SqlDbType.NVarChar).Value = stcCurrentDepartment.InvoicePrefix
            prmParameters.Add("@NextInvoiceNo", SqlDbType.Int).Value = stcCurrentDepartment.NextInvoiceNo
            prmParameters.Add("@InvoiceSuffix", SqlDbType.NVarChar).Value = stcCurrentDepartment.InvoiceSuffix
            ' @User comes from the signed-in TELLERA user. AddedBy and ChangedBy are only read by
            ' Load and never sent.
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prmParameters.Add("@Active", SqlDbType.Bit).Value = MyBase.Active
            ' Left out when no bytes are held, so the parameter is simply absent from the call
            ' rather than carrying a null value.
            If stcCurrentDepartment.StoredFile IsNot Nothing Then
                prmParameters.Add("@StoredFile", SqlDbType.VarBinary).Value = stcCurrentDepartment.StoredFile
            End If
            prmParameters.Add("@StoredFileExtension", SqlDbType.NVarChar).Value = stcCurrentDepartment.StoredFileExtension
            prmParameters.Add("@PageAlignRight", SqlDbType.Bit).Value = stcCurrentDepartment.PageAlignRight
            prmParameters.Add("@LogoDescription", SqlDbType.NVarChar).Value = stcCurrentDepartment.LogoDescription
            prmParameters.Add("@TransactionLockDays", SqlDbType.Int).Value = stcCurrentDepartment.TransactionLockDays
            ' Sends back the ChangeCounter that Load read. A zero result below is reported to the
            ' user as a change made by another user.
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter

            ' ** Execute DataReader.
            drdDepartment = dac.ExecuteReader(Me.StoredProcedure, prmParameters)

            ' An insert replies with the new key in NextCounter, and an update replies with a
            ' Success value.
            If intEditType = EditType.Insert Then

                ' ** Get NextCounter value.
                If drdDepartment.Read Then
                    ' The Boolean MyBase.ID > 0 converts to -1 when True and 0 when False, so any
                    ' positive new ID makes intReturn nonzero.
                    MyBase.ID = drdDepartment.Item("NextCounter")

                    ' ** Close DataReader.
                    drdDepartment.Close()

                    ' ** Set return variable.
                    intReturn = MyBase.ID > 0
                End If

            Else

                ' Success is read as an integer, and only zero is treated as a failed update.
                If drdDepartment.Read Then

                    ' ** Get return value.
                    intReturn = drdDepartment.Item("Success")

                    ' ** Close DataReader.
                    drdDepartment.Close()

                End If

            End If

            ' Also reached with intReturn still 0 when the reader returns no row at all, which is
            ' handled the same way as a conflict. dac is disposed before the throw because the
            ' cleanup below is skipped.
            If intReturn = 0 Then

                ' ** Set the Invalid property of the class.
                MyBase.Invalid = True
                drdDepartment.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made " & _
                                    "changes to this record.", Variables.TELLERAException)

            Else

                ' ** Save Header Fields
                SaveHeaderFields()

            End If

            ' ** Clean up.
            dac.Dispose()
            ' Disposed only after SaveHeaderFields, which sends its commands through this same
            ' object and relies on the ID just assigned on insert.
            dac = Nothing

            prmParameters = Nothing
            drdDepartment = Nothing

            ' ** Set return variable.
            Save = True

        End If 'Department is validated.

    End Function

    ''' <summary>
    ''' Checks three kinds of dependent records and returns False with the collected errors shown if
    ''' any exist. Otherwise it asks the user and deletes, throwing an exception when Execute
    ''' returns 0.
    ''' </summary>
    Public Overrides Function Delete(ByVal intDepartmentID As Integer) As Boolean

        Dim drdDepartment As DataTableReader

        ' ** Instantiate DataAccessComponent class.
        dac = New TELLERA.Common.DataAccessComponent(True)

        ' ** SqlParameterCollection.
        Dim prmParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' ** Initialize ErrorList and return variable.
        MyBase.ErrorList.ErrorType = ErrorList.Type.Save
        Delete = False

        ' ** Replace ErrorList values for the report field.
        Dim strTitle As String = "tblUser"
        Dim strField As String = "DepartmentID"
        Dim strValue As String = intDepartmentID
        Dim strObject As String = MyBase.Name
        Dim strType As String = "User(s)"
        Dim strCriteria As String = Nothing

        CheckForRecords(strTitle, strField, strValue, strObject, strType, MyBase.ErrorList, strCriteria)

        ' ** Replace ErrorList values for the report field.
        strTitle = "tblTransaction"
        strField = "DepartmentID"
        strValue = intDepartmentID
        strObject = MyBase.Name
        strType = "Transaction(s)"
        strCriteria = Nothing

        CheckForRecords(strTitle, strField, strValue, strObject, strType, MyBase.ErrorList, strCriteria)

        ' ** Replace ErrorList values for the report field.
        strTitle = "tblReportSetupFields"
        strField = "FieldValue"
        strValue = intDepartmentID
        strObject = MyBase.Name
        strType = "Confirmation Setting(s)"
        ' Extra criteria narrow the third check to setup rows whose FieldName is DepartmentID and
        ' whose parent setup has a nonzero ParentTypeID and the report ID given here.
        strCriteria = "FieldName = 'DepartmentID' AND " & _
            "EXISTS (SELECT ID FROM dbo.tblReportSetup WHERE ID = ReportSetupID AND " & _
            "ParentTypeID <> 0 AND ReportID = " & -84 & ")"

        CheckForRecords(strTitle, strField, strValue, strObject, strType, MyBase.ErrorList, strCriteria)

        ' All three checks run before this test, so the user sees every blocking reference in one
        ' list.
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else

            ' ** Confirm the Delete.
            If VerifyDelete(MyBase.Name) Then

                ' ** Set SqlParameters.
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@ID", SqlDbType.Int).Value = intDepartmentID

                ' ** Execute stored procedure.
                If dac.Execute(Me.StoredProcedure, prmParameters) = 0 Then

                    ' ** Throw an error if the record was not deleted.
                    dac.Dispose()
                    ' Disposed before the throw because the normal cleanup below does not run.
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                End If

                ' ** Clean up.
                dac.Dispose()
                dac = Nothing

                prmParameters = Nothing

                ' ** Set return variable.
                Delete = True
            End If 'VerifyDelete

        End If

        ' Covers the paths that skip the inner cleanup, namely existing errors or a declined
        ' VerifyDelete, and both of these return False.
        If dac IsNot Nothing Then
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' Must run while the class-level dac is live, as it is inside Save. It also needs MyBase.ID to
    ''' be set, so an inserted department links its fields to its new ID.
    ''' </summary>
    Public Sub SaveHeaderFields()

        ' ** Save header fields selected by user
        Dim row As DataRowView
        ' Keeps only rows whose selection changed. OriginalValue 0 with Selected 1 becomes an
        ' insert, OriginalValue 1 with Selected 0 becomes a delete, and unchanged rows send
        ' nothing. The filter stays on the DataView afterwards.
        stcCurrentDepartment.HeaderFields.RowFilter = "OriginalValue <> Selected"
        Dim prmParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        For Each row In stcCurrentDepartment.HeaderFields
            ' One collection is reused for every row, so it is cleared first to avoid adding the
            ' same parameter names twice.
            prmParameters.Clear()
            ' Any Selected value other than 1 takes the delete branch.
            If row("Selected") = 1 Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Insert
                prmParameters.Add("@DepartmentID", SqlDbType.Int).Value = MyBase.ID
                prmParameters.Add("@ReportID", SqlDbType.Int).Value = row("ReportID")
                prmParameters.Add("@FieldID", SqlDbType.Int).Value = row("ID")
            Else
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@DepartmentID", SqlDbType.Int).Value = MyBase.ID
                prmParameters.Add("@ReportID", SqlDbType.Int).Value = row("ReportID")
                prmParameters.Add("@FieldID", SqlDbType.Int).Value = row("ID")
            End If

            dac.Execute("tellera_CFG_Department_Edit_HeaderFields", prmParameters)
        Next

        prmParameters = Nothing
        row = Nothing

    End Sub

    ''' <summary>
    ''' Returns False when any field error is listed, or when the user answers No to an invoice
    ''' conflict warning; in that second case ErrorList stays empty.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        Dim drwColumn As DataRow
        Dim blnCheck As Boolean

        ' ** Run base Validated function.
        MyBase.Validated()

        ' Iterates the schema rows that Load stored in Columns. Columns without a Case below still
        ' receive SetSelectedField at the end of each pass.
        For Each drwColumn In MyBase.Columns.Rows

            ' ** NOTE: Some fields have limitations, especially those restricted by
            ' ** a bit, and are validated by the User Interface. Remaining fields
            ' ** are checked for required values.
            With drwColumn
                Select Case .Item("ColumnName").ToString

                    ' Department is the only field that is also passed to CheckForDuplicates,
                    ' along with the current ID.
                    Case "Department"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Department, "Department", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)
                        Call CheckForDuplicates("tblDepartment", "Department", Me.stcCurrentDepartment.Department, "ID", MyBase.ID, MyBase.ErrorList)

                    Case "Address1"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Address1, "Address Line 1", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "Address2"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Address2, "Address Line 2", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "City"
                        Call ValidateFieldString(Me.stcCurrentDepartment.City, "City", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "State"
                        Call ValidateFieldString(Me.stcCurrentDepartment.State, "State", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "ZipCode"
                        Call ValidateFieldString(Me.stcCurrentDepartment.ZipCode, "Zip Code", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "Country"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Country, "Country", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "Phone"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Phone, "Phone", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "Fax"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Fax, "Fax", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "EmailAddress"
                        Call ValidateFieldString(Me.stcCurrentDepartment.EmailAddress, "Email Address", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "Notes"
                        Call ValidateFieldString(Me.stcCurrentDepartment.Notes, "Notes", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "InvoicePrefix"
                        Call ValidateFieldString(Me.stcCurrentDepartment.InvoicePrefix, "Invoice Prefix", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                        ' A separate local component for these ad hoc queries, disposed at the end
                        ' of this Case whichever branch runs.
                        Dim dacA As New TELLERA.Common.DataAccessComponent
                        Dim drd As DataTableReader

                        ' Counts departments with a positive ID other than this one. For a new
                        ' record the ID is 0, so every existing positive-ID department counts.
                        drd = dacA.ExecuteReader("SELECT COUNT(ID) AS Departments FROM dbo.tblDepartment " & _
                            "WHERE ID > 0 AND ID <> " & MyBase.ID)
                        If drd.Read Then
                            If drd("Departments") > 0 Then
                                blnCheck = True
                            End If
                        End If
                        drd.Close()

                        If blnCheck Then

                            ' VB compares Nothing as equal to String.Empty, so a null prefix or
                            ' suffix counts as blank here.
                            If Me.stcCurrentDepartment.InvoicePrefix = String.Empty AndAlso Me.stcCurrentDepartment.InvoiceSuffix = String.Empty Then
                                Dim instanceIDs As New List(Of Integer)

                                ' Lists every saved department whose prefix and suffix are both
                                ' blank. If this department (ID 5) and department 3 are both
                                ' blank, the list is {3, 5}, so an error is added. A new
                                ' department (ID 0) with both values blank always fails here,
                                ' because 0 is never in the list.
                                drd = dacA.ExecuteReader("SELECT ID FROM dbo.tblDepartment WHERE ID > 0 AND InvoicePrefix = '' AND ISNULL(InvoiceSuffix, '') = ''")
                                While drd.Read()
                                    instanceIDs.Add(CInt(drd.Item("ID")))
                                End While
                                drd.Close()

                                If instanceIDs.Count <= 1 AndAlso instanceIDs.Contains(MyBase.ID) Then
                                    ' -- If only 1 department with invoice prefix/suffix blank and its self then pass validation.
                                Else
                                    MyBase.ErrorList.Add("Invoice Prefix and/or Suffix is required when multiple Departments exist.")
                                End If

                            Else
                                blnCheck = False

                                ' Looks for another positive-ID department with exactly this
                                ' prefix and suffix. Single quotes are doubled, so a value such as
                                ' A'B stays inside its literal.
                                drd = dacA.ExecuteReader("SELECT COUNT(ID) AS Duplicates FROM dbo.tblDepartment " &
                                     "WHERE InvoicePrefix = '" & Replace(Me.stcCurrentDepartment.InvoicePrefix, "'", "''") & "' AND InvoiceSuffix = '" & Replace(Me.stcCurrentDepartment.InvoiceSuffix, "'", "''") &
                                     "' AND ID > 0 AND ID <> " & MyBase.ID)
                                If drd.Read Then
                                    If drd("Duplicates") > 0 Then
                                        blnCheck = True
                                    End If
                                End If
                                drd.Close()

                                If blnCheck Then
                                    MyBase.ErrorList.Add("Invoice Prefix/Suffix already exists on another Department.")
                                End If

                            End If

                        End If

                        dacA.Dispose()

                    Case "NextInvoiceNo"
                        ' Uses fixed bounds rather than the schema's ColumnSize, so values outside
                        ' 1 to 999999999 are rejected whatever the column allows.
                        Call ValidateFieldNumber(Me.stcCurrentDepartment.NextInvoiceNo, "Next Invoice Number", 1, 999999999, MyBase.ErrorList)

                    Case "InvoiceSuffix"
                        Call ValidateFieldString(Me.stcCurrentDepartment.InvoiceSuffix, "Invoice Suffix", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                    Case "LogoDescription"
                        Call ValidateFieldString(Me.stcCurrentDepartment.LogoDescription, "Logo Description", _
                            Not drwColumn.Item("AllowDBNull"), CInt(drwColumn.Item("ColumnSize")), MyBase.ErrorList)

                End Select
            End With

            ' ** Set the Selected property of the column.
            MyBase.SetSelectedField(drwColumn.Item("ColumnName"))
        Next

        ' ** If any required fields are empty, set return value.
        If MyBase.ErrorList.ErrorsExist Then
            ' The invoice conflict check below runs only when this list is empty.
            MyBase.ErrorList.Show()
            Validated = False
        Else

            ' A new department (ID 0) skips the invoice conflict check entirely.
            If MyBase.ID <> 0 Then
                ' This local dac hides the class-level field, so the component Save created before
                ' calling Validated stays open for the write.
                Dim dac As New TELLERA.Common.DataAccessComponent
                Dim prmParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
                Dim intNextInvoiceNoExist As Integer

                ' _________________________________________________________________________________________________________
                ' --- v-8.2.1 Added check to stop Invoice No conflict once invoice number saved (user set).
                ' > The stored procedure returns result set of invoice no records already saved on dept Prefix, Suffix.
                ' > If Next invoice no equals the highest found (like when loaded) or within range then prompt the user.

                ' ** Set SqlParameters.
                prmParameters.Add("@DepartmentID", SqlDbType.Int).Value = MyBase.ID
                prmParameters.Add("@Prefix", SqlDbType.NVarChar).Value = Me.stcCurrentDepartment.InvoicePrefix
                prmParameters.Add("@Suffix", SqlDbType.NVarChar).Value = Me.stcCurrentDepartment.InvoiceSuffix

                ' ** Execute DataReader.
                Dim drd As DataTableReader = dac.ExecuteReader("tellera_CFG_Department_InvoiceCheck", prmParameters)

                If drd.Read() Then
                    ' With no row or a non-numeric value, intNextInvoiceNoExist stays 0, so any
                    ' NextInvoiceNo of 1 or more skips both prompts.
                    If IsNumeric(drd.Item("InvoiceNo")) Then
                        intNextInvoiceNoExist = CType(drd.Item("InvoiceNo"), Integer)
                    End If
                End If

                ' ** Close DataReader.
                drd.Close()
                dac.Dispose()

                ' Example with prefix INV and no suffix, where the highest saved number is 120.
                ' NextInvoiceNo 120 asks about INV120, NextInvoiceNo 100 warns of invoices between
                ' INV100 and INV120, and 121 passes silently.
                If stcCurrentDepartment.NextInvoiceNo <= intNextInvoiceNoExist Then

                    If intNextInvoiceNoExist = stcCurrentDepartment.NextInvoiceNo Then
                        ' Button2, which is No, is the default, so pressing Enter cancels the
                        ' save.
                        If MessageBox.Show("Invoice No. '" & Me.stcCurrentDepartment.InvoicePrefix &
                                            intNextInvoiceNoExist.ToString & Me.stcCurrentDepartment.InvoiceSuffix &
                                            "' already exists. It is highly recommended that the Next Invoice No. be unique." &
                                            " Are you sure you wish to continue?",
                                            "Invoice Conflict", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            ' Returns before Validated is set to True, so Save skips the write and
                            ' returns False.
                            Return False
                        End If
                    Else
                        If MessageBox.Show("Invoices already exists between '" & Me.stcCurrentDepartment.InvoicePrefix & Me.stcCurrentDepartment.NextInvoiceNo.ToString &
                                             Me.stcCurrentDepartment.InvoiceSuffix &
                                            "' and '" & Me.stcCurrentDepartment.InvoicePrefix & intNextInvoiceNoExist.ToString & Me.stcCurrentDepartment.InvoiceSuffix & "'. " &
                                             "It is highly recommended that the Next Invoice No. be unique. Are you sure you wish to continue?",
                                            "Invoice Conflict",
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            Return False
                        End If
                    End If

                End If
            End If

            ' ** Set return value.
            Validated = True
        End If

    End Function

#End Region

End Class
