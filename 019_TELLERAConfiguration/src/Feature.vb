Public Class Feature
    Inherits Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Backing store for the properties; the setters change the structure in place.
    ''' </summary>
    Private stcCurrentFeature As New stcFeature
    Private dac As Common.DataAccessComponent

    Private Structure stcFeature
        Dim Description As String
        Dim AvailableOnWeb As Boolean
        Dim AcademicPreference As Boolean
        Dim TiedToResource As Boolean
        Dim RoomFeaturesExist As Boolean
    End Structure

    Public Property Description() As String
        Get
            Return stcCurrentFeature.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentFeature.Description = Value
        End Set
    End Property

    Public Property AvailableOnWeb() As Boolean
        Get
            Return stcCurrentFeature.AvailableOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentFeature.AvailableOnWeb = Value
        End Set
    End Property

    Public Property AcademicPreference() As Boolean
        Get
            Return stcCurrentFeature.AcademicPreference
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentFeature.AcademicPreference = Value
        End Set
    End Property

    Public Property TiedToResource() As Boolean
        Get
            Return stcCurrentFeature.TiedToResource
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentFeature.TiedToResource = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only because only Load sets it, from the RoomFeaturesExist column; Save does not write
    ''' it.
    ''' </summary>
    Public ReadOnly Property RoomFeaturesExist() As Boolean
        Get
            Return stcCurrentFeature.RoomFeaturesExist
        End Get
    End Property

    ''' <summary>
    ''' Defaults for a new feature: Active, AvailableOnWeb and AcademicPreference start True, while
    ''' TiedToResource stays False.
    ''' </summary>
    Public Sub New()
        MyBase.New("Feature", "tellera_CFG_Feature_Edit")
        Active = True
        AvailableOnWeb = True
        AcademicPreference = True
    End Sub

    ''' <summary>
    ''' If no row is read, the fields keep their previous values; Columns is set either way for
    ''' later validation.
    ''' </summary>
    Public Overrides Sub Load(ByVal intFeatureID As Integer)
        Dim drrFeature As DataTableReader
        Dim prmCollection As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent
        prmCollection = dac.ParameterCollection()

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Load
        prmCollection.Add("@ID", SqlDbType.Int).Value = intFeatureID

        drrFeature = dac.ExecuteReader(StoredProcedure, prmCollection)
        Me.Columns = dac.GetSchemaTable(StoredProcedure, prmCollection)

        With drrFeature
            If .Read Then
                ID = CInt(drrFeature("ID"))
                stcCurrentFeature.Description = CStr(drrFeature("Description"))
                ' Dates are copied as plain strings here, with no user date format applied.
                DateAdded = CStr(drrFeature("DateAdded"))
                AddedBy = CStr(drrFeature("AddedBy"))
                DateChanged = CStr(drrFeature("DateChanged"))
                ChangedBy = CStr(drrFeature("ChangedBy"))
                Active = CBool(drrFeature("Active"))
                stcCurrentFeature.AvailableOnWeb = CBool(drrFeature("AvailableOnWeb"))
                stcCurrentFeature.AcademicPreference = CBool(drrFeature("AcademicPreference"))
                stcCurrentFeature.TiedToResource = CBool(drrFeature("TiedToResource"))
                stcCurrentFeature.RoomFeaturesExist = CBool(drrFeature("RoomFeaturesExist"))
                ChangeCounter = CInt(drrFeature("ChangeCounter"))
            End If
            .Close()
        End With

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        drrFeature = Nothing
    End Sub

    ''' <summary>
    ''' Returns True when the write succeeds; returns False when validation fails or an insert
    ''' returns no row; throws when the procedure reports no success.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim intNewRecord As Integer
        Dim intSuccess As Integer

        dac = New Common.DataAccessComponent(True)
        prmCollection = dac.ParameterCollection()

        If Validated() Then
            ' Any nonzero ID is treated as an existing record and updated.
            If Me.ID = 0 Then
                ' Set Edit Type to 'Insert'.
                intNewRecord = Common.Constants.EditType.Insert
            Else
                ' Set Edit Type to 'Update'.
                intNewRecord = Common.Constants.EditType.Update
            End If

            prmCollection.Add("@EditType", SqlDbType.Int).Value = intNewRecord
            prmCollection.Add("@ID", SqlDbType.Int).Value = Me.ID
            prmCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentFeature.Description
            prmCollection.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            prmCollection.Add("@Active", SqlDbType.Bit).Value = Active
            prmCollection.Add("@AvailableOnWeb", SqlDbType.Bit).Value = stcCurrentFeature.AvailableOnWeb
            prmCollection.Add("@AcademicPreference", SqlDbType.Bit).Value = stcCurrentFeature.AcademicPreference
            prmCollection.Add("@TiedToResource", SqlDbType.Bit).Value = stcCurrentFeature.TiedToResource
            prmCollection.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            Dim drrFeature As DataTableReader = dac.ExecuteReader(StoredProcedure, prmCollection)

            With drrFeature
                If intNewRecord = Common.Constants.EditType.Insert Then
                    If Not .Read Then
                        .Close()
                        dac.Dispose()
                        dac = Nothing
                        ' Nothing converts to False for this Boolean function.
                        Return Nothing
                    End If
                    ' An insert reports the new key in NextCounter; a positive value counts as
                    ' success.
                    Me.ID = CInt(drrFeature("NextCounter"))
                    .Close()

                    intSuccess = If(Me.ID > 0, 1, 0)
                Else
                    ' If an update returns no row, intSuccess stays 0 and the exception below is
                    ' raised.
                    If .Read Then
                        intSuccess = CInt(drrFeature("Success"))
                        .Close()
                    End If
                End If
            End With

            ' The dac is released before the success check, so the throw below needs no cleanup of
            ' its own.
            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing
            drrFeature = Nothing

            If intSuccess = 0 Then
                ' The object is flagged Invalid before the conflict exception propagates.
                Invalid = True
                Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            Return True
        Else
            ' Validation failed; with no Return reached, the function yields False.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Counts room rows that use the feature and, if any exist, adds a warning to the confirmation;
    ''' the delete runs only after the user agrees. Returns True on success, False if declined, and
    ''' throws when Execute reports nothing affected.
    ''' </summary>
    Public Overloads Overrides Function Delete(ByVal intFeatureID As Integer) As Boolean
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim strMessage As String = String.Empty

        dac = New Common.DataAccessComponent(True)
        prmCollection = dac.ParameterCollection()

        Dim roomFeatureCount As Integer = Common.Globals.Functions.CheckForRecords("tblRoomFeature", "FeatureID", intFeatureID)
        If roomFeatureCount > 0 Then
            ' For example, a count of 3 gives a message naming 3 followed by the configured plural
            ' room title.
            strMessage = "Deleting this feature will delete ALL references to this feature on " & roomFeatureCount & " " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & "."
        End If

        If Common.Globals.Messages.VerifyDelete(Name, strMessage) Then
            prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
            prmCollection.Add("@ID", SqlDbType.Int).Value = intFeatureID

            ' A zero result is treated as a failed delete.
            If dac.Execute(StoredProcedure, prmCollection) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New System.Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
            Else
                dac.Dispose()
                dac = Nothing
                prmCollection = Nothing
                Return True
            End If
        Else
            ' The user declined, so nothing is deleted and False is returned.
            dac.Dispose()
            dac = Nothing
        End If
    End Function

    ''' <summary>
    ''' Applies the base checks, then the Description length, required and duplicate rules from the
    ''' stored schema, and marks every column with SetSelectedField. Shows the collected errors and
    ''' yields False when any exist.
    ''' </summary>
    Public Overrides Function Validated() As Boolean
        Dim drwColumn As DataRow

        MyBase.Validated()

        For Each drwColumn In Me.Columns.Rows
            Select Case drwColumn("ColumnName").ToString
                Case "Description"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentFeature.Description, "Description", Not drwColumn("AllowDBNull"), CInt(drwColumn("ColumnSize")), ErrorList)
                    ' Passing the current ID keeps the feature's own row from counting as a
                    ' duplicate.
                    Common.Globals.Functions.CheckForDuplicates("tblFeature", "Description", stcCurrentFeature.Description,
                                           "ID", CStr(ID), ErrorList)
            End Select
            SetSelectedField(CStr(drwColumn("ColumnName")))
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If
    End Function
End Class
