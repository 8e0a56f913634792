' Loads, validates, saves and deletes one final exam session record through a stored procedure,
' together with the set of rooms attached to it. Load reads the record and its room list, and
' captures the column schema that Validated later checks against. In this class, Columns is filled
' only in Load. Save validates first. It then adds or edits depending on whether ID is zero,
' treats a zero result as a concurrency conflict, and only afterwards writes room changes. Delete
' checks VerifyDelete before removing the row.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class FinalExamSession
    Inherits Common.BaseObjects.TELLERAObject

#Region "Variable Declarations"
    ''' <summary>
    ''' DomainTermID is set by the constructor or by Load and is sent on Save, but it has no public
    ''' property. PublishDate is only ever read from the database.
    ''' </summary>
    Private Structure stcSession
        Dim DomainTermID As Integer
        Dim Description As String
        Dim StartDate As Date
        Dim PublishDate As Date
        Dim DomainID As Integer
        Dim Rooms As DataView
    End Structure

    Private stcCurrentSession As New stcSession
    ''' <summary>
    ''' Shared by Load, Save and Delete, each of which creates a new instance and disposes it before
    ''' returning or throwing.
    ''' </summary>
    Private dac As Common.DataAccessComponent
#End Region

#Region "Instance Properties"
    Public Property Description() As String
        Get
            Return stcCurrentSession.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentSession.Description = Value
        End Set
    End Property

    Public Property StartDate() As Date
        Get
            Return stcCurrentSession.StartDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentSession.StartDate = Value
        End Set
    End Property

    Public Property DomainID() As Integer
        Get
            Return stcCurrentSession.DomainID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentSession.DomainID = Value
        End Set
    End Property

    Public ReadOnly Property PublishDate() As Date
        Get
            Return stcCurrentSession.PublishDate
        End Get
    End Property

    Public Property Rooms() As DataView
        Get
            Return stcCurrentSession.Rooms
        End Get
        Set(ByVal Value As DataView)
            stcCurrentSession.Rooms = Value
        End Set
    End Property
#End Region

#Region "Constructors"
    Public Sub New()
        ' Chains with a DomainTermID of 0.
        Me.New(0)
    End Sub

    Public Sub New(ByVal intDomainTermID As Integer)
        MyBase.New("Final Exam Session", "tellera_CAM_FinalExamSession_Edit")

        stcCurrentSession.DomainTermID = intDomainTermID
    End Sub
#End Region

