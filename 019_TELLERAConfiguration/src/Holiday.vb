' Holds one special-date record in memory and loads, saves and deletes it through one edit stored
' procedure, with an EditType parameter choosing the operation. Load fills the fields and stores
' the column schema that Validated uses for nullability and size checks. Save validates, adds or
' updates depending on whether ID is 0, and raises an error when the change-counter check fails.
' Delete can skip its confirmation prompt through the two-argument overload, and its Finally block
' releases the data access component even when the procedure reports failure.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class Holiday
    Inherits TELLERAObject

    ''' <summary>
    ''' The properties below read and write this structure directly; values are checked only in
    ''' Validated.
    ''' </summary>
    Private Structure stcHoliday
        Dim [Date] As Date
        Dim Description As String
        Dim Notes As String
        Dim BuildingID As Integer
        Dim CalendarStyleID As Integer
        Dim DisplayOnWeb As Boolean
    End Structure
    Private stcCurrentHoliday As New stcHoliday
    Private dac As DataAccessComponent

#Region " Properties "
    Public Property [Date]() As Date
        Get
            Return stcCurrentHoliday.Date
        End Get
        Set(ByVal MyValue As Date)
            stcCurrentHoliday.Date = MyValue
        End Set
    End Property
    Public Property Description() As String
        Get
            Return stcCurrentHoliday.Description
        End Get
        Set(ByVal MyValue As String)
            stcCurrentHoliday.Description = MyValue
        End Set
    End Property
    Public Property Notes() As String
        Get
            Return stcCurrentHoliday.Notes
        End Get
        Set(ByVal MyValue As String)
            stcCurrentHoliday.Notes = MyValue
        End Set
    End Property
    Public Property BuildingID() As Integer
        Get
            Return stcCurrentHoliday.BuildingID
        End Get
        Set(ByVal MyValue As Integer)
            stcCurrentHoliday.BuildingID = MyValue
        End Set
    End Property
    Public Property CalendarStyleID() As Integer
        Get
            Return stcCurrentHoliday.CalendarStyleID
        End Get
        Set(ByVal MyValue As Integer)
            stcCurrentHoliday.CalendarStyleID = MyValue
        End Set
    End Property
    Public Property DisplayOnWeb() As Boolean
        Get
            Return stcCurrentHoliday.DisplayOnWeb
        End Get
        Set(ByVal MyValue As Boolean)
            stcCurrentHoliday.DisplayOnWeb = MyValue
        End Set
    End Property
