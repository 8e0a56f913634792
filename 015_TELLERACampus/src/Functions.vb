' Pulls course, course-time and instructor data from the campus web service and hands it to SQL
' stored procedures as XML text. Each sync first points the service proxy at the configured URL
' and gets a token, using the network ID when the user is logged in that way and otherwise the
' user name with the decrypted password. Columns are mapped to attributes before GetXml, so each
' row becomes one element with its values as attributes. The results of course import drive
' unpublishing and date republishing, and instructor results are edited and sent back for a second
' update call.
Option Explicit On

Imports TELLERA.Common.Globals

Public Class Functions
    Inherits TELLERA.Common.Globals.Functions

    ''' <summary>
    ''' Delegates to the three-argument overload, always passing True for the prompt flag.
    ''' </summary>
    Public Shared Function LoadCourses(ByVal intDomainTermID As Integer, ByVal strSISTermID As String) As Boolean

        Return LoadCourses(intDomainTermID, strSISTermID, True)

    End Function

    ''' <summary>
    ''' Returns False only when the import procedure gives back exactly one table, which the code
    ''' takes to mean the list has empty times; it returns True otherwise, including when no tables
    ''' come back.
    ''' </summary>
    Public Shared Function LoadCourses(ByVal intDomainTermID As Integer, ByVal strSISTermID As String, ByVal blnPromptForEmptyTimes As Boolean) As Boolean
        Dim datSet As Common.TELLERACampusWebService.TelleraCampusService = New Common.TELLERACampusWebService.TelleraCampusService
        Dim strToken As String
        Dim dstCourses As DataSet
        Dim dstCourseTimes As DataSet
        Dim dtbCourses As DataTable
        Dim dtbCourseTimes As DataTable
        Dim dacCourses As Common.DataAccessComponent
        Dim prmCollection As SqlClient.SqlParameterCollection
        Dim blnListHasEmptyTimes As Boolean
        Dim dstResults As DataSet
        Dim viwInactiveCourses As DataView
        Dim viwInactiveCourseTimes As DataView
        Dim dtrInactiveCourse As DataRowView
        ' Captured before the Try so the Finally can put back the shared timeout setting, whatever
        ' the import does.
        Dim blnNoTimeOut As Boolean = Common.DataAccessComponent.NoTimeOut

        Try
        datSet.Url = Variables.TELLERASettings.CampusWebServiceURL

        If Variables.TELLERAUser.IALoggedIn Then
            strToken = Common.Globals.Functions.GetPublicToken(datSet.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            strToken = Common.Globals.Functions.GetPublicToken(datSet.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If

        dstCourses = datSet.GetCourses(strToken, strSISTermID)
        dstCourseTimes = datSet.GetCourseTimes(strToken, strSISTermID)

        ' Both datasets are flattened the same way so that each course and each time row reaches
        ' the procedure as one attribute-only element.
        For Each dtbCourses In dstCourses.Tables
            For Each clmColumn As DataColumn In dtbCourses.Columns
                clmColumn.ColumnMapping = MappingType.Attribute
            Next
        Next

        For Each dtbCourseTimes In dstCourseTimes.Tables
            For Each clmColumn As DataColumn In dtbCourseTimes.Columns
                clmColumn.ColumnMapping = MappingType.Attribute
            Next
        Next

        dacCourses = New Common.DataAccessComponent
        prmCollection = dacCourses.ParameterCollection

        ' This is set on the type, not on this instance, so its earlier value is put back at the end.
        Common.DataAccessComponent.NoTimeOut = True

        prmCollection.Add("@DomainTermID", SqlDbType.Int).Value = intDomainTermID
        prmCollection.Add("@CourseList", SqlDbType.NVarChar).Value = dstCourses.GetXml
        prmCollection.Add("@CourseDatesList", SqlDbType.NVarChar).Value = dstCourseTimes.GetXml
        ' The bit is the inverse of the setting: when syncing courses without start and end times
        ' is allowed, @ExcludeEmptyTimes is 0.
        prmCollection.Add("@ExcludeEmptyTimes", SqlDbType.Bit).Value = Not Variables.TELLERASettings.CampusSyncNoStartEndTimes
        prmCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

        dstResults = dacCourses.RetrieveDataset("tellera_CAM_ImportSISCourses", prmCollection)

        ' With one table the method returns False. With two, each row of the first table is
        ' unpublished by its ID, and then the second table's dates are republished. With none,
        ' nothing further is done.
        If dstResults.Tables.Count = 1 Then
            blnListHasEmptyTimes = True
        ElseIf dstResults.Tables.Count <> 0 Then

            viwInactiveCourses = New DataView(dstResults.Tables(0))
            viwInactiveCourseTimes = New DataView(dstResults.Tables(1))

            For Each dtrInactiveCourse In viwInactiveCourses
                Common.Globals.Functions.UnpublishCourse(intDomainTermID, CInt(dtrInactiveCourse("ID")))
            Next

            Common.Globals.Functions.RepublishCourseDates(intDomainTermID, viwInactiveCourseTimes)

        End If

        Finally
        Common.DataAccessComponent.NoTimeOut = blnNoTimeOut
        datSet.Dispose()

        If dacCourses IsNot Nothing Then dacCourses.Dispose()
        dacCourses = Nothing
        prmCollection = Nothing
        End Try

        ' The flag is read after the Finally, so cleanup has already run whichever branch was
        ' taken.
        If blnListHasEmptyTimes Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Sends the service's instructor list to the import procedure and marks every returned row
    ''' whose status is New as Imported, with ExcludeFromImport cleared. The full result table then
    ''' goes back through the update procedure, but only if at least one row changed.
    ''' </summary>
    Public Shared Sub SyncInstructors()

        Dim datSet As Common.TELLERACampusWebService.TelleraCampusService = New Common.TELLERACampusWebService.TelleraCampusService
        Dim strToken As String
        Dim dstInstructors As DataSet
        Dim dacInstructors As Common.DataAccessComponent
        Dim prmInstructors As SqlClient.SqlParameterCollection
        Dim viwResults As DataView
        Dim dtrResult As DataRowView
        Dim blnImportData As Boolean

        datSet.Url = Variables.TELLERASettings.CampusWebServiceURL

        If Variables.TELLERAUser.IALoggedIn Then
            strToken = Common.Globals.Functions.GetPublicToken(datSet.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            strToken = Common.Globals.Functions.GetPublicToken(datSet.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If

        dstInstructors = datSet.GetInstructors(strToken)

        ' Only the first table is flattened, so the service is expected to return the instructors
        ' in table 0.
        For Each clmColumn As DataColumn In dstInstructors.Tables(0).Columns
            clmColumn.ColumnMapping = MappingType.Attribute
        Next

        dacInstructors = New Common.DataAccessComponent
        Try
        prmInstructors = dacInstructors.ParameterCollection

        prmInstructors.Add("@InstructorList", SqlDbType.NVarChar).Value = dstInstructors.GetXml

        viwResults = dacInstructors.Retrieve("tellera_CAM_ImportSISInstructors", prmInstructors)

        For Each dtrResult In viwResults

            ' Statuses are compared against the text that GetCampusStatus gives for the enum
            ' value, not against the enum itself.
            If dtrResult.Item("Status") = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.New) Then
                blnImportData = True
                dtrResult.Item("ExcludeFromImport") = 0
                dtrResult.Item("Status") = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.Imported)
            End If

        Next

        If blnImportData Then

            ' AcceptChanges commits the edits, so the copy holds them as plain current values.
            ' Copy gives a table that the new DataSet can own, since a table can belong to only
            ' one DataSet.
            viwResults.Table.AcceptChanges()

            ' The same collection is reused, so it must be emptied or @InstructorList would be
            ' added a second time.
            prmInstructors.Clear()

            ' The DataSet name becomes the root element of the XML that GetXml produces.
            Dim dstUpdate As New DataSet("Instructors")
            Dim dtbUpdate As DataTable = viwResults.Table.Copy

            For Each clmColumn As DataColumn In dtbUpdate.Columns
                clmColumn.ColumnMapping = MappingType.Attribute

            Next

            dstUpdate.Tables.Add(dtbUpdate)

            ' All result rows are sent, not just the ones changed above, and this time the
            ' parameter is typed as Xml.
            prmInstructors.Add("@InstructorList", SqlDbType.Xml).Value = dstUpdate.GetXml
            prmInstructors.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            Try
                dacInstructors.Execute("tellera_CAM_UpdateInstructors", prmInstructors)
            Finally
            dtbUpdate.Dispose()
            dtbUpdate = Nothing
            dstUpdate.Dispose()
            dstUpdate = Nothing
            End Try

        End If

        Finally
        datSet.Dispose()
        dacInstructors.Dispose()
        dacInstructors = Nothing
        prmInstructors = Nothing
        dstInstructors.Dispose()
        dstInstructors = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs the full conflict query and counts its rows, so it costs as much as ScenarioConflicts
    ''' itself.
    ''' </summary>
    Public Shared Function ScenarioConflictsExist(ByVal intScenarioID As Integer) As Boolean

        Return ScenarioConflicts(intScenarioID).Count > 0

    End Function

    Public Shared Function ScenarioConflicts(ByVal intScenarioID As Integer) As DataView
        Dim dacScenarioConflicts As New Common.DataAccessComponent
        Dim prmScenarioConflicts As SqlClient.SqlParameterCollection

        prmScenarioConflicts = dacScenarioConflicts.ParameterCollection
        prmScenarioConflicts.Add("@ScenarioID", SqlDbType.Int).Value = intScenarioID

        ' Assigning to the function name sets the return value, and the view is still returned
        ' after the component is disposed below.
        ScenarioConflicts = dacScenarioConflicts.Retrieve("tellera_CAM_ScenarioConflicts", prmScenarioConflicts)

        dacScenarioConflicts.Dispose()
        prmScenarioConflicts = Nothing

    End Function

End Class
