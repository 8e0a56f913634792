' Holds one pricing plan with its calculation type and two child lists, and saves them through a
' main edit procedure plus one call per edited rate schedule row. Load reads the main row and its
' schema, then fetches the plan's calculations and rate schedules as DataViews by ID. Save
' validates and writes the main row, then saves calculations through SaveChildren and rate
' schedules through SaveRateSchedules. SaveRateSchedules takes its parameters from the same data
' access component that Save opened, so dac must stay alive until it finishes. Delete is refused
' while groups or reservations use the plan, and otherwise asks for confirmation.
#Region " Namespaces "

Option Explicit On

#End Region

Public Class RatePlan
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Types "

    ''' <summary>
    ''' Calculations and RateSchedules are DataViews handed out through the properties, so edits
    ''' made on them are exactly what Save later writes.
    ''' </summary>
    Private Structure stcRatePlan
        Public Description As String
        Public CalculationType As Common.Constants.RatePlanCalculationType
        Public Calculations As DataView
        Public RateSchedules As DataView
    End Structure

#End Region

#Region " Module Level Variables "

    Private stcCurrentRatePlan As New stcRatePlan
    ''' <summary>
    ''' Class-level so SaveRateSchedules can reuse the component Save created; Load, Save and Delete
    ''' each set it and clear it when done.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent

#End Region

#Region " Interface "

#Region " Methods "

    Public Sub New()
        ' The title is fixed text here, and new plans start Active.
        MyBase.New("Pricing Plan", "tellera_CFG_RatePlan_Edit")
        Active = True
    End Sub

    Public Overrides Sub Load(ByVal intRatePlanID As Integer)
        Dim drReader As DataTableReader
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent
        sqlParms = dac.ParameterCollection
        With sqlParms
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
            .Add("@ID", SqlDbType.Int).Value = intRatePlanID
        End With
        drReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
        Columns = dac.GetSchemaTable(Me.StoredProcedure, sqlParms)
        With drReader
            ' No matching row leaves the fields as they were.
            If .Read() Then
                ID = CType(drReader("ID"), Integer)
                stcCurrentRatePlan.Description = CType(.Item("Description"), String)
                ' The stored integer is cast directly to the enum; Validated later checks it with
                ' the combo-box rule.
                stcCurrentRatePlan.CalculationType = CType(.Item("RatePlanCalcType"), Common.Constants.RatePlanCalculationType)
                DateAdded = CType(drReader("DateAdded"), String)
                AddedBy = CType(drReader("AddedBy"), String)
                DateChanged = CType(drReader("DateChanged"), String)
                ChangedBy = CType(drReader("ChangedBy"), String)
                Active = CType(drReader("Active"), Boolean)
                ChangeCounter = CType(drReader("ChangeCounter"), Integer)
            End If
            ' The reader is closed before the child lists are fetched.
            .Close()
        End With
        ' Children are fetched by ID even when no row was read, so a new plan asks the list
        ' functions for ID 0.
        stcCurrentRatePlan.Calculations = TELLERA.Common.List.Calculations(Common.Constants.CalculationParentType.RatePlan, ID)
        stcCurrentRatePlan.RateSchedules = TELLERA.Common.List.RateSchedules(ID)

        'Note that the dac is set to nothing using Dispose().  
        'This must be done only when the dac is instantiated locally.
        dac.Dispose()
        dac = Nothing
        sqlParms = Nothing
        drReader = Nothing
    End Sub

    Public Overrides Function Save() As Boolean
        Dim intNewRecord As Integer
        Dim intSuccess As Integer
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParms = dac.ParameterCollection()

        If Validated() Then
            'Add record
            If ID = 0 Then
                intNewRecord = Common.Constants.EditType.Add
            Else
                intNewRecord = Common.Constants.EditType.Edit
            End If

            'Add Custom Parameters
            With sqlParms
                .Add("@EditType", SqlDbType.Int).Value = intNewRecord
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentRatePlan.Description
                .Add("@RatePlanCalcType", SqlDbType.Int).Value = stcCurrentRatePlan.CalculationType
                .Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Active
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            End With
            Dim drReader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
            ' On add the new key comes from NextCounter, and on edit a Success value is read;
            ' either way intSuccess stays 0 when no row comes back.
            If intNewRecord = 1 Then
                If drReader.Read() Then
                    ID = CType(drReader("NextCounter"), Integer)
                    drReader.Close()

                    If ID > 0 Then
                        intSuccess = 1
                    Else
                        intSuccess = 0
                    End If
                End If
            Else
                If drReader.Read() Then
                    intSuccess = CType(drReader("Success"), Integer)
                    drReader.Close()
                End If
            End If

            ' dac is disposed before the throw because the child saves below are skipped on
            ' failure.
            If intSuccess = 0 Then
                Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If
            ' Runs only after the main row is stored, so on add ID already holds the newly
            ' assigned key that the children refer to.
            SaveChildren.Calculations(Me)
            ' Must come before dac is disposed, since SaveRateSchedules builds and runs its
            ' commands on this same dac.
            Me.SaveRateSchedules()

            'Note that the dac is set to nothing using Dispose().  
            'This must be done only when the dac is instantiated locally.
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
            drReader = Nothing

            Return True
        Else
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    Public Overrides Function Delete(ByVal intRatePlanID As Integer) As Boolean
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParms = dac.ParameterCollection

        ' Resets the error kind; each group or reservation row whose RatePlanID equals this ID
        ' adds an entry to ErrorList.
        ErrorList.ErrorType = 0
        TELLERA.Common.Globals.Functions.CheckForRecords("tblGroup", "RatePlanID", intRatePlanID, Name, TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitlePlural, ErrorList)
        TELLERA.Common.Globals.Functions.CheckForRecords("tblReservation", "RatePlanID", intRatePlanID, Name, "Reservation(s)", ErrorList)
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            dac.Dispose()
            dac = Nothing
        ElseIf TELLERA.Common.Globals.Messages.VerifyDelete(Name) Then
            ' Reached only when no references were found and the user confirmed; declining takes
            ' the Else branch, which disposes dac and returns False.
            With sqlParms
                .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intRatePlanID
            End With
            ' A result of 0 from Execute is treated as failure; dac is disposed first so the throw
            ' leaves nothing open.
            If dac.Execute(Me.StoredProcedure, sqlParms) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            End If
            dac.Dispose()
            dac = Nothing
            Return True
        Else
            'Note that the dac is set to nothing using Dispose().  
            'This must be done only when the dac is instantiated locally.
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
        End If

    End Function

    Public Overrides Function Validated() As Boolean
        Dim strColumnName As String

        MyBase.Validated()
        For Each drRow As DataRow In Columns.Rows
            strColumnName = drRow("ColumnName").ToString
            Select Case strColumnName
                Case "Description"
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentRatePlan.Description, "Description", Not drRow("AllowDBNull"), CInt(drRow("ColumnSize")), ErrorList)
                    TELLERA.Common.Globals.Functions.CheckForDuplicates("tblRatePlan", "Description", stcCurrentRatePlan.Description, "ID", ID, ErrorList)
                Case "RatePlanCalcType"
                    ' The enum is checked as an integer with the combo-box rule and is labelled
                    ' Calculation Type in messages.
                    TELLERA.Common.Globals.Functions.ValidateFieldComboBox(CInt(stcCurrentRatePlan.CalculationType), "Calculation Type", ErrorList)
            End Select
            SetSelectedField(CType(drRow("ColumnName"), String))
        Next
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Makes one call to tellera_CFG_RatePlan_Edit_RateSchedules per edited category row. Rows
    ''' not flagged Edited are never sent.
    ''' </summary>
    Private Sub SaveRateSchedules()
        ' dvTemp is the same view the RateSchedules property returns, so the filter set below
        ' stays on it after Save, and readers of RateSchedules then see only edited rows.
        Dim dvTemp As DataView = stcCurrentRatePlan.RateSchedules
        Dim drTemp As DataRowView
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        ' An existing filter is kept and narrowed with AND; for example, "CategoryID > 5" becomes
        ' "CategoryID > 5 AND Edited <> 0".
        If dvTemp.RowFilter Is Nothing OrElse dvTemp.RowFilter.Length = 0 Then
            dvTemp.RowFilter = "Edited <> 0"
        Else
            With dvTemp
                .RowFilter &= " AND Edited <> 0"
            End With
        End If
        ' Uses the parameter collection of the dac that Save created; outside Save, dac would be
        ' Nothing.
        sqlParms = dac.ParameterCollection
        For Each drTemp In dvTemp
            ' Cleared for each row so every Execute sends only that row's parameters.
            sqlParms.Clear()
            ' A row not stored before that now has a schedule is added. A stored row whose
            ' schedule is now 0 is deleted, sending only plan and category. Every other row,
            ' including one with PreExisting 0 and RateScheduleID 0, goes through the Edit branch.
            If drTemp("PreExisting") = 0 And drTemp("RateScheduleID") <> 0 Then
                With sqlParms
                    .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Add
                    .Add("@RatePlanID", SqlDbType.Int).Value = ID
                    .Add("@CategoryID", SqlDbType.Int).Value = drTemp.Item("CategoryID")
                    .Add("@RateScheduleID", SqlDbType.Int).Value = drTemp.Item("RateScheduleID")
                    .Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                End With
            ElseIf drTemp("PreExisting") <> 0 And drTemp("RateScheduleID") = 0 Then
                With sqlParms
                    .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                    .Add("@RatePlanID", SqlDbType.Int).Value = ID
                    .Add("@CategoryID", SqlDbType.Int).Value = drTemp.Item("CategoryID")
                End With
            Else
                With sqlParms
                    .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Edit
                    .Add("@RatePlanID", SqlDbType.Int).Value = ID
                    .Add("@CategoryID", SqlDbType.Int).Value = drTemp.Item("CategoryID")
                    .Add("@RateScheduleID", SqlDbType.Int).Value = drTemp.Item("RateScheduleID")
                    .Add("@User", SqlDbType.NVarChar).Value = TELLERA.Common.Globals.Variables.TELLERAUser.Name
                End With
            End If
            If sqlParms.Count > 0 Then
                dac.Execute("tellera_CFG_RatePlan_Edit_RateSchedules", sqlParms)
            End If
        Next

    End Sub
#End Region

#Region " Properties "

    Public Property Description() As String
        Get
            Return stcCurrentRatePlan.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentRatePlan.Description = Value
        End Set
    End Property

    Public Property CalculationType() As Common.Constants.RatePlanCalculationType
        Get
            Return stcCurrentRatePlan.CalculationType
        End Get
        Set(ByVal Value As Common.Constants.RatePlanCalculationType)
            stcCurrentRatePlan.CalculationType = Value
        End Set
    End Property

    ''' <summary>
    ''' Replacing this view replaces what Save passes to SaveChildren.Calculations.
    ''' </summary>
    Public Property Calculations() As DataView
        Get
            Return stcCurrentRatePlan.Calculations
        End Get
        Set(ByVal Value As DataView)
            stcCurrentRatePlan.Calculations = Value
        End Set
    End Property

    ''' <summary>
    ''' Replacing this view replaces the rows SaveRateSchedules filters and writes.
    ''' </summary>
    Public Property RateSchedules() As DataView
        Get
            Return stcCurrentRatePlan.RateSchedules
        End Get
        Set(ByVal Value As DataView)
            stcCurrentRatePlan.RateSchedules = Value
        End Set
    End Property
#End Region

#End Region

End Class
