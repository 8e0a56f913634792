' Loads, checks and saves the licence held by this class. The constructor picks a licence ID.
' ReadRegistration fetches the encrypted licence text for that ID, decrypts it and parses its XML
' into the limit properties and the LicenseKeys list. ExceedsRegistration runs the expiration,
' count, building, time zone and kiosk checks against those limits; along the way it records
' buildings and kiosk profiles per database in shared tables, and shows dialogs that may set Quit.
' CreateRegistration saves LicenseData only after those checks pass, so ReadRegistration must run
' first to fill the limits and keys it tests. Most limits treat 9999 as unlimited and skip their
' check, while web users use 9999999.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Constants
Imports Microsoft.VisualBasic
Imports Microsoft.Win32

Public Class Registration

#Region "Variables"

    ''' <summary>
    ''' True only after ReadRegistration(String) parses the licence without error, or after
    ''' CreateRegistration saves it. The SqlConnection overload of ReadRegistration and
    ''' CreateRegistration both reset it to False first.
    ''' </summary>
    Private blnValidRegistration As Boolean
    ''' <summary>
    ''' Set to True by the building, time zone and kiosk limit dialogs and when an admin cancels the
    ''' active users form. Nothing in this class resets it; callers read it through Quit.
    ''' </summary>
    Private blnQuit As Boolean
    Private strError As String
    ''' <summary>
    ''' Set when ReadRegistration meets empty licence text; CreateRegistration then saves with
    ''' endpoint_command26 rather than endpoint_command25.
    ''' </summary>
    Private blnNewRegistration As Boolean
    Private intLicenseID As Integer
    ''' <summary>
    ''' Holds the encrypted licence text as read or imported; ReadRegistration(String) clears it
    ''' when decrypting or parsing fails.
    ''' </summary>
    Private _LicenseData As String
    Private _CompanyName As String
    Private _Address1 As String
    Private _Address2 As String
    Private _Address3 As String
    Private _Address4 As String
    Private _Edition As String
    Private _LogoCode As LogoCode
    Private _TELLERAVersion As String
    ''' <summary>
    ''' Date.MinValue means the licence has no expiration. ReadRegistration sets it when the
    ''' ExpirationDate column is absent, and ValidateExpirationDate then passes.
    ''' </summary>
    Private _ExpirationDate As Date
    ''' <summary>
    ''' This and the other count limits below treat 9999 as unlimited, and the verify methods skip
    ''' their queries for that value.
    ''' </summary>
    Private _UserLimit As Integer
    Private _BuildingLimit As Integer
    Private _TimeZoneLimit As Integer
    Private _CategoryByCategoryTypeLimit As Integer
    Private _WebProcessTemplateLimit As Integer
    ''' <summary>
    ''' Unlike the other limits, CheckWebUserLimit treats 9999999, not 9999, as unlimited.
    ''' </summary>
    Private _WebUserLimit As Integer
    Private _KioskProfileLimit As Integer
    Private _DigitalRoomSignLimit As Integer
    Private _ExchangeRoomSyncLimit As Integer
    Private _CustomIntegrationsLimit As Integer
    Private _PartnerIntegrationsLimit As Integer
    Private _SISConnectionsLimit As Integer
    Private _StudentCount As Integer
    Private _ShowCampusOptions As Boolean
    ''' <summary>
    ''' Default view of the optional third XML table, sorted by its Package column; Nothing when the
    ''' licence has any other number of tables.
    ''' </summary>
    Private _Packages As DataView
    ''' <summary>
    ''' Holds only the keys whose code matched exactly one row of the key list in SetLicenseKeys;
    ''' the feature checks test membership in it.
    ''' </summary>
    Private _LicenseKeys As List(Of LicenseKey)

#End Region

