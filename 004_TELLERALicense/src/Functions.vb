Imports System.Data.SqlClient
Imports TELLERA.Common

''' <summary>
''' The program's licence checks: reads the registration from the database, opens the registration
''' form where it is missing, invalid or expired, copies the licensed limits and keys into
''' TELLERASettings, and checks users, buildings and kiosk profiles against the registration read.
''' Every check fails while no registration has been validated.
''' </summary>
Public Class Functions

    ''' <summary>Set when the registration form asked to change the database.</summary>
    Public Shared ChangeDatabase As Boolean
    ''' <summary>Set when a licence was imported in the registration form.</summary>
    Public Shared RestartTELLERA As Boolean

    Private Shared objCurrentRegistration As Registration

    ''' <summary>
    ''' Reads the registration. The registration form opens when none is stored, when it is invalid
    ''' or expired, or when blnShowRegistration asks for it. Returns True only for a valid,
    ''' unexpired registration; a database that cannot be read returns False.
    ''' </summary>
    Public Shared Function ValidateRegistration(Optional ByVal blnShowRegistration As Boolean = False) As Boolean
        Dim objRegistration As New Registration
        Try
            objRegistration.ReadRegistration()
        Catch ex As Exception
            ' Only a missing licence row goes on to the registration form.
            If Not objRegistration.NewRegistration Then
                Globals.Functions.ErrorHandler(ex)
                Return False
            End If
            If Not DataAccessComponent.PromptForRegistration Then Globals.Functions.ErrorHandler(ex)
        End Try

        If blnShowRegistration OrElse Not objRegistration.Validated OrElse Not objRegistration.ValidateExpirationDate() Then
            Dim frm As New frmRegistration(objRegistration)
            Dim result As DialogResult = frm.ShowDialog(DataAccessComponent.BaseForm)
            ChangeDatabase = frm.ChangeDatabase
            RestartTELLERA = frm.RestartTELLERA
            frm.Dispose()
            frm = Nothing

            If result <> DialogResult.OK OrElse Not objRegistration.Validated OrElse Not objRegistration.ValidateExpirationDate() Then
                Return False
            End If
        End If

        objCurrentRegistration = objRegistration
        With TELLERASettings
            .CompanyName = objRegistration.CompanyName
            .Edition = objRegistration.Edition
            .LogoCode = objRegistration.LogoCode
            .UserLimit = objRegistration.UserLimit
            .BuildingLimit = objRegistration.BuildingLimit
            .TimeZoneLimit = objRegistration.TimeZoneLimit
            .CategoryByCategoryTypeLimit = objRegistration.CategoryByCategoryTypeLimit
            .WebProcessTemplateLimit = objRegistration.WebProcessTemplateLimit
            .WebUserLimit = objRegistration.WebUserLimit
            .KioskProfileLimit = objRegistration.KioskProfileLimit
            .ExchangeRoomSyncLimit = objRegistration.ExchangeRoomSyncLimit
            .LicenseKeys = objRegistration.LicenseKeys
        End With

        Return True
    End Function

    ''' <summary>
    ''' Keeps the task ID stored in the registry while its sTask row still exists; otherwise adds
    ''' an sTask row for this session and returns its ID.
    ''' </summary>
    Public Shared Function GetTaskID(ByVal intTaskID As Integer) As Integer
        Dim objDB As New DataAccessComponent
        Dim dtrTask As DataTableReader
        Dim intNewTaskID As Integer

        Try
            If intTaskID > 0 Then
                dtrTask = objDB.ExecuteReader("SELECT ID FROM sTask WHERE ID = @TaskID", New List(Of SqlParameter) From {New SqlParameter("@TaskID", intTaskID)})
                If dtrTask.Read Then
                    intNewTaskID = intTaskID
                End If
                dtrTask.Close()
                If intNewTaskID > 0 Then Return intNewTaskID
            End If

            dtrTask = objDB.ExecuteReader("INSERT INTO sTask (UserName, DateLogin, DBName) VALUES (@UserName, GETDATE(), @DBName); SELECT CAST(SCOPE_IDENTITY() AS int) AS ID",
                                          New List(Of SqlParameter) From {New SqlParameter("@UserName", TELLERAUser.UserName), New SqlParameter("@DBName", DataAccessComponent.Database)})
            If dtrTask.Read Then
                intNewTaskID = dtrTask("ID")
            End If
            dtrTask.Close()

            Return intNewTaskID
        Finally
            objDB.Dispose()
            objDB = Nothing
        End Try
    End Function

    Public Shared Function VerifyUserCount() As Boolean
        If objCurrentRegistration Is Nothing Then Return False
        Return objCurrentRegistration.VerifyUserCount()
    End Function

    Public Shared Function ValidateBuildingCount() As Boolean
        If objCurrentRegistration Is Nothing Then Return False
        Return objCurrentRegistration.VerifyBuildingCount()
    End Function

    Public Shared Function ValidateKioskProfileCount() As Boolean
        If objCurrentRegistration Is Nothing Then Return False
        Return objCurrentRegistration.VerifyKioskProfileCount()
    End Function

    ''' <summary>
    ''' The licence features: Key (the LicenseEnums.LicenseKey value), LicenseCode (the code in the
    ''' licence file), Feature and ClientTestable.
    ''' </summary>
    Public Shared Function GetLicenseKeys() As DataTable
        Dim objDB As New DataAccessComponent
        Try
            Return objDB.Retrieve("tellera_SYS_ListLicenseKeys", CType(Nothing, IEnumerable)).Table
        Finally
            objDB.Dispose()
            objDB = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decrypts the licence data with the program's Decrypt. Decrypt hands back data it cannot
    ''' decrypt unchanged; such data is refused.
    ''' </summary>
    Public Shared Function DecryptTELLERALicense(ByVal strLicenseData As String) As String
        Dim strDecrypted As String = TELLERA.Common.Functions.Decrypt(strLicenseData)
        If strDecrypted = strLicenseData Then
            Throw New Exception("The license data could not be decrypted.")
        End If
        Return strDecrypted
    End Function

End Class