#End Region

    Public Sub New()
        MyBase.New("Special Date", "tellera_CFG_Holiday_Edit")
        ' A new special date starts with BuildingID -1 and DisplayOnWeb on; the other fields keep
        ' structure defaults, such as the minimum Date and Nothing strings.
        stcCurrentHoliday.BuildingID = -1
        stcCurrentHoliday.DisplayOnWeb = True
    End Sub

    Public Overloads Overrides Sub Load(ByVal intHolidayID As Integer)

        dac = New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = EditType.Load
            .Add("@ID", SqlDbType.Int).Value = intHolidayID
        End With
        Dim drData As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmParams)
        ' The schema is kept for Validated, which takes the nullability and size of Description
        ' and Notes from it.
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmParams)
        ' When no row matches, every field keeps its prior value.
        If drData.Read Then
            MyBase.ID = drData("ID")
            stcCurrentHoliday.Date = drData("Date")
            stcCurrentHoliday.Description = drData("Description")
            ' A database null in Notes becomes Nothing here, and Save turns Nothing back into
            ' DBNull.
            stcCurrentHoliday.Notes = Nz(drData("Notes"), Nothing)
            MyBase.DateAdded = drData("DateAdded")
            MyBase.AddedBy = drData("AddedBy")
            MyBase.DateChanged = drData("DateChanged")
            MyBase.ChangedBy = drData("ChangedBy")
            stcCurrentHoliday.BuildingID = drData("BuildingID")
            stcCurrentHoliday.CalendarStyleID = drData("CalendarStyleID")
            stcCurrentHoliday.DisplayOnWeb = drData("DisplayOnWeb")
            MyBase.ChangeCounter = drData("ChangeCounter")
        End If
        drData.Close()

        dac.Dispose()
        dac = Nothing
        drData = Nothing

    End Sub

    Public Overloads Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)
        Dim blnReturn As Boolean
        If Validated() Then
            Dim intEditType As EditType
            Dim intSuccess As Integer
            ' An ID of 0 marks an unsaved record and selects an add; any other ID selects an
            ' update.
            If MyBase.ID = 0 Then intEditType = EditType.Add Else intEditType = EditType.Update

            Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prmParams
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = MyBase.ID

                .Add("@Date", SqlDbType.DateTime).Value = stcCurrentHoliday.Date
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentHoliday.Description
                ' Empty notes go to the database as null instead of Nothing.
                .Add("@Notes", SqlDbType.NVarChar).Value = Nz(stcCurrentHoliday.Notes, DBNull.Value)

                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

                .Add("@BuildingID", SqlDbType.Int).Value = stcCurrentHoliday.BuildingID
                .Add("@CalendarStyleID", SqlDbType.Int).Value = stcCurrentHoliday.CalendarStyleID
                .Add("@DisplayOnWeb", SqlDbType.Bit).Value = stcCurrentHoliday.DisplayOnWeb

                ' The counter read in Load lets the procedure detect a concurrent change and
                ' return Success 0.
                .Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            End With
            Dim drResult As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmParams)

            If intEditType = EditType.Add Then
                If drResult.Read Then
                    MyBase.ID = drResult("NextCounter")
                    drResult.Close()
                    ' True converts to -1, so any positive new ID, such as 7, gives a nonzero
                    ' result and counts as success.
                    intSuccess = (MyBase.ID > 0)
                End If
            Else
                If drResult.Read Then
                    intSuccess = drResult("Success")
                    drResult.Close()
                End If
            End If

            ' The component is released before the success test, so the exception below leaves
            ' nothing open.
            dac.Dispose()
            dac = Nothing
            drResult = Nothing

            ' This also catches an empty result, since intSuccess stays 0 when Read finds no row.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If
            blnReturn = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
        Return blnReturn

    End Function

    Public Overloads Overrides Function Delete(ByVal intHolidayID As Integer) As Boolean
        ' The single-argument form always asks the user to confirm.
        Return Delete(intHolidayID, False)
    End Function

    Public Overloads Function Delete(ByVal intHolidayID As Integer, ByVal blnIgnorePrompt As Boolean) As Boolean

        dac = New DataAccessComponent

        Dim blnReturn As Boolean
        Try

        ' ErrorType is set to None before ErrorsExist is read; if errors still exist they are
        ' shown and nothing is deleted.
        MyBase.ErrorList.ErrorType = ErrorList.Type.None
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            ' Because of OrElse, the prompt is not shown at all when blnIgnorePrompt is True.
            If blnIgnorePrompt OrElse Messages.VerifyDelete(MyBase.Name) Then
                Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
                With prmParams
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    .Add("@ID", SqlDbType.Int).Value = intHolidayID

                    ' Zero affected rows counts as failure; the Finally block still disposes the
                    ' component.
                    If dac.Execute(MyBase.StoredProcedure, prmParams) = 0 Then
                        Throw New Exception("Delete operation failed.", TELLERAException)
                    End If
                End With
                blnReturn = True
            End If
        End If
        Finally
            ' The Nothing test keeps disposal from running twice on this shared field.
            If dac IsNot Nothing Then
                dac.Dispose()
                dac = Nothing
            End If
        End Try
        ' False is returned when errors were shown or the user declined the prompt.
        Return blnReturn

    End Function

    Public Overrides Function Validated() As Boolean

        Dim blnReturn As Boolean

        MyBase.Validated()

        For Each drColumn As DataRow In MyBase.Columns.Rows
            Select Case drColumn("ColumnName").ToString
                Case "Description"
                    ValidateFieldString(stcCurrentHoliday.Description, "Description", Not drColumn("AllowDBNull"), drColumn("ColumnSize"), MyBase.ErrorList)

                Case "Date"
                    ' Date is required in every case, while Description and Notes are required
                    ' only when the schema disallows null.
                    ValidateFieldDate(stcCurrentHoliday.Date, "Date", True, MyBase.ErrorList)

                Case "Notes"
                    ValidateFieldString(stcCurrentHoliday.Notes, "Notes", Not drColumn("AllowDBNull"), drColumn("ColumnSize"), MyBase.ErrorList)

                Case "BuildingID"
                    ' The error label uses the configured building title.
                    ValidateFieldComboBox(stcCurrentHoliday.BuildingID, TELLERASettings.BuildingTitleSingular, MyBase.ErrorList)

                Case "CalendarStyleID"
                    ValidateFieldComboBox(stcCurrentHoliday.CalendarStyleID, "Calendar Style", MyBase.ErrorList)

            End Select

            ' This runs for every schema column, checked or not.
            MyBase.SetSelectedField(drColumn("ColumnName"))
        Next drColumn

        ' The errors are shown here, so Save just returns False without another message.
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else

            blnReturn = True

        End If

        Return blnReturn

    End Function

End Class