#Region "Properties"

    Public Property LicenseData() As String
        Get
            Return _LicenseData
        End Get
        Set(ByVal value As String)
            _LicenseData = value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return _CompanyName
        End Get
        Set(ByVal value As String)
            _CompanyName = value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return _Address1
        End Get
        Set(ByVal value As String)
            _Address1 = value
        End Set
    End Property

    Public Property Address2() As String
        Get
            Return _Address2
        End Get
        Set(ByVal value As String)
            _Address2 = value
        End Set
    End Property

    Public Property Address3() As String
        Get
            Return _Address3
        End Get
        Set(ByVal value As String)
            _Address3 = value
        End Set
    End Property

    Public Property Address4() As String
        Get
            Return _Address4
        End Get
        Set(ByVal value As String)
            _Address4 = value
        End Set
    End Property

    Public Property Edition() As String
        Get
            Return _Edition
        End Get
        Set(ByVal value As String)
            _Edition = value
        End Set
    End Property

    Public Property LogoCode() As LogoCode
        Get
            Return _LogoCode
        End Get
        Set(ByVal value As LogoCode)
            _LogoCode = value
        End Set
    End Property

    Public Property TELLERAVersion() As String
        Get
            Return _TELLERAVersion
        End Get
        Set(ByVal value As String)
            _TELLERAVersion = value
        End Set
    End Property

    Public Property ExpirationDate() As Date
        Get
            Return _ExpirationDate
        End Get
        Set(ByVal value As Date)
            _ExpirationDate = value
        End Set
    End Property

    Public Property UserLimit() As Integer
        Get
            Return _UserLimit
        End Get
        Set(ByVal value As Integer)
            _UserLimit = value
        End Set
    End Property

    Public Property BuildingLimit() As Integer
        Get
            Return _BuildingLimit
        End Get
        Set(ByVal value As Integer)
            _BuildingLimit = value
        End Set
    End Property

    Public Property TimeZoneLimit() As Integer
        Get
            Return _TimeZoneLimit
        End Get
        Set(ByVal value As Integer)
            _TimeZoneLimit = value
        End Set
    End Property

    Public Property CategoryByCategoryTypeLimit() As Integer
        Get
            Return _CategoryByCategoryTypeLimit
        End Get
        Set(ByVal value As Integer)
            _CategoryByCategoryTypeLimit = value
        End Set
    End Property

    Public Property WebProcessTemplateLimit() As Integer
        Get
            Return _WebProcessTemplateLimit
        End Get
        Set(ByVal value As Integer)
            _WebProcessTemplateLimit = value
        End Set
    End Property

    Public Property WebUserLimit() As Integer
        Get
            Return _WebUserLimit
        End Get
        Set(ByVal value As Integer)
            _WebUserLimit = value
        End Set
    End Property

    Public Property KioskProfileLimit() As Integer
        Get
            Return _KioskProfileLimit
        End Get
        Set(ByVal value As Integer)
            _KioskProfileLimit = value
        End Set
    End Property

    Public Property DigitalRoomSignLimit() As Integer
        Get
            Return _DigitalRoomSignLimit
        End Get
        Set(ByVal value As Integer)
            _DigitalRoomSignLimit = value
        End Set
    End Property

    Public Property ExchangeRoomSyncLimit() As Integer
        Get
            Return _ExchangeRoomSyncLimit
        End Get
        Set(ByVal value As Integer)
            _ExchangeRoomSyncLimit = value
        End Set
    End Property

    Public Property CustomIntegrationsLimit() As Integer
        Get
            Return _CustomIntegrationsLimit
        End Get
        Set(ByVal value As Integer)
            _CustomIntegrationsLimit = value
        End Set
    End Property

    Public Property PartnerIntegrationsLimit() As Integer
        Get
            Return _PartnerIntegrationsLimit
        End Get
        Set(ByVal value As Integer)
            _PartnerIntegrationsLimit = value
        End Set
    End Property

    Public Property SISConnectionsLimit() As Integer
        Get
            Return _SISConnectionsLimit
        End Get
        Set(ByVal value As Integer)
            _SISConnectionsLimit = value
        End Set
    End Property

    Public Property StudentCount() As Integer
        Get
            Return _StudentCount
        End Get
        Set(ByVal value As Integer)
            _StudentCount = value
        End Set
    End Property

    Public Property ShowCampusOptions() As Boolean
        Get
            Return _ShowCampusOptions
        End Get
        Set(ByVal value As Boolean)
            _ShowCampusOptions = value
        End Set
    End Property

    Public Property Packages() As DataView
        Get
            Return _Packages
        End Get
        Set(ByVal value As DataView)
            _Packages = value
        End Set
    End Property

    Public Property LicenseKeys() As List(Of LicenseKey)
        Get
            Return _LicenseKeys
        End Get
        Set(ByVal value As List(Of LicenseKey))
            _LicenseKeys = value
        End Set
    End Property

    ''' <summary>
    ''' Callers can overwrite the flag here, and ReadRegistration or CreateRegistration set it again
    ''' on their next run.
    ''' </summary>
    Public Property Validated() As Boolean
        Get
            Return blnValidRegistration
        End Get
        Set(ByVal value As Boolean)
            blnValidRegistration = value
        End Set
    End Property

    ''' <summary>
    ''' True tells the caller that a limit dialog or a cancelled active users form ended the check.
    ''' </summary>
    Public ReadOnly Property Quit() As Boolean
        Get
            Return blnQuit
        End Get
    End Property

    Public ReadOnly Property ErrorMessage() As String
        Get
            Return strError
        End Get
    End Property

    Public ReadOnly Property NewRegistration() As Boolean
        Get
            Return blnNewRegistration
        End Get
    End Property

#End Region

#Region "Constructor"

    Public Sub New()
        ' This default licence ID applies unless OBBEVODomain supplies another one.
        intLicenseID = 2012
        ' The ID can change only under OBBEVODomain. A non-empty LicenseID registry value wins,
        ' and the command-line arguments are read only when that value is missing.
        If DataAccessComponent.OBBEVODomain Then
            Dim dkeySettings As RegistryKey = Nothing
            ' The key is opened writable. When it does not exist the result is Nothing, which
            ' sends control to the command-line branch.
            dkeySettings = Registry.CurrentUser.OpenSubKey("Software\TELLERA Software\Version 44.1", True)

            If Not dkeySettings Is Nothing AndAlso Not dkeySettings.GetValue("LicenseID") Is Nothing AndAlso dkeySettings.GetValue("LicenseID").ToString <> String.Empty Then
                intLicenseID = dkeySettings.GetValue("LicenseID")
            Else
                Dim astrCommandArgs() As String = Environment.GetCommandLineArgs
                ' Every argument is scanned, so with several /l= arguments the last one wins. The
                ' text after the '=' is converted to Integer implicitly, and a non-numeric value
                ' throws.
                For Each strArg As String In astrCommandArgs
                    If strArg.StartsWith("/l=") Then
                        intLicenseID = strArg.Substring(strArg.IndexOf("=") + 1)
                    End If
                Next
            End If
        End If

        ' Created here so that SetLicenseKeys and the Contains checks never see Nothing, even
        ' before any licence is read.
        LicenseKeys = New List(Of LicenseKey)
    End Sub

#End Region

    Public Sub ReadRegistration()
        ' CType gives Nothing the SqlConnection type, so the call binds to the connection overload
        ' instead of the String overload.
        ReadRegistration(CType(Nothing, SqlConnection))
    End Sub

    ''' <summary>
    ''' Fetches the stored encrypted licence for intLicenseID and hands it to
    ''' ReadRegistration(String) for parsing.
    ''' </summary>
    Public Sub ReadRegistration(ByVal cnn As SqlConnection)

        Dim objDB As New DataAccessComponent
        Dim dtrSelect As DataTableReader
        Dim lst As New List(Of SqlParameter)

        ' Add param to list
        lst.Add(New SqlParameter("@licenseID", intLicenseID))

        ' Execute query

        If cnn Is Nothing Then
            dtrSelect = objDB.ExecuteReaderVerified(Nothing, "endpoint_command8", lst)
        Else
            dtrSelect = objDB.ExecuteReaderVerified(cnn, "endpoint_command8", lst)
        End If

        ' Reset before parsing. A failed parse returns before the flag is set again, so it stays
        ' False.
        blnValidRegistration = False
        ' Only the first row is used. With no row, LicenseData keeps its earlier value. If that
        ' value is Nothing, the String overload sees it as empty, because VB string comparison
        ' treats Nothing as an empty string, and takes the new-registration path.
        If dtrSelect.Read Then
            LicenseData = dtrSelect("LicenseData")
        End If

        dtrSelect.Close()
        dtrSelect = Nothing

        ReadRegistration(LicenseData)
    End Sub

    ''' <summary>
    ''' Decrypts and parses licence text into the properties. It throws for empty text, but reports
    ''' parse failures through the error handler and returns without throwing.
    ''' </summary>
    Sub ReadRegistration(ByVal strEncryptedLicenseData As String)

        ' These exceptions are raised outside the Try, so they reach the caller. The message
        ' depends on PromptForRegistration, and NewRegistration stays True for CreateRegistration.
        If strEncryptedLicenseData = String.Empty Then
            blnNewRegistration = True
            If PromptForRegistration Then
                Throw New Exception("New Registration", TELLERAException)
            Else
                Throw New Exception("Please import your registration information.", TELLERAException)
            End If
        End If

        Try
            LicenseData = strEncryptedLicenseData
            ' The decrypted text is XML read into a DataSet: table 0 row 0 holds the licence
            ' fields, table 1 the key codes, and an optional table 2 the packages.
            Dim strDecryptedTELLERALicense As String = Functions.DecryptTELLERALicense(LicenseData)
            Dim srr As New StringReader(strDecryptedTELLERALicense)
            Dim dst As New DataSet
            dst.ReadXml(srr)

            Dim dtrLicenseData As DataRow = dst.Tables(0).Rows(0)
            Dim dtbKeyData As DataTable = dst.Tables(1)

            CompanyName = dtrLicenseData("CompanyName")
            Address1 = dtrLicenseData("Address1")
            Address2 = dtrLicenseData("Address2")
            Address3 = dtrLicenseData("Address3")
            Address4 = dtrLicenseData("Address4")
            Edition = dtrLicenseData("Edition")
            ' The version property is derived from LogoCode, so LogoCode must be set first.
            LogoCode = GetLogoCode(dtrLicenseData("LogoCode"))
            TELLERAVersion = GetTELLERAVersion(LogoCode)

            ' Optional columns: a licence without them still loads, with ExpirationDate at
            ' Date.MinValue and each absent limit at 0.
            If dst.Tables(0).Columns.Contains("ExpirationDate") Then
                ExpirationDate = dtrLicenseData("ExpirationDate")
            Else
                ExpirationDate = Date.MinValue
            End If

            ' These columns are required. A missing one, or a value that will not convert, throws
            ' and lands in the Catch below.
            UserLimit = dtrLicenseData("UserLimit")
            BuildingLimit = dtrLicenseData("BuildingLimit")
            TimeZoneLimit = dtrLicenseData("TimeZoneLimit")
            CategoryByCategoryTypeLimit = dtrLicenseData("CategoryByCategoryTypeLimit")
            WebProcessTemplateLimit = dtrLicenseData("WebProcessTemplateLimit")
            WebUserLimit = dtrLicenseData("WebUserLimit")
            KioskProfileLimit = dtrLicenseData("KioskProfileLimit")

            If dst.Tables(0).Columns.Contains("DigitalRoomSignLimit") Then
                DigitalRoomSignLimit = dtrLicenseData("DigitalRoomSignLimit")
            Else
                DigitalRoomSignLimit = 0
            End If

            If dst.Tables(0).Columns.Contains("ExchangeRoomSyncLimit") Then
                ExchangeRoomSyncLimit = dtrLicenseData("ExchangeRoomSyncLimit")
            Else
                ExchangeRoomSyncLimit = 0
            End If

            If dst.Tables(0).Columns.Contains("CustomIntegrationsLimit") Then
                CustomIntegrationsLimit = dtrLicenseData("CustomIntegrationsLimit")
            Else
                CustomIntegrationsLimit = 0
            End If

            If dst.Tables(0).Columns.Contains("PartnerIntegrationsLimit") Then
                PartnerIntegrationsLimit = dtrLicenseData("PartnerIntegrationsLimit")
            Else
                PartnerIntegrationsLimit = 0
            End If

            SISConnectionsLimit = dtrLicenseData("SISConnectionsLimit")
            StudentCount = dtrLicenseData("StudentCount")
            ShowCampusOptions = dtrLicenseData("ShowCampusOptions")

            Packages = Nothing
            ' Exactly three tables means packages are present; with any other count Packages stays
            ' Nothing.
            If dst.Tables.Count = 3 Then
                Packages = dst.Tables(2).DefaultView
                Packages.Sort = "Package"
            End If

            ' Table 1 rows are matched against the full key list to rebuild LicenseKeys.
            SetLicenseKeys(dtbKeyData)
            If Not srr Is Nothing Then
                srr.Close()
                srr.Dispose()
                srr = Nothing
            End If

        Catch ex As Exception
            ' The wrapped exception is thrown and caught at once so that ErrorHandler receives it
            ' with the original message appended. LicenseData is cleared first, and Exit Sub skips
            ' setting the valid flag.
            Try
                LicenseData = String.Empty
                Throw New Exception("Registration information is invalid." & vbNewLine & vbNewLine & ex.Message, TELLERAException)
            Catch exNew As Exception
                TELLERA.Common.Globals.Functions.ErrorHandler(exNew)
            End Try
            Exit Sub
        End Try

        ' Reached only when every step in the Try succeeded.
        blnValidRegistration = True
    End Sub

    Private Sub SetLicenseKeys(ByVal dtbKeys As DataTable)
        ' Clearing first keeps keys from an earlier licence out of the list.
        LicenseKeys.Clear()
        Dim dvwKeyList As DataView = Functions.GetLicenseKeys().DefaultView
        For Each dtrKey As DataRow In dtbKeys.Rows
            AddLicenseKey(dtrKey("LicenseKey"), dvwKeyList)
        Next
    End Sub

    ''' <summary>
    ''' Adds the Key value only when exactly one row matches the code. An unknown code, or a code
    ''' listed twice in the key list, adds nothing. Each call replaces the RowFilter on the shared
    ''' view.
    ''' </summary>
    Private Sub AddLicenseKey(ByVal strLicenseCode As String, ByVal dvwKeyList As DataView)
        dvwKeyList.RowFilter = "LicenseCode = '" & strLicenseCode & "'"
        If dvwKeyList.Count = 1 Then
            LicenseKeys.Add(dvwKeyList(0)("Key"))
        End If
    End Sub

