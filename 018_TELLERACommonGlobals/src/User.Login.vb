' Authenticates a user against tblUser and loads that user's profile and preferences into stcUser
' and into members of User itself. When DataAccessComponent.UseAppFacadeUrl is set, it first needs
' a token from LoginAppFacade. It then reads the server version, which chooses the column lists,
' the password form and which columns are read afterwards. A network-ID login (blnIA with
' NetworkIdPassword) matches NetworkID alone. A name login proves the account exists, then matches
' the password encrypted the current way, then the Legacy way, and re-saves a Legacy match in the
' current form. After the user row come the time-zone offset, the login stamp, the preference
' rows, status and department checks, and the local dictionary path.
Imports TELLERA.Common.Data
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class User
    Implements IDisposable

    ''' <summary>
    ''' Failures throw an Exception with TELLERAException as its inner exception. Those found after
    ''' a query first close the reader and dispose the data access component. On success every field
    ''' below is read from the one row the chosen query returned, so each query must carry the
    ''' columns read for its server version.
    ''' </summary>
    Public Sub Login(ByVal strUserName As String, ByVal strPassword As String, blnIA As Boolean)
        Dim blnAppFacadeLoginSuccess As Boolean = False
        ' The password is sent to LoginAppFacade in TripleDES-encrypted form. lgn.Item1 is the
        ' token and lgn.Item2 its expiry, compared against UTC.
        If DataAccessComponent.UseAppFacadeUrl Then
            Dim lgn = LoginAppFacade(strUserName, TELLERA.Common.Functions.Encrypt(strPassword, Constants.PasswordEncryptionMethod.TripleDES))
            ' A token counts only when it is non-empty and its expiry is still later than UtcNow.
            ' Otherwise AuthToken and AuthTokenExpiration keep their earlier values.
            If String.IsNullOrEmpty(lgn.Item1) = False And lgn.Item2 > Date.UtcNow Then
                blnAppFacadeLoginSuccess = String.IsNullOrEmpty(lgn.Item1) = False
                stcUser.AuthToken = lgn.Item1
                stcUser.AuthTokenExpiration = lgn.Item2
            End If
        End If
        ' With the app facade in use, a refused or expired token ends the login before any
        ' database query. Without it this test never fires and tblUser alone decides.
        If DataAccessComponent.UseAppFacadeUrl And Not blnAppFacadeLoginSuccess Then
            Throw New Exception("Login Failed.", TELLERAException)
        End If

        ' dtrUser is reused by every query below, and each earlier reader is closed before it is
        ' replaced.
        Dim dtrUser As System.Data.DataTableReader = Nothing
        Dim clsDataAccess As New DataAccessComponent
        Dim colParameters As SqlClient.SqlParameterCollection
        ' The collection is taken now but receives only @UserID, just before the preferences
        ' procedure runs.
        colParameters = clsDataAccess.ParameterCollection
        Dim intServerVersion As Integer
        ' When tblServerVersion has no row with ID 1, intServerVersion stays 0. Every branch then
        ' treats the database as older than 32: plain password comparison, and the Administrator
        ' flag instead of Type.
        dtrUser = clsDataAccess.ExecuteReader("SELECT ServerVersion FROM tblServerVersion WHERE ID = 1")
        If dtrUser.Read Then intServerVersion = dtrUser("ServerVersion")
        dtrUser.Close()

        ' blnPasswordOK becomes True only after a Legacy-encrypted password matches, and it
        ' triggers the rewrite of the stored password further down.
        Dim intBuildingID As Integer
        Dim blnPasswordOK As Boolean

        'Get user information:
        If intServerVersion > 32 AndAlso blnIA AndAlso strPassword = TELLERA.Kernel.TelleraCredentials.NetworkIdPassword Then
            ' With the password cleared, stcUser.Password ends up empty and blnPasswordOK stays
            ' False, so no password is written back for this path.
            strPassword = String.Empty
            ' Version 33 reads the base columns, 34 adds the domain and academic columns, and 35
            ' or later also computes DefaultBuildingType and reads DefaultReservationSourceID. The
            ' reads after the row is found use the same version splits, so a new column has to go
            ' into each query whose version reads it.
            Select Case intServerVersion
                Case 33
                    ' The version 33 row has no DomainID or academic columns; the reads further
                    ' down skip them for this version.
                    dtrUser = clsDataAccess.ExecuteReader("SELECT TOP 1 tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials FROM tblUser WHERE NetworkID = '" & strUserName.Replace("'", "''") & "' AND Active <> 0")
                Case 34
                    ' From version 34, the INNER JOIN returns a row only when AcademicTemplateID
                    ' matches an existing tblUser row. That row's AcademicUnitID comes back as
                    ' TemplateAcademicUnitID.
                    dtrUser = clsDataAccess.ExecuteReader("SELECT TOP 1 tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.NetworkID = '" & strUserName.Replace("'", "''") & "' AND tblUser.Active <> 0")
                Case Else
                    ' DefaultBuildingType is 0 when DefaultBuildingID names a building, and 1 or 2
                    ' when it names a tblBookView row with ViewType 0 or 1. Otherwise it is NULL.
                    ' TOP 1 keeps a single row if several active users share the NetworkID.
                    dtrUser = clsDataAccess.ExecuteReader("SELECT TOP 1 tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, CASE WHEN EXISTS (SELECT ID FROM tblBuilding WHERE ID = tblUser.DefaultBuildingID) THEN 0 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 0) THEN 1 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 1) THEN 2 END AS DefaultBuildingType, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DefaultReservationSourceID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.NetworkID = '" & strUserName.Replace("'", "''") & "' AND tblUser.Active <> 0")
            End Select

            ' No active user carries this NetworkID, so the reader and the data access component
            ' are released before the failure is thrown.
            If dtrUser.Read = False Then
                dtrUser.Close()
                dtrUser = Nothing
                clsDataAccess.Dispose()
                clsDataAccess = Nothing
                Throw New Exception("Login Failed.", TELLERAException)
            End If
            ' NetworkID keeps the name with each single quote doubled, the same form placed inside
            ' the query text.
            NetworkID = strUserName.Replace("'", "''")
        Else
            ' Names longer than 20 characters are cut to 20 before lookup. The cut name is also
            ' what stcUser.UserName receives: a 25-character name is matched and stored as its
            ' first 20.
            If strUserName.Length > 20 Then strUserName = strUserName.Substring(0, 20)

            ' This query only proves that the account exists and may log in by name; the password
            ' is checked by the next query. Before 32, rows are excluded by Template = 0; from 32
            ' by Type <> 2; and from 34 also by AcademicType <> 2. Each variant also needs Active
            ' and an ID above 0.
            If intServerVersion < 32 Then
                dtrUser = clsDataAccess.ExecuteReader("SELECT ID FROM tblUser WHERE UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND tblUser.Active <> 0 AND tblUser.Template = 0 AND tblUser.ID > 0")
            Else
                Select Case intServerVersion
                    Case 32
                        dtrUser = clsDataAccess.ExecuteReader("SELECT ID FROM tblUser WHERE UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND tblUser.Active <> 0 AND tblUser.Type <> 2 AND tblUser.ID > 0")
                    Case 33
                        dtrUser = clsDataAccess.ExecuteReader("SELECT ID, NetworkID FROM tblUser WHERE UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND tblUser.Active <> 0 AND tblUser.Type <> 2 AND tblUser.ID > 0")
                    Case Else
                        dtrUser = clsDataAccess.ExecuteReader("SELECT ID, NetworkID FROM tblUser WHERE UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND tblUser.Active <> 0 AND tblUser.Type <> 2 AND tblUser.AcademicType <> 2 AND tblUser.ID > 0")
                End Select
            End If
            'Cannot Login As Web User.
            If dtrUser.Read = False Then
                ' No row: the name is unknown, inactive, excluded by type, or has an ID of 0 or
                ' less.
                dtrUser.Close()
                dtrUser = Nothing
                clsDataAccess.Dispose()
                clsDataAccess = Nothing
                Throw New Exception("Login Failed.", TELLERAException)
            Else
                ' From version 33, an account with a NetworkID may not log in by name and
                ' password; it must come through the network-ID path.
                If intServerVersion > 32 AndAlso Functions.Nz(dtrUser("NetworkID"), "") <> "" Then
                    dtrUser.Close()
                    dtrUser = Nothing
                    clsDataAccess.Dispose()
                    clsDataAccess = Nothing
                    Throw New Exception("Login Failed.", TELLERAException)
                End If
                ' Closed here because the password query below reuses dtrUser.
                dtrUser.Close()
            End If
            ' Before 32 the stored password is compared as typed, and the row carries
            ' Administrator rather than Type. An empty password matches a NULL or empty column.
            ' IIf builds both strings whatever its test gives.
            If intServerVersion < 32 Then
                dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Administrator, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials FROM tblUser WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & Replace(strPassword, "'", "''") & "')"))
            Else
                ' From 32 the stored password is compared with Encrypt's default output. Queries
                ' split by version in the same way as on the network-ID path.
                Select Case intServerVersion
                    Case 32, 33
                        ' For an empty password only the NULL-or-empty test reaches the query, so
                        ' the encrypted text is built but not used.
                        dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials FROM tblUser WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword) & "')"))
                    Case 34
                        dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword) & "')"))
                    Case Else
                        dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, CASE WHEN EXISTS (SELECT ID FROM tblBuilding WHERE ID = tblUser.DefaultBuildingID) THEN 0 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 0) THEN 1 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 1) THEN 2 END AS DefaultBuildingType, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DefaultReservationSourceID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword) & "')"))
                End Select
            End If
            Dim blnAllowExternalLogin As Boolean
            ' No match with the current encryption. From 32 the password is tried once more,
            ' encrypted with the Legacy method, before the login fails.
            If dtrUser.Read = False Then
                If intServerVersion >= 32 Then
                    dtrUser.Close()
                    Select Case intServerVersion
                        Case 32, 33
                            ' Same column lists as the first password query; only the encryption
                            ' method of the compared value differs.
                            dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials FROM tblUser WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword, Constants.PasswordEncryptionMethod.Legacy) & "')"))
                        Case 34
                            dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword, Constants.PasswordEncryptionMethod.Legacy) & "')"))
                        Case Else
                            dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, CASE WHEN EXISTS (SELECT ID FROM tblBuilding WHERE ID = tblUser.DefaultBuildingID) THEN 0 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 0) THEN 1 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 1) THEN 2 END AS DefaultBuildingType, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DefaultReservationSourceID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & TELLERA.Common.Functions.Encrypt(strPassword, Constants.PasswordEncryptionMethod.Legacy) & "')"))
                    End Select
                    ' A Legacy match sets blnPasswordOK, and the stored password is later
                    ' rewritten in the current form.
                    If dtrUser.Read = True Then
                        blnPasswordOK = True
                    Else
                        blnAllowExternalLogin = False
                    End If

                    If blnAllowExternalLogin = True Then
                        dtrUser.Close()
                        Select Case intServerVersion
                            Case 32, 33
                                dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials FROM tblUser tblUser WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & Replace(strPassword, "'", "''") & "')"))
                            Case 34
                                dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & Replace(strPassword, "'", "''") & "')"))
                            Case Else
                                dtrUser = clsDataAccess.ExecuteReader("SELECT tblUser.ID, tblUser.UserName, tblUser.Type, tblUser.DefaultBuildingID, CASE WHEN EXISTS (SELECT ID FROM tblBuilding WHERE ID = tblUser.DefaultBuildingID) THEN 0 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 0) THEN 1 WHEN EXISTS (SELECT ID FROM tblBookView WHERE ID = tblUser.DefaultBuildingID AND ViewType = 1) THEN 2 END AS DefaultBuildingType, tblUser.DefaultEventTypeID, tblUser.DefaultStatusID, tblUser.DefaultReservationSourceID, tblUser.DepartmentID, tblUser.EventCoordinator, tblUser.Salesperson, tblUser.TemplateID, tblUser.TimeZoneID, tblUser.DefaultStartTime, tblUser.DefaultEndTime, tblUser.DefaultEventName, tblUser.Phone, tblUser.Fax, tblUser.EmailAddress, tblUser.ReportFooterInitials, tblUser.DomainID, tblUser.AcademicType, tblUser.AcademicUnitID, tblUser.AcademicTemplateID, tblTemplate.AcademicUnitID AS TemplateAcademicUnitID FROM tblUser tblUser INNER JOIN tblUser AS tblTemplate ON tblUser.AcademicTemplateID = tblTemplate.ID WHERE tblUser.UserNameInternal = '" & Replace(strUserName, "'", "''") & "' AND (tblUser.Password " & IIf(Len(Functions.Nz(strPassword, "")) = 0, "IS NULL OR tblUser.Password = '')", " = '" & Replace(strPassword, "'", "''") & "')"))
                        End Select
                    End If
                End If

                ' Before 32 there is no retry, so a failed first match ends here. From 32 it ends
                ' here when the Legacy retry found no row. The message does not say whether the
                ' name or the password was wrong.
                If intServerVersion < 32 OrElse (blnPasswordOK = False AndAlso (blnAllowExternalLogin = False OrElse dtrUser.Read = False)) Then
                    dtrUser.Close()
                    dtrUser = Nothing
                    clsDataAccess.Dispose()
                    clsDataAccess = Nothing
                    Throw New Exception("User Name or Password is invalid.", TELLERAException)
                End If
                If blnPasswordOK = False Then blnPasswordOK = intServerVersion >= 33
            End If
        End If

        ' From here dtrUser sits on the matched user row, whichever of the queries above produced
        ' it.
        stcUser.IALoggedIn = blnIA
        stcUser.UserName = strUserName
        ' stcUser.Password holds the password as typed (empty after a network-ID login), until the
        ' Legacy re-save below replaces it with the encrypted form.
        stcUser.Password = strPassword
        stcUser.Active = True
        ' ID and UserName are present in every query's select list.
        stcUser.ID = dtrUser("ID")
        stcUser.Name = dtrUser("UserName")
        ' DashboardTimerInterval is in minutes and the timer takes milliseconds: 5 gives 5 × 60 ×
        ' 1000 = 300000. The value is whatever Variables.TELLERASettings holds at this moment.
        intTimerInterval = Variables.TELLERASettings.DashboardTimerInterval * 60 * 1000
        tmrTimer.Interval = intTimerInterval

        ' A DefaultBuildingID of 0 becomes -1. DefaultBuildingID and, from 35, BookBuildingID and
        ' AcademicBookBuildingID then start at -1, not 0.
        intBuildingID = dtrUser("DefaultBuildingID")
        If intBuildingID = 0 Then intBuildingID = -1

        If intServerVersion < 32 Then
            ' Before 32 only a non-zero Administrator flag sets Type; otherwise stcUser.Type keeps
            ' whatever it held before.
            If dtrUser("Administrator") <> 0 Then stcUser.Type = Constants.UserType.Administrator
        Else
            ' From 32 Type is copied straight from the column. The domain and academic columns
            ' exist only in version 34 and later rows, and DefaultReservationSourceID and
            ' DefaultBuildingType only from 35, so these reads must stay behind the same tests as
            ' the queries.
            stcUser.Type = dtrUser("Type")
            If intServerVersion >= 34 Then
                stcUser.DomainID = dtrUser("DomainID")
                stcUser.AcademicType = dtrUser("AcademicType")
                stcUser.AcademicUnitID = dtrUser("AcademicUnitID")
                If intServerVersion >= 35 Then
                    stcUser.DefaultReservationSourceID = dtrUser("DefaultReservationSourceID")
                    ' A NULL DefaultBuildingType (the default building is in neither tblBuilding
                    ' nor tblBookView) becomes BuildingViewType.Buildings. The same value seeds
                    ' BookViewType and AcademicBookViewType, which preference rows may overwrite
                    ' in the loop below.
                    stcUser.DefaultBuildingType = Functions.Nz(dtrUser("DefaultBuildingType"), Constants.BuildingViewType.Buildings)
                    stcUser.BookViewType = Functions.Nz(dtrUser("DefaultBuildingType"), Constants.BuildingViewType.Buildings)
                    stcUser.AcademicBookViewType = Functions.Nz(dtrUser("DefaultBuildingType"), Constants.BuildingViewType.Buildings)
                    ' These seeds are replaced again if the preferences hold BookBuildingID or
                    ' AcademicBookBuildingID rows.
                    stcUser.BookBuildingID = intBuildingID
                    stcUser.AcademicBookBuildingID = intBuildingID
                End If
            End If
        End If

        stcUser.DefaultBuildingID = intBuildingID
        ' These columns appear in every query's select list, so they are read for all server
        ' versions.
        stcUser.DefaultEventTypeID = dtrUser("DefaultEventTypeID")
        stcUser.DefaultStatusID = dtrUser("DefaultStatusID")
        stcUser.DepartmentID = dtrUser("DepartmentID")
        stcUser.EventCoordinator = dtrUser("EventCoordinator")
        stcUser.SalesPerson = dtrUser("SalesPerson")
        stcUser.TemplateID = dtrUser("TemplateID")
        stcUser.TimeZoneID = dtrUser("TimeZoneID")
        stcUser.LoggedIn = True
        ' Default times are copied only when at least one of them differs from the date literal in
        ' the test, with NULL counting as Nothing. Each time is then copied only if its own column
        ' is not NULL.
        If Functions.Nz(dtrUser("DefaultStartTime"), Nothing) <> #1/1/1900# OrElse Functions.Nz(dtrUser("DefaultEndTime"), Nothing) <> #1/1/1900# Then
            If dtrUser("DefaultEndTime") IsNot DBNull.Value Then
                stcUser.DefaultEndTime = dtrUser("DefaultEndTime")
            End If
            If dtrUser("DefaultStartTime") IsNot DBNull.Value Then
                stcUser.DefaultStartTime = dtrUser("DefaultStartTime")
            End If
        End If
        ' DefaultEventName is copied only when the column holds a value.
        If dtrUser("DefaultEventName") IsNot DBNull.Value Then
            stcUser.DefaultEventName = dtrUser("DefaultEventName")
        End If
        ' EmailAddress, Fax, Initials and Phone keep their earlier values when their column is
        ' NULL.
        If dtrUser("EmailAddress") IsNot DBNull.Value Then stcUser.EmailAddress = dtrUser("EmailAddress")
        ' UserEmailAddress keeps the user's own address even if AlwaysUseDepartmentEmailAddress
        ' later replaces stcUser.EmailAddress with the department's.
        UserEmailAddress = stcUser.EmailAddress
        If dtrUser("Fax") IsNot DBNull.Value Then stcUser.Fax = dtrUser("Fax")
        If dtrUser("ReportFooterInitials") IsNot DBNull.Value Then stcUser.Initials = dtrUser("ReportFooterInitials")
        If dtrUser("Phone") IsNot DBNull.Value Then
            stcUser.Phone = dtrUser("Phone")
        End If

        dtrUser.Close()
        ' Reads the offset in force for the user's time zone at the current UTC time. With no such
        ' row, TimeZoneOffsetMinutes keeps its previous value.
        dtrUser = clsDataAccess.ExecuteReader("SELECT Minutes FROM dbo.tblTimeZone AS TTZ WHERE ID = " & TimeZoneID & " AND GETUTCDATE() BETWEEN GMTStartDate AND GMTEndDate")
        If dtrUser.Read Then
            TimeZoneOffsetMinutes = dtrUser("Minutes")
        End If
        dtrUser.Close()

        ' After a Legacy match the password is stored again with Encrypt's default method, so the
        ' next login matches on the first password query. stcUser.Password then holds that
        ' encrypted text rather than the typed one.
        If blnPasswordOK = True Then
            stcUser.Password = TELLERA.Common.Functions.Encrypt(strPassword)
            clsDataAccess.Execute("UPDATE tblUser SET Password = '" & stcUser.Password & "' WHERE ID = " & stcUser.ID)
        End If
        ' Every successful login stamps the server's current time and the running build onto the
        ' user row.
        clsDataAccess.Execute("UPDATE tblUser SET LastLoginDate = GETDATE(), LastLoginBuild = '" & Application.ProductVersion & "' WHERE ID = " & stcUser.ID)
        ' @UserID is the only parameter in the collection taken before the first query.
        colParameters.Add("@UserID", SqlDbType.Int).Value = stcUser.ID
        ' Each row names one option in OptionName and holds its value in OptionValue, or in
        ' OptionMemoValue for the signature. Names not listed are ignored. Rows sharing a name are
        ' read in turn, so a single-valued option keeps the last row and a list option collects
        ' them all.
        dtrUser = clsDataAccess.ExecuteReader("tellera_SYS_GetUserPreferences", colParameters)
        Do While dtrUser.Read
            ' The Try sits inside the loop, so a value that cannot be converted to its target
            ' skips only that option and reading carries on with the next row.
            Try
                Select Case dtrUser("OptionName").ToString
                    Case "MilitaryTime"
                        ' OptionValue is assigned as it comes, relying on Visual Basic's implicit
                        ' conversion to each target's type; a failed conversion lands in the Catch
                        ' below.
                        stcUser.MilitaryTime = dtrUser("OptionValue")
                    Case "PaperSize"
                        stcUser.PaperSize = dtrUser("OptionValue")
                    Case "TipOfDay"
                        stcUser.TipOfDay = dtrUser("OptionValue")
                    Case "VisioSupport"
                        stcUser.VisioSupport = dtrUser("OptionValue")
                    Case "ReviewNotificationsOnOpen"
                        stcUser.ReviewNotificationsOnOpen = dtrUser("OptionValue")
                    Case "RememberWindowCoordinates"
                        stcUser.RememberWindowCoordinates = dtrUser("OptionValue")
                    Case "ResetFilters"
                        stcUser.ResetFilters = dtrUser("OptionValue")
                    Case "CloseReportSetupForm"
                        stcUser.CloseReportSetupForm = dtrUser("OptionValue")
                    Case "UseGlobalEmailSettings"
                        stcUser.UseGlobalEmailSettings = dtrUser("OptionValue")
                    Case "UseOutlook"
                        stcUser.UseOutlook = dtrUser("OptionValue")
                    Case "UseLotusNotes"
                        stcUser.UseLotusNotes = dtrUser("OptionValue")
                    Case "UseGmail"
                        ' Some options, this one among them, are assigned to members reached
                        ' without stcUser rather than to stcUser's fields.
                        UseGmail = dtrUser("OptionValue")
                    Case "SMTPServer"
                        stcUser.SMTPServer = dtrUser("OptionValue")
                    Case "SMTPMode"
                        stcUser.SMTPMode = dtrUser("OptionValue")
                    Case "SMTPUserName"
                        stcUser.SMTPUserName = dtrUser("OptionValue")
                    Case "SMTPPassword"
                        stcUser.SMTPPassword = dtrUser("OptionValue")
                    Case "NavigatorShowDeleted"
                        stcUser.NavigatorShowDeleted = dtrUser("OptionValue")
                    Case "NavigatorShowOld"
                        stcUser.NavigatorShowOld = dtrUser("OptionValue")
                    Case "NavigatorShowCanceled"
                        stcUser.NavigatorShowCanceled = dtrUser("OptionValue")
                    Case "NavigatorShowReservationReminders"
                        stcUser.NavigatorShowReservationReminders = dtrUser("OptionValue")
                    Case "NavigatorShowReservationComments"
                        stcUser.NavigatorShowReservationComments = dtrUser("OptionValue")
                    Case "NavigatorShowReservationAttachments"
                        stcUser.NavigatorShowReservationAttachments = dtrUser("OptionValue")
                    Case "NavigatorShowReservationUDFs"
                        stcUser.NavigatorShowReservationUDFs = dtrUser("OptionValue")
                    Case "NavigatorShowReservationAttendees"
                        stcUser.NavigatorShowReservationAttendees = dtrUser("OptionValue")
                    Case "NavigatorShowReservationTransactions"
                        stcUser.NavigatorShowReservationTransactions = dtrUser("OptionValue")
                    Case "NavigatorShowReservationHistory"
                        stcUser.NavigatorShowReservationHistory = dtrUser("OptionValue")
                    Case "NavigatorShowReservationEmails"
                        stcUser.NavigatorShowReservationEmails = dtrUser("OptionValue")
                    Case "NavigatorShowBookingReminders"
                        stcUser.NavigatorShowBookingReminders = dtrUser("OptionValue")
                    Case "NavigatorShowBookingComments"
                        stcUser.NavigatorShowBookingComments = dtrUser("OptionValue")
                    Case "NavigatorShowBookingAttachments"
                        stcUser.NavigatorShowBookingAttachments = dtrUser("OptionValue")
                    Case "NavigatorShowBookingDrawings"
                        stcUser.NavigatorShowBookingDrawings = dtrUser("OptionValue")
                    Case "NavigatorShowBookingUDFs"
                        ' Like UseGmail, this option is assigned without stcUser.
                        NavigatorShowBookingUDFs = dtrUser("OptionValue")
                    Case "NavigatorShowBookingHistory"
                        stcUser.NavigatorShowBookingHistory = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderReminders"
                        stcUser.NavigatorShowServiceOrderReminders = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderComments"
                        stcUser.NavigatorShowServiceOrderComments = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderAttachments"
                        stcUser.NavigatorShowServiceOrderAttachments = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderUDFs"
                        stcUser.NavigatorShowServiceOrderUDFs = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderHistory"
                        stcUser.NavigatorShowServiceOrderHistory = dtrUser("OptionValue")
                    Case "NavigatorShowServiceOrderDetailHistory"
                        stcUser.NavigatorShowServiceOrderDetailHistory = dtrUser("OptionValue")
                    Case "NavigatorHideEmptyTabs"
                        stcUser.NavigatorHideEmptyTabs = dtrUser("OptionValue")
                    Case "NavigatorFolderDoubleClickMode"
                        stcUser.NavigatorFolderDoubleClickMode = dtrUser("OptionValue")
                    Case "NavigatorShowWizardsInMenu"
                        stcUser.NavigatorShowWizardsInMenu = dtrUser("OptionValue")
                    Case "NavigatorHighlightCategories"
                        ' The value is a comma-separated list of category IDs. The list is emptied
                        ' first and non-numeric items are skipped, so 3,x,7 gives 3 and 7, and a
                        ' later row with this name replaces the earlier list.
                        stcUser.NavigatorHighlightCategories.Clear()
                        Dim strCategories As String = dtrUser("OptionValue")
                        If strCategories.Contains(",") Then
                            Dim citems() As String = strCategories.Split(",")
                            For Each citem In citems
                                If IsNumeric(citem) Then
                                    stcUser.NavigatorHighlightCategories.Add(CType(citem, Integer))
                                End If
                            Next
                        Else
                            ' Without a comma, the whole value is added only if it is numeric, so
                            ' an empty value adds nothing.
                            If IsNumeric(strCategories) = True Then stcUser.NavigatorHighlightCategories.Add(strCategories)
                        End If
                    Case "NavigatorSplitterPositionV"
                        stcUser.NavigatorSplitterPositionV = dtrUser("OptionValue")
                    Case "NavigatorSplitterPositionH"
                        stcUser.NavigatorSplitterPositionH = dtrUser("OptionValue")
                    Case "NavigatorSendConfirmationOption"
                        stcUser.NavigatorSendConfirmationOption = dtrUser("OptionValue")
                    Case "NavigatorBookingStatusChangeSendConfirmation"
                        stcUser.NavigatorBookingStatusChangeSendConfirmation = dtrUser("OptionValue")
                    Case "NavigatorToolsShowUnchangedResultsOnly"
                        stcUser.NavigatorToolsShowUnchangedResultsOnly = dtrUser("OptionValue")
                    Case "NavigatorInvoicedBackColor"
                        ' Colours are stored as ARGB integers, with alpha in the top byte, like
                        ' the colour settings in Settings.
                        stcUser.NavigatorInvoicedBackColor = Color.FromArgb(dtrUser("OptionValue"))
                    Case "NavigatorBookingDisplayTime"
                        stcUser.NavigatorBookingDisplayTime = dtrUser("OptionValue")
                    Case "NavigatorConfirmationEmailFromOption"
                        stcUser.NavigatorConfirmationEmailFromOption = dtrUser("OptionValue")
                    Case "NavigatorChangeStatusUpdateReservation"
                        stcUser.NavigatorChangeStatusUpdateReservation = dtrUser("OptionValue")
                    Case "NavigatorServiceOrdersShowPricing"
                        stcUser.NavigatorServiceOrdersShowPricing = dtrUser("OptionValue")
                    Case "NavigatorServiceOrdersShowItemNotes"
                        stcUser.NavigatorServiceOrdersShowItemNotes = dtrUser("OptionValue")
                    Case "NavigatorServiceOrdersShowItemSpecialInstructions"
                        stcUser.NavigatorServiceOrdersShowItemSpecialInstructions = dtrUser("OptionValue")
                    Case "NavigatorServiceOrdersHighlightDays"
                        stcUser.NavigatorServiceOrdersHighlightDays = dtrUser("OptionValue")
                    Case "NavigatorServiceOrdersFooterID"
                        stcUser.NavigatorServiceOrdersFooterID = dtrUser("OptionValue")
                    Case "NavigatorBookingEditAutoAdjustReservedTime"
                        NavigatorBookingEditAutoAdjustReservedTime = dtrUser("OptionValue")
                    Case "NavigatorToolsChangeStatusStatusID"
                        stcUser.NavigatorToolsChangeStatusStatusID = dtrUser("OptionValue")
                    Case "NavigatorConfirmationPromptForAttachments"
                        stcUser.NavigatorConfirmationPromptForAttachments = dtrUser("OptionValue")
                    Case "NavigatorGroupByUTCDate"
                        NavigatorGroupByUTCDate = dtrUser("OptionValue")
                    Case "NotificationsShowNewOnly"
                        stcUser.NotificationsShowNewOnly = dtrUser("OptionValue")
                    Case "NotificationVSplitterPosition"
                        stcUser.NotificationVSplitterPosition = dtrUser("OptionValue")
                    Case "NotificationHSplitterPosition"
                        stcUser.NotificationHSplitterPosition = dtrUser("OptionValue")
                    Case "BookDisplayText"
                        stcUser.BookDisplayText = dtrUser("OptionValue")
                    Case "BookStartHour"
                        stcUser.BookStartHour = dtrUser("OptionValue")
                    Case "BookDisplayTimeInterval"
                        stcUser.BookDisplayTimeInterval = dtrUser("OptionValue")
                        ' A stored interval of 0 becomes 15; any other value is kept.
                        If stcUser.BookDisplayTimeInterval = 0 Then stcUser.BookDisplayTimeInterval = 15
                    Case "BookBuildingID"
                        ' Overrides the BookBuildingID seeded from DefaultBuildingID for version
                        ' 35 and later.
                        stcUser.BookBuildingID = dtrUser("OptionValue")
                    Case "BookViewAllBuildings"
                        stcUser.BookViewAllBuildings = dtrUser("OptionValue")
                    Case "BookViewType"
                        ' Overrides the BookViewType seeded from DefaultBuildingType.
                        stcUser.BookViewType = dtrUser("OptionValue")
                    Case "BookView"
                        stcUser.BookView = dtrUser("OptionValue")
                    Case "BookTimeZone"
                        stcUser.BookTimeZone = dtrUser("OptionValue")
                    Case "BookTipShowDate"
                        stcUser.BookTipShowDate = dtrUser("OptionValue")
                    Case "BookTipShowEventTime"
                        stcUser.BookTipShowEventTime = dtrUser("OptionValue")
                    Case "BookTipShowReservedTime"
                        stcUser.BookTipShowReservedTime = dtrUser("OptionValue")
                    Case "BookTipShowRoom"
                        stcUser.BookTipShowRoom = dtrUser("OptionValue")
                    Case "BookTipShowBuilding"
                        stcUser.BookTipShowBuilding = dtrUser("OptionValue")
                    Case "BookTipShowGroup"
                        stcUser.BookTipShowGroup = dtrUser("OptionValue")
                    Case "BookTipShowEventName"
                        stcUser.BookTipShowEventName = dtrUser("OptionValue")
                    Case "BookTipShowSetup"
                        stcUser.BookTipShowSetup = dtrUser("OptionValue")
                    Case "BookTipShowStatus"
                        stcUser.BookTipShowStatus = dtrUser("OptionValue")
                    Case "BookTipShowReservationID"
                        stcUser.BookTipShowReservationID = dtrUser("OptionValue")
                    Case "BookTipShowBookingID"
                        stcUser.BookTipShowBookingID = dtrUser("OptionValue")
                    Case "BookTipShowContactName"
                        stcUser.BookTipShowContactName = dtrUser("OptionValue")
                    Case "BookTipShowContactPhone"
                        stcUser.BookTipShowContactPhone = dtrUser("OptionValue")
                    Case "BookTipShowContactFax"
                        stcUser.BookTipShowContactFax = dtrUser("OptionValue")
                    Case "BookTipShowContactEmailAddress"
                        stcUser.BookTipShowContactEmailAddress = dtrUser("OptionValue")
                    Case "BookTipShowAltContactName"
                        ' The four alternate-contact tip options are assigned without stcUser,
                        ' unlike the other book tip options.
                        BookTipShowAltContactName = dtrUser("OptionValue")
                    Case "BookTipShowAltContactPhone"
                        BookTipShowAltContactPhone = dtrUser("OptionValue")
                    Case "BookTipShowAltContactFax"
                        BookTipShowAltContactFax = dtrUser("OptionValue")
                    Case "BookTipShowAltContactEmailAddress"
                        BookTipShowAltContactEmailAddress = dtrUser("OptionValue")
                    Case "BookTipShowBillingReference"
                        stcUser.BookTipShowBillingReference = dtrUser("OptionValue")
                    Case "BookTipShowServiceOrdersExist"
                        stcUser.BookTipShowServiceOrdersExist = dtrUser("OptionValue")
                    Case "BookTipShowEventType"
                        stcUser.BookTipShowEventType = dtrUser("OptionValue")
                    Case "BookTipShowEventCoordinator"
                        stcUser.BookTipShowEventCoordinator = dtrUser("OptionValue")
                    Case "BookTipShowSalesperson"
                        stcUser.BookTipShowSalesperson = dtrUser("OptionValue")
                    Case "BookTipShowOutlookAppointment"
                        stcUser.BookTipShowOutlookAppointment = dtrUser("OptionValue")
                    Case "BookTipShowFirstBooking"
                        stcUser.BookTipShowFirstBooking = dtrUser("OptionValue")
                    Case "BookTipShowLastBooking"
                        stcUser.BookTipShowLastBooking = dtrUser("OptionValue")
                    Case "BookTipShowTotalBookings"
                        stcUser.BookTipShowTotalBookings = dtrUser("OptionValue")
                    Case "BookStartupMode"
                        stcUser.BookStartupMode = dtrUser("OptionValue")
                    Case "BookStartupAlwaysPrompt"
                        stcUser.BookStartupAlwaysPrompt = dtrUser("OptionValue")
                    Case "BookStartupGoToToday"
                        stcUser.BookStartupGoToToday = dtrUser("OptionValue")
                    Case "BookRoomDisplay"
                        stcUser.BookRoomDisplay = dtrUser("OptionValue")
                    Case "BookBuildingDisplay"
                        stcUser.BookBuildingDisplay = dtrUser("OptionValue")
                    Case "BookSplitterHPosition"
                        stcUser.BookSplitterHPosition = dtrUser("OptionValue")
                    Case "BookHighlightEmptyRooms"
                        stcUser.BookHighlightEmptyRooms = dtrUser("OptionValue")
                    Case "BookHighlightEmptyRoomsColor"
                        ' Stored as an ARGB integer, like the other colour options.
                        stcUser.BookHighlightEmptyRoomsColor = Color.FromArgb(dtrUser("OptionValue"))
                    Case "BookHighlightEmptyRoomsBookedSpaceOnly"
                        BookHighlightEmptyRoomsBookedSpaceOnly = dtrUser("OptionValue")
                    Case "BookBookingColorsBasedOn"
                        stcUser.BookBookingColorsBasedOn = dtrUser("OptionValue")
                    Case "BookBookingShowInnerColor"
                        BookBookingShowInnerColor = dtrUser("OptionValue")
                    Case "BookRefreshTime"
                        stcUser.BookRefreshTime = dtrUser("OptionValue")
                    Case "BookHideCurrentTimeLine"
                        stcUser.BookHideCurrentTimeLine = dtrUser("OptionValue")
                    Case "BookMaxRooms"
                        stcUser.BookMaxRooms = dtrUser("OptionValue")
                    Case "BookShowCapacity"
                        BookShowCapacity = dtrUser("OptionValue")
                    Case "AcademicBookShowCapacity"
                        AcademicBookShowCapacity = dtrUser("OptionValue")
                    Case "BookHideBookingShadow"
                        BookHideBookingShadow = dtrUser("OptionValue")
                    Case "BrowseNumberOfRecords"
                        stcUser.BrowseNumberOfRecords = dtrUser("OptionValue")
                    Case "BrowseMode"
                        stcUser.BrowseMode = dtrUser("OptionValue")
                    Case "BrowseFilterMode"
                        stcUser.BrowseFilterMode = dtrUser("OptionValue")
                    Case "BrowseBookingStartsOrEndsInDateRange"
                        stcUser.BrowseBookingStartsOrEndsInDateRange = dtrUser("OptionValue")
                    Case "BrowseNoWarning"
                        stcUser.BrowseNoWarning = dtrUser("OptionValue")
                    Case "BrowseIncludeComboRoomComponents"
                        stcUser.BrowseIncludeComboRoomComponents = dtrUser("OptionValue")
                    Case "BrowseShowServiceOrderItems"
                        stcUser.BrowseShowServiceOrderItems = dtrUser("OptionValue")
                    Case "QueryBuilderIncludeComboRoomComponents"
                        stcUser.QueryBuilderIncludeComboRoomComponents = dtrUser("OptionValue")
                    Case "CalendarAutoGetData"
                        stcUser.CalendarAutoGetData = dtrUser("OptionValue")
                    Case "CalendarDayCountColor"
                        ' Stored as an ARGB integer and assigned without stcUser.
                        CalendarDayCountColor = Color.FromArgb(dtrUser("OptionValue"))
                    Case "CalendarSplitterPositionH"
                        stcUser.CalendarSplitterPositionH = dtrUser("OptionValue")
                    Case "GroupBrowseNumberOfRecords"
                        stcUser.GroupBrowseNumberOfRecords = dtrUser("OptionValue")
                        ' Both 0 and 2500 become 10000, and any other value under 1000 is raised
                        ' to 1000. So 500 gives 1000, and 5000 stays 5000.
                        If stcUser.GroupBrowseNumberOfRecords = 0 OrElse stcUser.GroupBrowseNumberOfRecords = 2500 Then stcUser.GroupBrowseNumberOfRecords = 10000
                        If stcUser.GroupBrowseNumberOfRecords <> 0 AndAlso stcUser.GroupBrowseNumberOfRecords < 1000 Then stcUser.GroupBrowseNumberOfRecords = 1000
                    Case "GroupBrowseShowActiveGroups"
                        stcUser.GroupBrowseShowActiveGroups = dtrUser("OptionValue")
                    Case "GroupBrowseShowInactiveGroups"
                        stcUser.GroupBrowseShowInactiveGroups = dtrUser("OptionValue")
                    Case "GroupBrowseShowActiveContacts"
                        stcUser.GroupBrowseShowActiveContacts = dtrUser("OptionValue")
                    Case "GroupBrowseShowInactiveContacts"
                        stcUser.GroupBrowseShowInactiveContacts = dtrUser("OptionValue")
                    Case "GroupBrowseShowOldReservations"
                        stcUser.GroupBrowseShowOldReservations = dtrUser("OptionValue")
                    Case "GroupBrowseShowDetailTabs"
                        GroupBrowseShowDetailTabs = dtrUser("OptionValue")
                    Case "GroupBrowseSplitterHPosition"
                        stcUser.GroupBrowseSplitterHPosition = dtrUser("OptionValue")
                    Case "AttendeesNumberOfRecords"
                        stcUser.AttendeesNumberOfRecords = dtrUser("OptionValue")
                        ' 0 becomes 2500; any other value is kept.
                        If stcUser.AttendeesNumberOfRecords = 0 Then stcUser.AttendeesNumberOfRecords = 2500
                    Case "WebUserNumberOfRecords"
                        stcUser.WebUserNumberOfRecords = dtrUser("OptionValue")
                        ' 0 becomes 10000 and values under 1000 are raised to 1000, as for
                        ' GroupBrowseNumberOfRecords but without the 2500 case: 200 gives 1000.
                        If stcUser.WebUserNumberOfRecords = 0 Then stcUser.WebUserNumberOfRecords = 10000
                        If stcUser.WebUserNumberOfRecords <> 0 AndAlso stcUser.WebUserNumberOfRecords < 1000 Then stcUser.WebUserNumberOfRecords = 1000
                    Case "OnlyDisplayWebUsersAssignedToSecurityTemplate"
                        OnlyDisplayWebUsersAssignedToSecurityTemplate = dtrUser("OptionValue")
                    Case "DefaultDrawingApplication"
                        stcUser.DefaultDrawingApplication = dtrUser("OptionValue")
                    Case "TimeInterval"
                        stcUser.TimeInterval = dtrUser("OptionValue")
                    Case "QueryBuilderNumberOfRecords"
                        stcUser.QueryBuilderNumberOfRecords = dtrUser("OptionValue")
                    Case "AcademicBookDisplayText"
                        stcUser.AcademicBookDisplayText = dtrUser("OptionValue")
                    Case "AcademicBookStartHour"
                        stcUser.AcademicBookStartHour = dtrUser("OptionValue")
                    Case "AcademicBookBuildingID"
                        ' Overrides the AcademicBookBuildingID seeded from DefaultBuildingID for
                        ' version 35 and later.
                        stcUser.AcademicBookBuildingID = dtrUser("OptionValue")
                    Case "AcademicBookViewAllBuildings"
                        stcUser.AcademicBookViewAllBuildings = dtrUser("OptionValue")
                    Case "AcademicBookViewType"
                        ' Overrides the AcademicBookViewType seeded from DefaultBuildingType.
                        stcUser.AcademicBookViewType = dtrUser("OptionValue")
                    Case "AcademicBookTimeZone"
                        stcUser.AcademicBookTimeZone = dtrUser("OptionValue")
                    Case "AcademicBookTipShowDate"
                        stcUser.AcademicBookTipShowDate = dtrUser("OptionValue")
                    Case "AcademicBookTipShowEventTime"
                        stcUser.AcademicBookTipShowEventTime = dtrUser("OptionValue")
                    Case "AcademicBookTipShowReservedTime"
                        stcUser.AcademicBookTipShowReservedTime = dtrUser("OptionValue")
                    Case "AcademicBookTipShowRoom"
                        stcUser.AcademicBookTipShowRoom = dtrUser("OptionValue")
                    Case "AcademicBookTipShowBuilding"
                        stcUser.AcademicBookTipShowBuilding = dtrUser("OptionValue")
                    Case "AcademicBookTipShowGroup"
                        stcUser.AcademicBookTipShowGroup = dtrUser("OptionValue")
                    Case "AcademicBookTipShowEventName"
                        stcUser.AcademicBookTipShowEventName = dtrUser("OptionValue")
                    Case "AcademicBookTipShowSetup"
                        stcUser.AcademicBookTipShowSetup = dtrUser("OptionValue")
                    Case "AcademicBookTipShowStatus"
                        stcUser.AcademicBookTipShowStatus = dtrUser("OptionValue")
                    Case "AcademicBookTipShowReservationID"
                        stcUser.AcademicBookTipShowReservationID = dtrUser("OptionValue")
                    Case "AcademicBookTipShowBookingID"
                        stcUser.AcademicBookTipShowBookingID = dtrUser("OptionValue")
                    Case "AcademicBookTipShowContactName"
                        stcUser.AcademicBookTipShowContactName = dtrUser("OptionValue")
                    Case "AcademicBookTipShowContactPhone"
                        stcUser.AcademicBookTipShowContactPhone = dtrUser("OptionValue")
                    Case "AcademicBookTipShowContactFax"
                        stcUser.AcademicBookTipShowContactFax = dtrUser("OptionValue")
                    Case "AcademicBookTipShowContactEmailAddress"
                        stcUser.AcademicBookTipShowContactEmailAddress = dtrUser("OptionValue")
                    Case "AcademicBookTipShowBillingReference"
                        stcUser.AcademicBookTipShowBillingReference = dtrUser("OptionValue")
                    Case "AcademicBookTipShowServiceOrdersExist"
                        stcUser.AcademicBookTipShowServiceOrdersExist = dtrUser("OptionValue")
                    Case "AcademicBookTipShowEventType"
                        stcUser.AcademicBookTipShowEventType = dtrUser("OptionValue")
                    Case "AcademicBookTipShowEventCoordinator"
                        stcUser.AcademicBookTipShowEventCoordinator = dtrUser("OptionValue")
                    Case "AcademicBookTipShowSalesperson"
                        stcUser.AcademicBookTipShowSalesperson = dtrUser("OptionValue")
                    Case "AcademicBookTipShowOutlookAppointment"
                        stcUser.AcademicBookTipShowOutlookAppointment = dtrUser("OptionValue")
                    Case "AcademicBookTipShowFirstBooking"
                        stcUser.AcademicBookTipShowFirstBooking = dtrUser("OptionValue")
                    Case "AcademicBookTipShowLastBooking"
                        stcUser.AcademicBookTipShowLastBooking = dtrUser("OptionValue")
                    Case "AcademicBookTipShowTotalBookings"
                        stcUser.AcademicBookTipShowTotalBookings = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowDate"
                        stcUser.AcademicBookTipUnpublishedShowDate = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowRoom"
                        stcUser.AcademicBookTipUnpublishedShowRoom = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowBuilding"
                        stcUser.AcademicBookTipUnpublishedShowBuilding = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowInstructor"
                        stcUser.AcademicBookTipUnpublishedShowInstructor = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowCourseTitle"
                        stcUser.AcademicBookTipUnpublishedShowCourseTitle = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowTime"
                        stcUser.AcademicBookTipUnpublishedShowTime = dtrUser("OptionValue")
                    Case "AcademicBookTipUnpublishedShowSetup"
                        stcUser.AcademicBookTipUnpublishedShowSetup = dtrUser("OptionValue")
                    Case "AcademicBookStartupMode"
                        stcUser.AcademicBookStartupMode = dtrUser("OptionValue")
                    Case "AcademicBookStartupAlwaysPrompt"
                        stcUser.AcademicBookStartupAlwaysPrompt = dtrUser("OptionValue")
                    Case "AcademicBookRoomDisplay"
                        stcUser.AcademicBookRoomDisplay = dtrUser("OptionValue")
                    Case "AcademicBookBuildingDisplay"
                        stcUser.AcademicBookBuildingDisplay = dtrUser("OptionValue")
                    Case "AcademicBookSplitterHPosition"
                        stcUser.AcademicBookSplitterHPosition = dtrUser("OptionValue")
                    Case "AcademicBookHighlightEmptyRooms"
                        stcUser.AcademicBookHighlightEmptyRooms = dtrUser("OptionValue")
                    Case "AcademicBookHighlightEmptyRoomsColor"
                        stcUser.AcademicBookHighlightEmptyRoomsColor = Color.FromArgb(dtrUser("OptionValue"))
                    Case "AcademicBookBookingColorsBasedOn"
                        stcUser.AcademicBookBookingColorsBasedOn = dtrUser("OptionValue")
                    Case "AcademicBookExcludeWeekends"
                        stcUser.AcademicBookExcludeWeekends = dtrUser("OptionValue")
                    Case "AcademicBookInstructorShowBuilding"
                        stcUser.AcademicBookInstructorShowBuilding = dtrUser("OptionValue")
                    Case "AcademicBookInstructorShowRoom"
                        stcUser.AcademicBookInstructorShowRoom = dtrUser("OptionValue")
                    Case "AcademicBookPrintStartTime"
                        ' The academic print start and end times are assigned without stcUser.
                        AcademicBookPrintStartTime = dtrUser("OptionValue")
                    Case "AcademicBookPrintEndTime"
                        AcademicBookPrintEndTime = dtrUser("OptionValue")
                    Case "DefaultDomainID"
                        stcUser.DefaultDomainID = dtrUser("OptionValue")
                    Case "DefaultDomainTermID"
                        stcUser.DefaultDomainTermID = dtrUser("OptionValue")
                    Case "ReservationWizardSetupTeardown"
                        stcUser.ReservationWizardSetupTeardown = dtrUser("OptionValue")
                    Case "ReservationWizardSearchMethod"
                        stcUser.ReservationWizardSearchMethod = dtrUser("OptionValue")
                    Case "RemindersHideCancelled"
                        stcUser.RemindersHideCancelled = dtrUser("OptionValue")
                    Case "RemindersResponsibleUser"
                        ' List options such as this add one entry per row, so several responsible
                        ' users can be stored. The user's own ID is added after the loop if no row
                        ' named it.
                        stcUser.RemindersResponsibleUsers.Add(dtrUser("OptionValue"))
                    Case "ReportSetupBookingStartsOnly"
                        stcUser.ReportSetupBookingStartsOnly = dtrUser("OptionValue")
                    Case "ReservationWizardAvailableAllDay"
                        stcUser.ReservationWizardAvailableAllDay = dtrUser("OptionValue")
                    Case "ReservationNumberOfRooms"
                        stcUser.ReservationNumberOfRooms = dtrUser("OptionValue")
                        ' 0 becomes 5000; any other value is kept.
                        If stcUser.ReservationNumberOfRooms = 0 Then stcUser.ReservationNumberOfRooms = 5000
                    Case "EmailFormat"
                        stcUser.EmailFormat = dtrUser("OptionValue")
                    Case "AutomaticallyCheckDashboardAtStartup"
                        stcUser.AutomaticallyCheckDashboardAtStartup = dtrUser("OptionValue")
                    Case "NotificationsDisplayType"
                        stcUser.NotificationsDisplayType = dtrUser("OptionValue")
                    Case "CourseUpdatesDisplayType"
                        CourseUpdatesDisplayType = dtrUser("OptionValue")
                    Case "DashboardShowBuildingHoursExceptions"
                        stcUser.DashboardShowBuildingHoursExceptions = dtrUser("OptionValue")
                    Case "DashboardShowAnalytics"
                        stcUser.DashboardShowAnalytics = dtrUser("OptionValue")
                    Case "DashboardShowExecutiveOverview"
                        stcUser.DashboardShowExecutiveOverview = dtrUser("OptionValue")
                    Case "DashboardThruTodayDays"
                        stcUser.DashboardThruTodayDays = dtrUser("OptionValue")
                    Case "DashboardShowReconfirmDates"
                        stcUser.DashboardShowReconfirmDates = dtrUser("OptionValue")
                    Case "DashboardShowWaitList"
                        stcUser.DashboardShowWaitList = dtrUser("OptionValue")
                    Case "DashboardShowWebRequests"
                        stcUser.DashboardShowWebRequests = dtrUser("OptionValue")
                    Case "DashboardShowReminders"
                        stcUser.DashboardShowReminders = dtrUser("OptionValue")
                    Case "DashboardShowWebReservations"
                        stcUser.DashboardShowWebReservations = dtrUser("OptionValue")
                    Case "RemindersDisplayType"
                        stcUser.RemindersDisplayType = dtrUser("OptionValue")
                    Case "WebReservationsDisplayType"
                        stcUser.WebReservationsDisplayType = dtrUser("OptionValue")
                    Case "WebRequestsDisplayType"
                        stcUser.WebRequestsDisplayType = dtrUser("OptionValue")
                    Case "WaitListDisplayType"
                        stcUser.WaitListDisplayType = dtrUser("OptionValue")
                    Case "ReconfirmDatesDisplayType"
                        stcUser.ReconfirmDatesDisplayType = dtrUser("OptionValue")
                    Case "BuildingHoursExceptionsDisplayType"
                        stcUser.BuildingHoursExceptionsDisplayType = dtrUser("OptionValue")
                    Case "WebReservationsStatus"
                        ' Each status or building row of a dashboard panel adds one ID to that
                        ' panel's list. The Web request lists get defaults after the loop when no
                        ' row filled them.
                        stcUser.WebReservationsStatuses.Add(dtrUser("OptionValue"))
                    Case "WebReservationsBuilding"
                        stcUser.WebReservationsBuildings.Add(dtrUser("OptionValue"))
                    Case "WebRequestStatus"
                        stcUser.WebRequestStatuses.Add(dtrUser("OptionValue"))
                    Case "WebRequestBuilding"
                        stcUser.WebRequestBuildings.Add(dtrUser("OptionValue"))
                    Case "WaitListStatus"
                        stcUser.WaitListStatuses.Add(dtrUser("OptionValue"))
                    Case "WaitListBuilding"
                        stcUser.WaitListBuildings.Add(dtrUser("OptionValue"))
                    Case "ReconfirmDatesStatus"
                        stcUser.ReconfirmDatesStatuses.Add(dtrUser("OptionValue"))
                    Case "ReconfirmDatesBuilding"
                        stcUser.ReconfirmDatesBuildings.Add(dtrUser("OptionValue"))
                    Case "BuildingHoursExceptionsStatus"
                        stcUser.BuildingHoursExceptionsStatuses.Add(dtrUser("OptionValue"))
                    Case "BuildingHoursExceptionsBuilding"
                        stcUser.BuildingHoursExceptionsBuildings.Add(dtrUser("OptionValue"))
                    Case "ExecutiveOverviewStatus"
                        stcUser.ExecutiveOverviewStatuses.Add(dtrUser("OptionValue"))
                    Case "ExecutiveOverviewBuilding"
                        stcUser.ExecutiveOverviewBuildings.Add(dtrUser("OptionValue"))
                    Case "ShowSmallIconsOnToolbar"
                        stcUser.ShowSmallIconsOnToolbar = dtrUser("OptionValue")
                    Case "NoShowEmailToContact"
                        stcUser.NoShowEmailToContact = dtrUser("OptionValue")
                    Case "NoShowEmailToAltContact"
                        stcUser.NoShowEmailToAltContact = dtrUser("OptionValue")
                    Case "NoShowEmailToGroup"
                        stcUser.NoShowEmailToGroup = dtrUser("OptionValue")
                    Case "NoShowEmailToWebUser"
                        stcUser.NoShowEmailToWebUser = dtrUser("OptionValue")
                    Case "NoShowEmailCCContact"
                        stcUser.NoShowEmailCCContact = dtrUser("OptionValue")
                    Case "NoShowEmailCCAltContact"
                        stcUser.NoShowEmailCCAltContact = dtrUser("OptionValue")
                    Case "NoShowEmailCCGroup"
                        stcUser.NoShowEmailCCGroup = dtrUser("OptionValue")
                    Case "NoShowEmailCCWebUser"
                        stcUser.NoShowEmailCCWebUser = dtrUser("OptionValue")
                    Case "NoShowEmailFrom"
                        stcUser.NoShowEmailFrom = dtrUser("OptionValue")
                    Case "NoShowSubjectLine"
                        stcUser.NoShowSubjectLine = dtrUser("OptionValue")
                    Case "HolidayBrowseOld"
                        stcUser.HolidayBrowseOld = dtrUser("OptionValue")
                    Case "CheckInCheckOutBuildingID"
                        stcUser.CheckInCheckOutBuildingID = dtrUser("OptionValue")
                    Case "CheckInHomeCities"
                        stcUser.CheckInHomeCities = dtrUser("OptionValue")
                    Case "CheckInStatusBuildingID"
                        stcUser.CheckInStatusBuildingID = dtrUser("OptionValue")
                    Case "CheckInStatusBuildingViewType"
                        stcUser.CheckInStatusBuildingViewType = dtrUser("OptionValue")
                    Case "CheckInStatusFloorID"
                        stcUser.CheckInStatusFloorID = dtrUser("OptionValue")
                    Case "CheckInStatusRoomTypeID"
                        stcUser.CheckInStatusRoomTypeID = dtrUser("OptionValue")
                    Case "CheckInStatusGroupTypeID"
                        stcUser.CheckInStatusGroupTypeID = dtrUser("OptionValue")
                    Case "BillingReferenceNumberOfRecords"
                        stcUser.BillingReferenceNumberOfRecords = dtrUser("OptionValue")
                    Case "PONumberNumberOfRecords"
                        stcUser.PONumberNumberOfRecords = dtrUser("OptionValue")
                    Case "OpenMDIMaximized"
                        stcUser.OpenMDIMaximized = dtrUser("OptionValue")
                    Case "VisitorGroupLookup"
                        stcUser.VisitorGroupLookup = dtrUser("OptionValue")
                    Case "DefaultEmailAddressSearchType"
                        DefaultEmailAddressSearchType = dtrUser("OptionValue")
                    Case "AlwaysUseDepartmentEmailAddress"
                        AlwaysUseDepartmentEmailAddress = dtrUser("OptionValue")
                    Case "UseOutlookEmailSignature"
                        UseOutlookEmailSignature = dtrUser("OptionValue")
                    Case "SMTPEmailSignature"
                        ' The signature is the only option read from OptionMemoValue; NULL gives
                        ' an empty string.
                        SMTPEmailSignature = Functions.Nz(dtrUser("OptionMemoValue"), String.Empty)
                    Case "UseDefaultTimeZoneForAuditTimes"
                        UseDefaultTimeZoneForAuditTimes = dtrUser("OptionValue")
                    Case "ManageServicesTimerInterval"
                        ' The ManageServices options are assigned without stcUser; their category,
                        ' state and status rows build lists further down.
                        ManageServicesTimerInterval = dtrUser("OptionValue")
                    Case "ManageServicesRESTimeDisplay"
                        ManageServicesRESTimeDisplay = dtrUser("OptionValue")
                    Case "ManageServicesShowDeleted"
                        ManageServicesShowDeleted = dtrUser("OptionValue")
                    Case "ManageServicesHighlightHours"
                        ManageServicesHighlightHours = dtrUser("OptionValue")
                    Case "ManageServicesCategoryID"
                        ManageServicesCategoryID = dtrUser("OptionValue")
                    Case "ManageServicesBuildingID"
                        ManageServicesBuildingID = dtrUser("OptionValue")
                    Case "ManageServicesBuildingViewType"
                        ManageServicesBuildingViewType = dtrUser("OptionValue")
                    Case "ManageServicesCategory"
                        ' Category, state and status rows each add one item to their own list, so
                        ' a user can store several of each.
                        ManageServicesCategories.Add(dtrUser("OptionValue"))
                    Case "ManageServicesState"
                        ManageServicesStates.Add(dtrUser("OptionValue"))
                    Case "ManageServicesStatus"
                        ManageServicesStatuses.Add(dtrUser("OptionValue"))
                    Case "ReservationWizardSortRoomsByBookSequence"
                        ReservationWizardSortRoomsByBookSequence = dtrUser("OptionValue")
                    Case "ReservationWizardPanel2SplitterPosition"
                        ReservationWizardPanel2SplitterPosition = dtrUser("OptionValue")
                    Case "NavigatorOpenType"
                        NavigatorOpenType = dtrUser("OptionValue")
                    Case "DefaultCurrencyID"
                        DefaultCurrencyID = dtrUser("OptionValue")
                    Case "GroupNavigatorDefaultSelection"
                        GroupNavigatorDefaultSelection = dtrUser("OptionValue")
                    Case "DashboardWebReservationsView"
                        DashboardWebReservationsView = dtrUser("OptionValue")
                End Select
            Catch ex As Exception

            End Try
        Loop
        dtrUser.Close()
        ' The dashboard days setting is shared through DataAccessComponent. With no
        ' DashboardThruTodayDays row, it gets whatever stcUser already held.
        DataAccessComponent.ThruTodayDays = stcUser.DashboardThruTodayDays
        ' The user's own ID is always among RemindersResponsibleUsers, added here if no preference
        ' row listed it.
        If stcUser.RemindersResponsibleUsers.Contains(stcUser.ID) = False Then stcUser.RemindersResponsibleUsers.Add(stcUser.ID)
        ' Empty Web request filters fall back to status 0 and building -1.
        If stcUser.WebRequestStatuses.Count = 0 Then stcUser.WebRequestStatuses.Add(0)
        If stcUser.WebRequestBuildings.Count = 0 Then stcUser.WebRequestBuildings.Add(-1)

        'Get Statuses.
        Dim dvwStatuses As DataView = List.Statuses(stcUser.ID)
        ' These flags are only ever set here, never cleared. ReconfirmStatusesExist is set when
        ' any status List.Statuses returns for the user has a non-zero ReconfirmDate.
        ' WaitListStatusesExist is set when any has the wait-list status type.
        dvwStatuses.RowFilter = "ReconfirmDate <> 0"
        If dvwStatuses.Count > 0 Then stcUser.ReconfirmStatusesExist = True
        dvwStatuses.RowFilter = "StatusTypeID = " & Constants.StatusType.WaitList
        If dvwStatuses.Count > 0 Then stcUser.WaitListStatusesExist = True
        dvwStatuses.Dispose()

        'Get date/time formats.
        SetDateTimeFormats()

        'Check Department ID.
        Dim blnDepartmentIsValid As Boolean = stcUser.DepartmentID <> 0
        ' A non-zero DepartmentID counts as valid. An administrator with DepartmentID 0 is also
        ' valid, as long as some department with a non-zero ID exists.
        Dim dvwList As DataView = List.Departments()
        If stcUser.Type = Constants.UserType.Administrator AndAlso blnDepartmentIsValid = False Then
            dvwList.RowFilter = "ID <> 0"
            blnDepartmentIsValid = dvwList.Count <> 0
        End If
        ' The department's email address is taken only when exactly one row has the user's
        ' DepartmentID; otherwise DepartmentEmailAddress keeps its previous value.
        dvwList.RowFilter = "ID = " & stcUser.DepartmentID
        If dvwList.Count = 1 Then
            'EmailAddress from the Logged on user's Department. 
            DepartmentEmailAddress = Functions.Nz(dvwList(0).Item("EmailAddress"), String.Empty)
        End If
        stcUser.DepartmentIsValid = blnDepartmentIsValid


        ' If AlwaysUseDepartmentEmailAddress is ticked on Tool>>Options w/in Navigator, the Logged on User' Properties Email address will be overwriiten with the Department's EmailAddress. 
        If AlwaysUseDepartmentEmailAddress = True Then stcUser.EmailAddress = DepartmentEmailAddress
        ' The dictionary path comes from the current user's TELLERADictionaryPath registry value.
        ' It defaults to a TELLERA folder under Documents when the key or the value is missing.
        ' The key is opened for writing but only read.
        Dim TELLERAKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)
        If TELLERAKey IsNot Nothing Then
            stcUser.TELLERADictionaryPath = TELLERAKey.GetValue("TELLERADictionaryPath", Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\TELLERA")
            TELLERAKey.Close()
        Else
            stcUser.TELLERADictionaryPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\TELLERA"
        End If
        ' TempFilePath is set to the system temp folder on every login.
        stcUser.TempFilePath = IO.Path.GetTempPath()
        ' A trailing backslash is removed, so D:\Dict\ becomes D:\Dict. If the folder does not
        ' exist, the Documents default is used instead.
        If stcUser.TELLERADictionaryPath.EndsWith("\") Then stcUser.TELLERADictionaryPath = stcUser.TELLERADictionaryPath.Remove(stcUser.TELLERADictionaryPath.Length - 1, 1)
        If IO.Directory.Exists(stcUser.TELLERADictionaryPath) = False Then stcUser.TELLERADictionaryPath = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\TELLERA"
        ' The shared audit offset is reset to -1 on each login. It is replaced with the offset
        ' read above only when UseDefaultTimeZoneForAuditTimes is set and the user has a non-zero
        ' TimeZoneID.
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        If UseDefaultTimeZoneForAuditTimes = True AndAlso TimeZoneID <> 0 Then
            DataAccessComponent.UserTimeZoneOffsetMinutes = TimeZoneOffsetMinutes
        End If

        ' A stored BrowseMode of -9999 is replaced with -1.
        If stcUser.BrowseMode = -9999 Then stcUser.BrowseMode = -1

        ' Releases the data access component shared by every query of a successful login.
        clsDataAccess.Dispose()
        clsDataAccess = Nothing
        dtrUser = Nothing
        TELLERAKey = Nothing
    End Sub

End Class
