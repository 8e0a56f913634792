' Holds one rate schedule record and reads, writes and deletes it through a single edit procedure
' selected by EditType. Load stores the row and its schema. Validated walks that schema to apply
' the length, required and duplicate rules to Description. Save writes the row and reports a zero
' result as another user's change. Delete does not block on references: it counts the pricing
' plans, resources and rooms that use the schedule, puts those counts into the confirmation
' prompt, and deletes once the user agrees.
#Region " Namespaces "

Option Explicit On

#End Region

Public Class RateSchedule
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region " Types "

    Private Structure stcRateSchedule
        Public Description As String
    End Structure

#End Region

#Region " Module Level Variables "

    Private stcCurrentRateSchedule As New stcRateSchedule
    Private dac As TELLERA.Common.DataAccessComponent

#End Region

#Region " Interface "

#Region " Methods "

    Public Sub New()
        MyBase.New("Rate Schedule", "tellera_CFG_RateSchedule_Edit")
        Active = True
    End Sub

    Public Overrides Sub Load(ByVal intRateScheduleID As Integer)
        Dim drReader As DataTableReader
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent
        sqlParms = dac.ParameterCollection
        With sqlParms
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.View
            .Add("@ID", SqlDbType.Int).Value = intRateScheduleID
        End With
        drReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
        ' Columns gives Validated each column's AllowDBNull and ColumnSize.
        Columns = dac.GetSchemaTable(Me.StoredProcedure, sqlParms)
        With drReader
            ' No matching row leaves the fields, including ID, unchanged.
            If .Read() Then
                ID = CType(drReader("ID"), Integer)
                stcCurrentRateSchedule.Description = CType(.Item("Description"), String)
                DateAdded = CType(drReader("DateAdded"), String)
                AddedBy = CType(drReader("AddedBy"), String)
                DateChanged = CType(drReader("DateChanged"), String)
                ChangedBy = CType(drReader("ChangedBy"), String)
                Active = CType(drReader("Active"), Boolean)
                ChangeCounter = CType(drReader("ChangeCounter"), Integer)
            End If
            .Close()
        End With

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

        ' When validation fails, the errors have already been shown, and Save disposes dac and
        ' returns False by default. An ID of 0 is added; any other ID is edited.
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
                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentRateSchedule.Description
                .Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = Active
                .Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            End With
            Dim drReader As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, sqlParms)
            ' On add the new key comes from NextCounter and must be above 0; on edit the
            ' procedure's Success value is used.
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

            'Note that the dac is set to nothing using Dispose().  
            'This must be done only when the dac is instantiated locally.
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
            drReader = Nothing

            ' dac is already disposed, so this throw leaves nothing open. An empty result, a key
            ' of 0 or less, or a Success of 0 all end here with Invalid set.
            If intSuccess = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If
            Return True
        Else
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
        End If
    End Function

    Public Overrides Function Delete(ByVal intRateScheduleID As Integer) As Boolean
        Dim sqlParms As System.Data.SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent(True)
        sqlParms = dac.ParameterCollection

        Dim intRecordCount As Integer
        Dim strMessage As String
        Dim blnEnable As Boolean
        ' The warning lists its counts in a fixed order: pricing plans, resources, then rooms.
        strMessage = "Deleting this Rate Schedule will delete ALL references to this Rate Schedule on "
        ' This three-argument CheckForRecords returns a count, and any nonzero count switches the
        ' warning on.
        intRecordCount = TELLERA.Common.Globals.Functions.CheckForRecords("tblRatePlanRateSchedule", "RateScheduleID", intRateScheduleID)
        If intRecordCount > 0 Then
            blnEnable = True
        End If
        ' With 2 plans, 0 resources and 1 room, the text grows to "...on 2 Pricing Plan(s), 0
        ' Resource(s), and 1 " followed by the configured room plural and a period.
        strMessage &= CType(intRecordCount, String) & " Pricing Plan(s), "
        intRecordCount = TELLERA.Common.Globals.Functions.CheckForRecords("tblResourcePricing", "RateID", intRateScheduleID)
        strMessage &= CType(intRecordCount, String) & " Resource(s), and "
        If intRecordCount > 0 Then
            blnEnable = True
        End If
        intRecordCount = TELLERA.Common.Globals.Functions.CheckForRecords("tblRoomPricing", "RateID", intRateScheduleID)
        strMessage &= CType(intRecordCount, String) & " " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & "."
        If intRecordCount > 0 Then
            blnEnable = True
        End If
        ' When all three counts are 0, no warning text is passed to VerifyDelete. When any count
        ' is nonzero, the full text with all three numbers is passed.
        If Not blnEnable Then strMessage = Nothing

        ' Declining returns False after dac is disposed.
        If TELLERA.Common.Globals.Messages.VerifyDelete(Name, strMessage) Then
            With sqlParms
                .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intRateScheduleID
            End With
            ' A result of 0 from Execute is treated as failure; dac is disposed before the throw.
            If dac.Execute(Me.StoredProcedure, sqlParms) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            End If

            'Note that the dac is set to nothing using Dispose().  
            'This must be done only when the dac is instantiated locally.
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing

            Return True
        Else
            dac.Dispose()
            dac = Nothing
            sqlParms = Nothing
        End If

    End Function

    Public Overrides Function Validated() As Boolean
        Dim strColumnName As String

        ' The base result is not used; only ErrorList decides the outcome below.
        MyBase.Validated()
        For Each drRow As DataRow In Columns.Rows
            strColumnName = drRow("ColumnName").ToString
            Select Case strColumnName
                Case "Description"
                    ' A column that does not allow nulls makes Description required, and
                    ' ColumnSize caps its length. The duplicate check looks at Description in
                    ' tblRateSchedule and is also given this record's ID.
                    TELLERA.Common.Globals.Functions.ValidateFieldString(stcCurrentRateSchedule.Description, "Description", Not drRow("AllowDBNull"), CInt(drRow("ColumnSize")), ErrorList)
                    TELLERA.Common.Globals.Functions.CheckForDuplicates("tblRateSchedule", "Description", stcCurrentRateSchedule.Description, "ID", ID, ErrorList)
            End Select
            ' Called for every schema column, not only Description.
            SetSelectedField(CType(drRow("ColumnName"), String))
        Next
        ' Returns True only when no errors exist; otherwise the list is shown and the function
        ' falls through to False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function

#End Region

#Region " Properties "

    Public Property Description() As String
        Get
            Return stcCurrentRateSchedule.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentRateSchedule.Description = Value
        End Set
    End Property

#End Region

#End Region

End Class