#Region "Instance Methods"
    Public Overrides Sub Load(ByVal intFinalExamSessionID As Integer)
        dac = New Common.DataAccessComponent

        Dim cmdParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        cmdParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmdParameters.Add("@ID", SqlDbType.Int).Value = intFinalExamSessionID

        ' This is a shared setting, so it stays on for every later use of DataAccessComponent, not
        ' just this object. The same parameters drive both the data read and the schema read.
        Common.DataAccessComponent.PersistConnection = True

        Dim drReader As DataTableReader = dac.ExecuteReader(StoredProcedure, cmdParameters)
        ' Validated relies on this schema for each column's AllowDBNull and ColumnSize.
        Columns = dac.GetSchemaTable(StoredProcedure, cmdParameters)

        ' If no row comes back, ID and the fields keep their earlier values, but rooms are still
        ' loaded for that ID.
        If drReader.Read Then
            ID = drReader("ID")

            stcCurrentSession.DomainTermID = drReader("DomainTermID")
            stcCurrentSession.Description = drReader("Description")
            stcCurrentSession.StartDate = drReader("StartDate")
            ' Nz turns DBNull into Nothing, which leaves PublishDate at the Date default.
            stcCurrentSession.PublishDate = Nz(drReader("PublishDate"), Nothing)
            stcCurrentSession.DomainID = drReader("DomainID")

            ' The audit dates are kept as text in the user's short date-time format.
            DateAdded = Format(drReader("DateAdded"), TELLERAUser.FormatDateTimeShort)
            AddedBy = drReader("AddedBy")
            DateChanged = Format(drReader("DateChanged"), TELLERAUser.FormatDateTimeShort)
            ChangedBy = drReader("ChangedBy")
            ChangeCounter = drReader("ChangeCounter")
        End If

        drReader.Close()

        ' This runs after the reader is closed, using the ID just read and the session's DomainID.
        stcCurrentSession.Rooms = Common.List.Rooms(Common.Constants.RoomParentType.FinalExamSession, ID, 0, TELLERAUser.ID, stcCurrentSession.DomainID)

        dac.Dispose()
        dac = Nothing
        cmdParameters = Nothing
    End Sub

    Public Overrides Function Save() As Boolean
        dac = New Common.DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        Common.DataAccessComponent.PersistConnection = True

        ' If validation fails, nothing is written and Save returns its default of False.
        If Validated() Then

            Dim intEditType As Integer
            If ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Edit
            End If

            cmdParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            cmdParameters.Add("@ID", SqlDbType.Int).Value = ID
            cmdParameters.Add("@DomainTermID", SqlDbType.Int).Value = stcCurrentSession.DomainTermID
            cmdParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentSession.Description
            cmdParameters.Add("@StartDate", SqlDbType.DateTime).Value = stcCurrentSession.StartDate
            cmdParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' The change counter lets the procedure detect whether another user changed the row
            ' since Load. A zero Success value means the edit was refused.
            cmdParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            Dim drReader As DataTableReader = dac.ExecuteReader(StoredProcedure, cmdParameters)

            Dim intResult As Integer

            If intEditType = EditType.Add Then
                If drReader.Read Then
                    ID = drReader("NextCounter")
                    drReader.Close()
                    ' In VB, CInt(True) is -1. So a NextCounter of 57 gives -1, which is non-zero
                    ' and passes the check, while an ID of 0 or below gives 0.
                    intResult = CInt(ID > 0)
                End If
            Else
                If drReader.Read Then
                    intResult = drReader("Success")
                    drReader.Close()
                End If
            End If

            ' If no row was read, intResult is still 0, so this exception also fires on an Add
            ' with no returned row.
            If intResult = 0 Then
                Invalid = True
                drReader.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' Runs only after the parent row is saved, so a newly assigned ID is available as the
            ' rooms' ParentID.
            SaveRooms()

            dac.Dispose()
            dac = Nothing
            cmdParameters = Nothing

            Save = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Private Sub SaveRooms()
        If stcCurrentSession.Rooms IsNot Nothing Then    'No need to do this if there are no exam rooms to associate
            Dim dac As New Common.DataAccessComponent
            Dim sPC As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim addIDs, deleteIDs As New List(Of Integer)

            ' Keeps only rows whose selection changed. Original 0 with Selected 1 becomes an add,
            ' and Original 1 with Selected 0 becomes a delete. The filter stays on the caller's
            ' view after this method.
            stcCurrentSession.Rooms.RowFilter = "OriginalValue <> Selected"

            For Each drv As DataRowView In stcCurrentSession.Rooms
                If drv("Selected") = 1 Then addIDs.Add(drv("ID")) Else deleteIDs.Add(drv("ID"))
            Next

            ' Deletions go out before additions, each as one call carrying an XML list of room
            ' IDs.
            If deleteIDs.Count > 0 Then
                sPC.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sPC.Add("@ParentID", SqlDbType.Int).Value = ID
                sPC.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.FinalExamSession
                sPC.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(deleteIDs, "Rooms")

                dac.Execute("tellera_CFG_Edit_Rooms", sPC)
            End If

            If addIDs.Count > 0 Then
                ' The delete branch may already have filled the collection with the same parameter
                ' names, so it must be cleared first.
                sPC.Clear()
                sPC.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sPC.Add("@ParentID", SqlDbType.Int).Value = ID
                sPC.Add("@ParentType", SqlDbType.Int).Value = RoomParentType.FinalExamSession
                sPC.Add("@RoomList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(addIDs, "Rooms")

                dac.Execute("tellera_CFG_Edit_Rooms", sPC)
            End If

            dac.Dispose()
            dac = Nothing
            sPC = Nothing
        End If
    End Sub

    Public Overrides Function Delete(ByVal intFinalExamSessionID As Integer) As Boolean
        dac = New Common.DataAccessComponent
        Dim cmdParameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

        ' Sets the error severity before VerifyDelete runs its checks under the object's name.
        ErrorList.ErrorType = ErrorList.Type.Fatal
        If VerifyDelete(Name) Then
            cmdParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            cmdParameters.Add("@ID", SqlDbType.Int).Value = intFinalExamSessionID

            Dim intRows As Integer = dac.Execute(StoredProcedure, cmdParameters)

            ' Zero affected rows means nothing was deleted, so this throws instead of returning
            ' False.
            If intRows = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            cmdParameters = Nothing

            Delete = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overrides Function Validated() As Boolean
        ' Base validation may add entries to ErrorList. Only ErrorList decides the result below.
        MyBase.Validated()

        For Each drRow As DataRow In Columns.Rows
            Select Case drRow("ColumnName").ToString
                Case "Description"
                    ' The field is required when the column disallows nulls, and its maximum
                    ' length comes from the column size.
                    ValidateFieldString(stcCurrentSession.Description, "Description", Not drRow("AllowDBNull"), drRow("ColumnSize"), ErrorList)
                    ' Descriptions must be unique only within the same DomainTermID, and the
                    ' current ID is excluded so the record doesn't match itself.
                    CheckForDuplicates("tblCampusFinalExamSession", "Description", stcCurrentSession.Description, "ID", ID.ToString, ErrorList, "DomainTermID = " & stcCurrentSession.DomainTermID)
                Case "StartDate"
                    ValidateFieldDate(CStr(stcCurrentSession.StartDate), "Start Date", Not drRow("AllowDBNull"), ErrorList)
            End Select

            ' Called for every schema column, not just the two validated above.
            SetSelectedField(drRow("ColumnName"))
        Next

        ' If any error was recorded, the list is shown and the function returns False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Validated = True
        End If
    End Function
#End Region

End Class