#Region "Verify Registration"

    Public Function ExceedsRegistration() As Boolean
        ' Any failed check means the registration is exceeded. OrElse stops at the first failed
        ' check, so the later checks, and their dialogs, run only while every earlier check has
        ' passed. The web user check runs only when all of them pass.
        If Not ValidateExpirationDate() _
                OrElse Not VerifyLicenseCounts() _
                OrElse Not VerifyBuildingCount() _
                OrElse Not VerifyTimeZoneCount() _
                OrElse Not VerifyKioskProfileCount() Then

            Return True

        Else
            ' This is only a notice: CheckWebUserLimit never changes the result, so too many web
            ' users still returns False here.
            CheckWebUserLimit()
            Return False

        End If

    End Function

    ''' <summary>
    ''' Queries item counts for each finite limit and checks two feature keys. If anything is over,
    ''' it shows one warning and returns False.
    ''' </summary>
    Public Function VerifyLicenseCounts() As Boolean
        Dim objDB As New DataAccessComponent
        Dim dtrLicenseData As DataTableReader
        Dim blnViolationBuildings As Boolean
        Dim blnViolationTimeZones As Boolean
        Dim blnViolationWebProcessTemplate As Boolean
        Dim blnViolationCategoryByCategoryType As Boolean
        Dim blnViolationBuildingSpaces As Boolean
        Dim blnViolationBuildingSpacesCat As Boolean
        Dim blnViolationUsersRoom As Boolean
        Dim Result As Integer

        'Buildings
        If BuildingLimit <> 9999 Then
            ' Each count query is read for a single ItemCount row, and a count above the limit
            ' flags that item.
            dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command32")
            If dtrLicenseData.Read() Then
                Result = dtrLicenseData("ItemCount")
            End If
            dtrLicenseData.Close()

            If Result > BuildingLimit Then
                blnViolationBuildings = True
            End If
        End If

        'TimeZones
        If TimeZoneLimit <> 9999 Then
            dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command33")
            If dtrLicenseData.Read() Then
                Result = dtrLicenseData("ItemCount")
            End If
            dtrLicenseData.Close()

            If Result > TimeZoneLimit Then
                blnViolationTimeZones = True
            End If
        End If

        'WebProcessTemplates
        If WebProcessTemplateLimit <> 9999 Then
            dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command34")
            If dtrLicenseData.Read() Then
                Result = dtrLicenseData("ItemCount")
            End If
            dtrLicenseData.Close()

            If Result > WebProcessTemplateLimit Then
                blnViolationWebProcessTemplate = True
            End If
        End If

        'CategoryByCategoryType
        If CategoryByCategoryTypeLimit <> 9999 Then
            dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command35")
            ' Each row is one category type's count. The first one over the limit flags the
            ' violation and stops reading.
            While dtrLicenseData.Read()
                If dtrLicenseData("ItemCount") > CategoryByCategoryTypeLimit Then
                    blnViolationCategoryByCategoryType = True
                    Exit While
                End If
            End While
            dtrLicenseData.Close()
        End If

		'AreasAndAreaGroups
		If Not LicenseKeys.Contains(LicenseKey.AreasAndAreaGroups) Then
			' Without the key, any row with AreaCount above 0 counts as a violation.
			dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command36")
			While dtrLicenseData.Read()
				If dtrLicenseData("AreaCount") > 0 Then
					blnViolationBuildingSpaces = True
				End If
			End While
			dtrLicenseData.Close()
		End If

		'CategoriesByBuilding
		If Not LicenseKeys.Contains(LicenseKey.CategoriesByBuilding) Then
			' Without the key, any row with CategoryCount above 0 counts as a violation.
			dtrLicenseData = objDB.ExecuteReaderVerified("endpoint_command37")
			While dtrLicenseData.Read()
				If dtrLicenseData("CategoryCount") > 0 Then
					blnViolationBuildingSpacesCat = True
				End If
			End While
			dtrLicenseData.Close()
		End If

		objDB.Dispose()
		objDB = Nothing
		dtrLicenseData = Nothing

		' Feature-key violations take precedence: when one is found, only that message shows and
		' count violations are not reported. For example, with too many buildings and areas
		' defined but no area key, the user sees only the area message.
		If blnViolationBuildingSpaces OrElse blnViolationBuildingSpacesCat OrElse blnViolationUsersRoom Then

			Dim strError As String = String.Empty
            If blnViolationBuildingSpaces Then
                strError = "Areas are defined in TELLERA without a valid license."
            End If
            If blnViolationBuildingSpacesCat Then
                If strError = String.Empty Then
                    strError = "Categories By Building are defined in TELLERA without a valid license."
                Else
                    strError &= vbNewLine & "Categories By Building are defined in TELLERA without a valid license."
                End If
            End If

            If blnViolationUsersRoom Then
                If strError = String.Empty Then
                    strError = "Users with View Only access to Rooms are defined in TELLERA without a valid license."
                Else
                    strError &= vbNewLine & "Users with View Only access to Rooms are defined in TELLERA without a valid license."
                End If
            End If

            MessageBox.Show("Error reading License information." & vbNewLine & strError & vbNewLine & "Please contact our Customer Support Department at 800-555-0100 or email support@vendor.example.", "TELLERA Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            VerifyLicenseCounts = False

        ElseIf blnViolationBuildings OrElse blnViolationTimeZones OrElse blnViolationWebProcessTemplate OrElse blnViolationCategoryByCategoryType Then

            ' Item names are joined with line breaks, one per exceeded limit, in a fixed order.
            Dim strError As String = String.Empty
            If blnViolationBuildings Then
                strError = "Buildings"
            End If
            If blnViolationTimeZones Then
                If strError = String.Empty Then
                    strError = "Time Zones"
                Else
                    strError &= vbNewLine & "Time Zones"
                End If
            End If
            If blnViolationWebProcessTemplate Then
                If strError = String.Empty Then
                    strError = "Web Process Templates"
                Else
                    strError &= vbNewLine & "Web Process Templates"
                End If
            End If
            If blnViolationCategoryByCategoryType Then
                If strError = String.Empty Then
                    strError = "Categories By Category Type"
                Else
                    strError &= vbNewLine & "Categories By Category Type"
                End If
            End If

            MessageBox.Show("Error reading License information. The following items in use exceeds the number of items licensed:" & vbNewLine & vbNewLine & strError & vbNewLine & vbNewLine & "Please contact our Customer Support Department at 800-555-0100 or email support@vendor.example.", "TELLERA Registration", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            VerifyLicenseCounts = False

        Else
            'All License counts were cleared
            VerifyLicenseCounts = True

        End If

    End Function

    Private Function VerifyTimeZoneCount() As Boolean
        ' VerifyBuildingCount records each building's time zone in sBuildingLimit. The distinct
        ' zones recorded over every database are held against the licence, as it does.
        If TimeZoneLimit = 9999 Then Return True

        Dim objDB As New DataAccessComponent
        Dim dtrTimeZones As DataTableReader
        Dim intTimeZoneCount As Integer
        Dim intLimitTimeZoneCount As Integer

        ' The tblBuilding count gives this database's distinct time zones and is only shown in the
        ' dialog; the decision uses the sBuildingLimit count. COUNT(DISTINCT) skips NULL time
        ' zones.
        dtrTimeZones = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM tblBuilding WHERE ID > 0")
        If dtrTimeZones.Read Then
            intTimeZoneCount = DirectCast(dtrTimeZones("TimeZoneCount"), Integer)
        End If
        dtrTimeZones.Close()

        dtrTimeZones = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM sBuildingLimit")
        If dtrTimeZones.Read Then
            intLimitTimeZoneCount = dtrTimeZones("TimeZoneCount")
        End If
        dtrTimeZones.Close()

        objDB.Dispose()
        objDB = Nothing
        dtrTimeZones = Nothing

        ' Example: with a limit of 3, 4 zones in sBuildingLimit and 2 in this database, the dialog
        ' shows 2 with the violation flag False.
        If intLimitTimeZoneCount > TimeZoneLimit Then
            BuildingCountExceeded(intTimeZoneCount, intTimeZoneCount > TimeZoneLimit, True)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Records every local building in sBuildingLimit under this database's name. It then holds the
    ''' total over every database against BuildingLimit, and the distinct time zones against
    ''' TimeZoneLimit.
    ''' </summary>
    Public Function VerifyBuildingCount() As Boolean
        Dim objDB As New DataAccessComponent
        Dim dtrBuildings As DataTableReader
        Dim intBuildingCount As Integer
        Dim intNewBuildings As Integer
        Dim intLimitBuildingCount As Integer
        Dim blnSysLimitUpdated As Boolean
        Dim intTimeZoneCount As Integer
        Dim intLimitTimeZoneCount As Integer
        ' The name keys this database's rows in sBuildingLimit; single quotes are doubled because
        ' the name is embedded in SQL string literals.
        Dim strDatabaseName As String = DataAccessComponent.Database
        If UseAppFacadeUrl() Then
            strDatabaseName = AppFacadeDatabase
        End If
        If strDatabaseName IsNot Nothing Then strDatabaseName = strDatabaseName.Replace("'", "''")

        If BuildingLimit <> 9999 Then

            dtrBuildings = objDB.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM tblBuilding WHERE ID > 0")
            If dtrBuildings.Read Then
                intBuildingCount = DirectCast(dtrBuildings("BuildingCount"), Integer)
            End If
            dtrBuildings.Close()

            dtrBuildings = objDB.ExecuteReader("SELECT COUNT(BuildingID) AS BuildingCount FROM sBuildingLimit WHERE DatabaseName = '" & strDatabaseName.Trim & "'")
            If dtrBuildings.Read Then
                ' New buildings are the local buildings minus the rows recorded for this database.
                ' For example, 12 local and 10 recorded give 2, which triggers the insert below.
                intNewBuildings = intBuildingCount - DirectCast(dtrBuildings("BuildingCount"), Integer)
            End If
            dtrBuildings.Close()

            If TimeZoneLimit <> 9999 Then

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(BL.BuildingID) AS BuildingCount " &
                                        "FROM sBuildingLimit AS BL " &
                                        "INNER JOIN dbo.tblBuilding AS B ON BL.BuildingID = B.ID " &
                                        "WHERE BL.DatabaseName = '" & strDatabaseName.Trim & "' " &
                                        "AND (BL.TimeZoneID IS NULL OR BL.TimeZoneID <> B.TimeZoneID)")
                If dtrBuildings.Read Then
                    blnSysLimitUpdated = True
                End If
                dtrBuildings.Close()

                If blnSysLimitUpdated Then
                    ' Copies each recorded building's current time zone from tblBuilding, so the
                    ' distinct-zone count below reflects buildings that moved between zones.
                    objDB.Execute("UPDATE BL " &
                                    "SET BL.TimeZoneID = B.TimeZoneID " &
                                    "FROM sBuildingLimit AS BL " &
                                    "INNER JOIN dbo.tblBuilding AS B ON BL.BuildingID = B.ID " &
                                    "WHERE BL.DatabaseName = '" & strDatabaseName.Trim & "' " &
                                    "AND (BL.TimeZoneID IS NULL OR BL.TimeZoneID <> B.TimeZoneID)")
                End If
            End If

            If intNewBuildings > 0 Then

                ' The LEFT JOIN with the Is Null test inserts only buildings not yet recorded for
                ' this database, so rerunning adds no duplicates. Rows are never deleted here.
                Dim sqlString = "INSERT INTO sBuildingLimit (DatabaseName, BuildingID, Description, TimeZoneID) " &
                    "SELECT '" & strDatabaseName.Trim & "', tblBuilding.ID, tblBuilding.Description, tblBuilding.TimeZoneID " &
                    "FROM tblBuilding " &
                        "LEFT JOIN sBuildingLimit ON tblBuilding.ID = sBuildingLimit.BuildingID " &
                            "AND sBuildingLimit.DatabaseName = '" & strDatabaseName.Trim & "' " &
                    "WHERE tblBuilding.ID > 0 AND sBuildingLimit.BuildingID Is Null"
                objDB.Execute(sqlString)

            End If

            ' Counts rows for every database, including those just inserted.
            dtrBuildings = objDB.ExecuteReader("SELECT COUNT(BuildingID) AS BuildingCount FROM sBuildingLimit")
            If dtrBuildings.Read Then
                intLimitBuildingCount = DirectCast(dtrBuildings("BuildingCount"), Integer)
            End If
            dtrBuildings.Close()

            ' Example: with a limit of 20, 8 local buildings and 15 recorded from other databases,
            ' the total of 23 exceeds the limit. Because 8 is within it, the dialog shows 8
            ' without the violation flag; with 25 local buildings the flag is set.
            If intLimitBuildingCount > BuildingLimit Then
                If intBuildingCount <= BuildingLimit Then
                    BuildingCountExceeded(intBuildingCount)
                Else
                    BuildingCountExceeded(intBuildingCount, True)
                End If
                ' Returning here skips the time zone check, so a building violation hides any time
                ' zone violation.
                Return False
            End If

            If TimeZoneLimit <> 9999 Then
                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM tblBuilding WHERE ID > 0")
                If dtrBuildings.Read Then
                    intTimeZoneCount = DirectCast(dtrBuildings("TimeZoneCount"), Integer)
                End If
                dtrBuildings.Close()

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM sBuildingLimit")
                If dtrBuildings.Read Then
                    intLimitTimeZoneCount = dtrBuildings("TimeZoneCount")
                End If
                dtrBuildings.Close()

                ' The time zone limit is not enforced when OBBEVODomain is set.
                If intLimitTimeZoneCount > TimeZoneLimit AndAlso Not TELLERA.Common.DataAccessComponent.OBBEVODomain Then
                    If intTimeZoneCount <= TimeZoneLimit Then
                        BuildingCountExceeded(intTimeZoneCount, False, True)
                    Else
                        BuildingCountExceeded(intTimeZoneCount, True, True)
                    End If
                    Return False
                End If
            End If

        Else

            ' Buildings are unlimited here, yet they are still recorded when time zones are
            ' limited, because the time zone count reads sBuildingLimit.
            If TimeZoneLimit <> 9999 Then

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(BL.BuildingID) AS BuildingCount " &
                                        "FROM sBuildingLimit AS BL " &
                                        "INNER JOIN dbo.tblBuilding AS B ON BL.BuildingID = B.ID " &
                                        "WHERE BL.DatabaseName = '" & strDatabaseName.Trim & "' " &
                                        "AND (BL.TimeZoneID IS NULL OR BL.TimeZoneID <> B.TimeZoneID)")
                If dtrBuildings.Read Then
                    blnSysLimitUpdated = True
                End If
                dtrBuildings.Close()

                If blnSysLimitUpdated Then
                    objDB.Execute("UPDATE BL " &
                                            "SET BL.TimeZoneID = B.TimeZoneID " &
                                            "FROM sBuildingLimit AS BL " &
                                            "INNER JOIN dbo.tblBuilding AS B ON BL.BuildingID = B.ID " &
                                            "WHERE BL.DatabaseName = '" & strDatabaseName.Trim & "' " &
                                            "AND (BL.TimeZoneID IS NULL OR BL.TimeZoneID <> B.TimeZoneID)")
                End If

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM tblBuilding WHERE ID > 0")
                If dtrBuildings.Read Then
                    intBuildingCount = DirectCast(dtrBuildings("BuildingCount"), Integer)
                End If
                dtrBuildings.Close()

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(BuildingID) AS BuildingCount FROM sBuildingLimit WHERE DatabaseName = '" & strDatabaseName.Trim & "'")
                If dtrBuildings.Read Then
                    intNewBuildings = intBuildingCount - DirectCast(dtrBuildings("BuildingCount"), Integer)
                End If
                dtrBuildings.Close()

                If intNewBuildings > 0 Then

                    Dim sqlString = "INSERT INTO sBuildingLimit (DatabaseName, BuildingID, Description, TimeZoneID) " &
                        "SELECT '" & strDatabaseName.Trim & "', tblBuilding.ID, tblBuilding.Description, tblBuilding.TimeZoneID " &
                        "FROM tblBuilding " &
                            "LEFT JOIN sBuildingLimit ON tblBuilding.ID = sBuildingLimit.BuildingID " &
                                "AND sBuildingLimit.DatabaseName = '" & strDatabaseName.Trim & "' " &
                        "WHERE tblBuilding.ID > 0 AND sBuildingLimit.BuildingID Is Null"
                    objDB.Execute(sqlString)

                End If

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM tblBuilding WHERE ID > 0")
                If dtrBuildings.Read Then
                    intTimeZoneCount = DirectCast(dtrBuildings("TimeZoneCount"), Integer)
                End If
                dtrBuildings.Close()

                dtrBuildings = objDB.ExecuteReader("SELECT COUNT(DISTINCT TimeZoneID) AS TimeZoneCount FROM sBuildingLimit")
                If dtrBuildings.Read Then
                    intLimitTimeZoneCount = dtrBuildings("TimeZoneCount")
                End If
                dtrBuildings.Close()

                ' Same decision as in the limited-building branch above.
                If intLimitTimeZoneCount > TimeZoneLimit AndAlso Not TELLERA.Common.DataAccessComponent.OBBEVODomain Then
                    If intTimeZoneCount <= TimeZoneLimit Then
                        BuildingCountExceeded(intTimeZoneCount, False, True)
                    Else
                        BuildingCountExceeded(intTimeZoneCount, True, True)
                    End If
                    Return False
                End If
            End If
        End If

        objDB.Dispose()
        objDB = Nothing
        dtrBuildings = Nothing

        Return True

    End Function

    ''' <summary>
    ''' Runs only when the licence holds the Kiosk key and KioskProfileLimit is finite; otherwise it
    ''' returns True without any query. Profiles are recorded per database in sKioskProfileLimit the
    ''' same way buildings are.
    ''' </summary>
    Public Function VerifyKioskProfileCount() As Boolean
        Dim objDB As New DataAccessComponent
        Dim dtrProfiles As DataTableReader
        Dim intProfileCount As Integer
        Dim intNewProfiles As Integer
        Dim intLimitProfileCount As Integer
        Dim strDatabaseName As String = DataAccessComponent.Database
        If UseAppFacadeUrl() Then
            strDatabaseName = AppFacadeDatabase
        End If
        If strDatabaseName IsNot Nothing Then strDatabaseName = strDatabaseName.Replace("'", "''")

        If LicenseKeys.Contains(LicenseKey.Kiosk) Then
            If KioskProfileLimit <> 9999 Then

                dtrProfiles = objDB.ExecuteReader("SELECT COUNT(ID) AS KioskProfileCount FROM tblWebKioskProfile WHERE ID > 0")
                If dtrProfiles.Read Then
                    intProfileCount = DirectCast(dtrProfiles("KioskProfileCount"), Integer)
                End If
                dtrProfiles.Close()

                ' The local count minus the rows recorded for this database gives the number of
                ' profiles to insert.
                dtrProfiles = objDB.ExecuteReader("SELECT COUNT(KioskProfileID) AS KioskProfileCount FROM sKioskProfileLimit WHERE DatabaseName = '" & strDatabaseName.Trim & "'")
                If dtrProfiles.Read Then
                    intNewProfiles = intProfileCount - DirectCast(dtrProfiles("KioskProfileCount"), Integer)
                End If
                dtrProfiles.Close()

                If intNewProfiles > 0 Then

                    Dim sqlString As String = "INSERT INTO sKioskProfileLimit (DatabaseName, KioskProfileID, Description) " &
                        "SELECT '" & strDatabaseName.Trim & "', tblWebKioskProfile.ID, tblWebKioskProfile.Description " &
                        "FROM tblWebKioskProfile " &
                            "LEFT JOIN sKioskProfileLimit ON tblWebKioskProfile.ID = sKioskProfileLimit.KioskProfileID " &
                                "AND sKioskProfileLimit.DatabaseName = '" & strDatabaseName.Trim & "' " &
                        "WHERE tblWebKioskProfile.ID > 0 AND sKioskProfileLimit.KioskProfileID Is Null"
                    objDB.Execute(sqlString)

                    dtrProfiles = objDB.ExecuteReader("SELECT COUNT(KioskProfileID) AS KioskProfileCount FROM sKioskProfileLimit")
                    If dtrProfiles.Read Then
                        intLimitProfileCount = DirectCast(dtrProfiles("KioskProfileCount"), Integer)
                    End If
                    dtrProfiles.Close()

                    ' The total over every database decides. The dialog gets the local count and
                    ' flags a violation when the local count alone exceeds the limit.
                    If intLimitProfileCount > KioskProfileLimit Then
                        If intProfileCount <= KioskProfileLimit Then
                            KioskProfileCountExceeded(intProfileCount)
                        Else
                            KioskProfileCountExceeded(intProfileCount, True)
                        End If
                        Return False
                    Else
                        Return True
                    End If

                Else

                    ' With nothing new to record, the dialog shows the total recorded count and
                    ' never the violation flag.
                    dtrProfiles = objDB.ExecuteReader("SELECT COUNT(KioskProfileID) AS KioskProfileCount FROM sKioskProfileLimit")
                    If dtrProfiles.Read Then
                        intLimitProfileCount = DirectCast(dtrProfiles("KioskProfileCount"), Integer)
                    End If
                    dtrProfiles.Close()

                    If intLimitProfileCount > KioskProfileLimit Then
                        KioskProfileCountExceeded(intLimitProfileCount)
                        Return False
                    End If

                End If

            End If
        End If

        objDB.Dispose()
        objDB = Nothing
        dtrProfiles = Nothing

        Return True
    End Function

    ''' <summary>
    ''' The overloads default the violation and time zone flags to False.
    ''' </summary>
    Private Sub BuildingCountExceeded(ByVal intBuildingCount As Integer)
        BuildingCountExceeded(intBuildingCount, False)
    End Sub

    Private Sub BuildingCountExceeded(ByVal intBuildingCount As Integer, ByVal blnViolation As Boolean)
        BuildingCountExceeded(intBuildingCount, blnViolation, False)
    End Sub

    ''' <summary>
    ''' Sets Quit before the modal dialog, so every caller that gets False from a building or time
    ''' zone check also sees Quit as True.
    ''' </summary>
    Private Sub BuildingCountExceeded(ByVal intBuildingCount As Integer, ByVal blnViolation As Boolean, ByVal blnTimeZoneViolation As Boolean)

        Dim frm As New frmItemLimitExceeded

        blnQuit = True

        frm.Mode = frmItemLimitExceeded.LimitMode.Building
        frm.ActualCount = intBuildingCount
        ' In time zone mode the count passed in is a time zone count, so the licensed figure shown
        ' is TimeZoneLimit.
        If blnTimeZoneViolation Then
            frm.LicensedCount = TimeZoneLimit
        Else
            frm.LicensedCount = BuildingLimit
        End If
        frm.Violation = blnViolation
        frm.TimeZoneViolation = blnTimeZoneViolation

        frm.ShowDialog()
        frm.Dispose()
        frm = Nothing

    End Sub

    Private Sub KioskProfileCountExceeded(ByVal intProfileCount As Integer)
        KioskProfileCountExceeded(intProfileCount, False)
    End Sub

    ''' <summary>
    ''' Works like BuildingCountExceeded but for kiosk profiles, with no time zone mode; it also
    ''' sets Quit before showing the dialog.
    ''' </summary>
    Private Sub KioskProfileCountExceeded(ByVal intProfileCount As Integer, ByVal blnViolation As Boolean)

        Dim frm As New frmItemLimitExceeded

        blnQuit = True

        frm.Mode = frmItemLimitExceeded.LimitMode.KioskProfile
        frm.ActualCount = intProfileCount
        frm.LicensedCount = KioskProfileLimit
        frm.Violation = blnViolation

        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Public Function VerifyUserCount() As Boolean
        ' The gate reads TELLERASettings.UserLimit, but the comparison uses this object's
        ' UserLimit.
        If TELLERASettings.UserLimit < 9999 AndAlso UserCount() > UserLimit Then
            ' Admins may open the active users form repeatedly. The count is re-queried after each
            ' close, and the loop ends once it is within UserLimit. Cancel sets Quit and returns
            ' False.
            If TELLERAUser.Type = UserType.Admin Then
                If MessageBox.Show("The user count has been exceeded. Do you wish to view Active Users?", "User Count Exceeded", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    While UserCount() > UserLimit
                        Dim frm As New frmActiveUsers
                        If frm.ShowDialog(BaseForm) = DialogResult.Cancel Then
                            blnQuit = True
                            frm.Dispose()
                            frm = Nothing
                            Return False
                        Else
                            frm.Dispose()
                            frm = Nothing
                        End If
                    End While
                Else
                    ' Declining returns False without setting Quit, as the non-admin path also
                    ' does.
                    Return False
                End If
            Else
                MessageBox.Show("The user count has been exceeded. Please try again later.", "User Count Exceeded", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Counts the rows in sTask and adds one for this session when its TaskID is not among them.
    ''' For example, 5 rows without it give 6, and 5 rows with it give 5.
    ''' </summary>
    Private Function UserCount() As Integer
        Dim objDB As New DataAccessComponent
        Dim dtrActiveUsers As DataTableReader
        Dim intUserCount As Integer
        Dim blnCurrentUser As Boolean

        dtrActiveUsers = objDB.ExecuteReader("SELECT ID FROM sTask")
        While dtrActiveUsers.Read
            intUserCount += 1
            If dtrActiveUsers("ID") = TaskID Then
                blnCurrentUser = True
            End If
        End While
        dtrActiveUsers.Close()

        If Not blnCurrentUser Then
            intUserCount += 1
        End If

        objDB.Dispose()
        objDB = Nothing
        dtrActiveUsers = Nothing

        Return intUserCount
    End Function

    ''' <summary>
    ''' Only warns: it returns nothing and never sets Quit. Over the limit it shows one notice.
    ''' Otherwise it warns when the unused share of the limit is at or below a percentage read from
    ''' endpoint_command28.
    ''' </summary>
    Public Sub CheckWebUserLimit()
        Dim intWebUserCount As Integer
        Dim dtrLicenseData As DataTableReader
        Dim intQualifiedWarning As Integer

        If WebUserLimit <> 9999999 Then

            intWebUserCount = TELLERA.Common.Functions.GetWebUserCount()

            If intWebUserCount > WebUserLimit Then
                MessageBox.Show("The number of Everyday Users defined exceeds the number of Everyday Users licensed.", "License Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                dtrLicenseData = New DataAccessComponent().ExecuteReaderVerified("endpoint_command28")
                If dtrLicenseData.Read Then
                    intQualifiedWarning = dtrLicenseData("Number")
                End If
                dtrLicenseData.Close()

                ' Example: with a limit of 200 and 185 users, 100 - 92.5 = 7.5, so a threshold of
                ' 10 warns and the message shows 10%. The / operator does floating division. 'p0'
                ' formatting may put a space before %, which Replace removes. A threshold of 0, or
                ' no row, turns the warning off.
                If intQualifiedWarning > 0 AndAlso (100 - (intWebUserCount / WebUserLimit * 100)) <= intQualifiedWarning Then
                    MessageBox.Show("The number of active Everyday Users defined (" & intWebUserCount & ") is within " & Format(intQualifiedWarning / 100, "p0").Replace(" ", String.Empty) & " of the number of Everyday Users licensed (" & WebUserLimit & "). TELLERA Web Application will be shut down once you reach your license limit.", "License Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Date.MinValue means no expiry and passes. The licence passes while ExpirationDate is later
    ''' than the value GetTodayOffSet returns, and an ExpirationDate equal to that value fails as
    ''' expired. For example, 3 days left shows 'License will expire in 3 days.', and any count up
    ''' to 10 warns.
    ''' </summary>
    Public Function ValidateExpirationDate() As Boolean
        If ExpirationDate <> Date.MinValue Then
            If ExpirationDate > TELLERA.Common.Functions.GetTodayOffSet() Then

                Dim intDaysLeft As Integer = DateDiff(DateInterval.Day, TELLERA.Common.Functions.GetTodayOffSet(), ExpirationDate)
                If intDaysLeft <= 10 Then
                    MessageBox.Show("License will expire in " & intDaysLeft & " days.", "License Notification", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return True
            Else
                MessageBox.Show("Your license has expired. Please contact Sales at 800-555-0199 (press 0) or email sales@vendor.example.", "TELLERA Registration", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        Else
            Return True
        End If
    End Function

#End Region

#Region "Create Registration"

    ''' <summary>
    ''' Saves LicenseData under intLicenseID, but only when it is non-empty and ExceedsRegistration
    ''' finds nothing over, so the checks and their dialogs always run before any save.
    ''' </summary>
    Sub CreateRegistration()

        Try
            blnValidRegistration = False
            If LicenseData <> Nothing AndAlso LicenseData <> String.Empty AndAlso Not ExceedsRegistration() Then
                Dim db As New DataAccessComponent

                Dim Result As Integer
                ' NewRegistration, set when ReadRegistration found no stored licence, picks
                ' endpoint_command26; otherwise endpoint_command25 is used.
                If Not blnNewRegistration Then
                    Result = db.ExecuteVerified("endpoint_command25",
                                                New System.Data.SqlClient.SqlParameter("@LicenseData", Me.LicenseData),
                                                New System.Data.SqlClient.SqlParameter("@LicenseID", intLicenseID))
                Else
                    Result = db.ExecuteVerified("endpoint_command26",
                                                New System.Data.SqlClient.SqlParameter("@LicenseData", Me.LicenseData),
                                                New System.Data.SqlClient.SqlParameter("@LicenseID", intLicenseID))
                End If
                ' The Integer result is read as a Boolean, so any non-zero value counts as success
                ' and 0 leaves the flag False.
                If Result Then
                    ' The extra command runs only for licences holding the MultiCampus key, after
                    ' the licence is saved.
                    If Me.LicenseKeys.Contains(LicenseKey.MultiCampus) Then
                        db.ExecuteVerified("endpoint_command27")
                    End If
                    blnValidRegistration = True
                End If


                db.Dispose()
                db = Nothing
            End If
        Catch ex As Exception
            ' Any failure is shown to the user rather than thrown, and the valid flag stays False.
            MessageBox.Show(ex.Message, "Registration")
        End Try

    End Sub

#End Region


End Class
