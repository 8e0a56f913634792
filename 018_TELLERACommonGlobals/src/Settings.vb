' Holds the program-wide settings as auto-properties and fills most of them from tblRegistry by
' reflection. The parameterless Load opens a DataAccessComponent, runs RegistrySQL and hands the
' reader to the private Load. That method renames a few keys through dicKeySettings and finds the
' public property whose name matches KeyValue, ignoring case. It sets that property with the value
' RegistryValue picks from the Number, Text or Memo column. Keys with no writable property, and
' properties listed in astrRegistrationValues, are skipped, so registry rows cannot override them.
' The parameterless Load then builds ReservationWizardRequiredFields, which Dispose releases.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Reflection
Imports TELLERA.Common

''' <summary>
''' The program-wide settings (Variables.TELLERASettings). The registration fills the licence values
''' (CompanyName, Edition, LogoCode, limits, LicenseKeys); Load reads the rest from the database's
''' tblRegistry, where each row's KeyValue names a property and Number, Text or Memo holds its
''' value.
''' </summary>
Public Class Settings
    Implements IDisposable

    ''' <summary>
    ''' String settings start as String.Empty, so a key with no tblRegistry row reads as an empty
    ''' string rather than Nothing. Integer, Boolean, Color and enum settings keep their type's
    ''' default (0, False, Color.Empty, the zero member) until a row sets them.
    ''' </summary>
    Public Property AIUDays As String = String.Empty
    Public Property AIUDaysOfWeek As Integer
    Public Property AcademicUnitTitlePlural As String = String.Empty
    Public Property AcademicUnitTitleSingular As String = String.Empty
    Public Property ActiveWebUsers As Boolean
    Public Property AddressFormatDefaultToInternational As Boolean
    Public Property AllowAddToPersonalCalendar As Boolean
    Public Property AllowExternalReferenceChange As Boolean
    Public Property AllowNotificationDeletions As Boolean
    Public Property AreaTitlePlural As String = String.Empty
    Public Property AreaTitleSingular As String = String.Empty
    Public Property AutoAdjustServiceOrderTimes As Boolean
    Public Property AutoFillGroupFields As Boolean
    Public Property BillingReferenceTitlePlural As String = String.Empty
    Public Property BillingReferenceTitleSingular As String = String.Empty
    Public Property BillingReferenceValidation As Integer
    Public Property BillingReferencesDefined As Boolean
    ''' <summary>
    ''' Colour settings are read from the Number column as an ARGB integer, through RegistryValue.
    ''' </summary>
    Public Property BookBuildingClosedColor As Color
    Public Property BookHolidayColor As Color
    Public Property BookWeekendColor As Color
    Public Property BookingLockDays As Integer
    Public Property BuildingLimit As Integer
    Public Property BuildingTitlePlural As String = String.Empty
    Public Property BuildingTitleSingular As String = String.Empty
    Public Property CalendarInquiryPrintFormat As Integer
    Public Property CampusAllowCrossDomainCrossListings As Boolean
    Public Property CampusAutoSyncProcessCancellations As Boolean
    Public Property CampusAutoSyncProcessNewCoursesUnassigned As Boolean
    Public Property CampusAutoSyncProcessRoomCapacityViolations As Boolean
    Public Property CampusAutoSyncUserID As Integer
    Public Property CampusDefaultCancelReasonID As Integer
    Public Property CampusDefaultEventTypeID As Integer
    Public Property CampusDefaultGroupID As Integer
    Public Property CampusDefaultGroupName As String = String.Empty
    Public Property CampusDefaultReservationSourceID As Integer
    Public Property CampusDefaultSetupTypeID As Integer
    Public Property CampusFirstDayOfWeek As Integer
    Public Property CampusFridayLabel As String = String.Empty
    Public Property CampusLocationDisplay As Integer
    Public Property CampusLockUnitRooms As Boolean
    Public Property CampusManualPublish As Boolean
    Public Property CampusMondayLabel As String = String.Empty
    Public Property CampusSaturdayLabel As String = String.Empty
    Public Property CampusSundayLabel As String = String.Empty
    Public Property CampusSyncAcademicUnits As Boolean
    Public Property CampusSyncNoStartEndTimes As Boolean
    Public Property CampusThursdayLabel As String = String.Empty
    Public Property CampusTuesdayLabel As String = String.Empty
    Public Property CampusWebServiceURL As String = String.Empty
    Public Property CampusWednesdayLabel As String = String.Empty
    Public Property CascadeBookingLock As Boolean
    Public Property CategoryByCategoryTypeLimit As Integer
    Public Property CategoryShowExternalService As Boolean
    Public Property CheckNumberTitle As String = String.Empty
    Public Property CheckResourceInventory As Boolean
    Public Property CompanyAddress1 As String = String.Empty
    Public Property CompanyAddress2 As String = String.Empty
    Public Property CompanyAddress3 As String = String.Empty
    Public Property CompanyAddress4 As String = String.Empty
    Public Property CompanyName As String = String.Empty
    Public Property ConfirmationGrandTotalTitle As String = String.Empty
    Public Property ConfirmationSubTotalTitle As String = String.Empty
    Public Property ConfirmationSummaryRoomDescriptionFormat As Integer
    Public Property CurrencySymbol As String = String.Empty
    Public Property CurrencyTrailingSymbol As Boolean
    Public Property DPISettings As Integer
    Public Property DashboardTimerInterval As Integer
    Public Property DefaultCountry As String = String.Empty
    Public Property DefaultEventCoordinator As Boolean
    Public Property DefaultGroupRatePlanID As Integer
    Public Property DefaultPhone1Label As String = String.Empty
    Public Property DefaultPhone2Label As String = String.Empty
    Public Property DefaultRequireContact As Boolean
    Public Property DefaultRoundingMethod As Integer
    Public Property DefaultServiceOrderTimesAndCount As Integer
    Public Property DisableOnlineHelp As Boolean
    Public Property DoNotAllowRecoveryConsole As Boolean
    Public Property DomainTitlePlural As String = String.Empty
    Public Property DomainTitleSingular As String = String.Empty
    Public Property Edition As String = String.Empty
    Public Property EmailMode As Integer
    Public Property EmailSubjectLine As String = String.Empty
    Public Property EventCoordinatorTitle As String = String.Empty
    Public Property ExchangeRoomSyncLimit As Integer
    Public Property ExternalReferenceTitle As String = String.Empty
    Public Property FirstContactTitle As String = String.Empty
    Public Property FloorPlanFilterIndex As Integer
    Public Property FloorPlanImageFileLocation As String = String.Empty
    Public Property FutureBookingWarning As Integer
    Public Property GroupBadStatusTitle As String = String.Empty
    Public Property GroupNotificationsDateFormat As Integer
    Public Property GroupOKStatusTitle As String = String.Empty
    Public Property GroupTitlePlural As String = String.Empty
    Public Property GroupTitleSingular As String = String.Empty
    Public Property GroupWarningStatusTitle As String = String.Empty
    Public Property HelpProviderNamespace As String = String.Empty
    Public Property IAAccessOnly As Boolean
    Public Property IncludeCateringDetailsOnSetupWorksheet As Boolean
    Public Property InvoiceDueDays As Integer
    Public Property KeepVideoConferenceBookingsTogether As Boolean
    Public Property KioskProfileLimit As Integer
    Public Property LDAPCN As String = String.Empty
    Public Property LDAPCertificatePath As String = String.Empty
    Public Property LDAPContactQuery As String = String.Empty
    Public Property LDAPContactQueryUseAfterSpace As Boolean
    Public Property LDAPGroupQuery As String = String.Empty
    Public Property LDAPIgnoreDesktopDomain As Boolean
    Public Property LDAPMail As String = String.Empty
    Public Property LDAPName As String = String.Empty
    Public Property LDAPNotConnecting As Boolean
    Public Property LDAPOBJECTGUID As String = String.Empty
    Public Property LDAPProtocolSearchRoot As String = String.Empty
    Public Property LDAPProtocolUserSearchFilter As String = String.Empty
    Public Property LDAPProtocolVersion As Integer
    Public Property LDAPRoot As String = String.Empty
    Public Property LDAPServerTimeLimit As Integer
    Public Property LDAPSizeLimit As Integer
    Public Property LDAPTemplatesExist As Boolean
    Public Property LDAPUseAD As Boolean
    Public Property LDAPUseAdvancedCommOptions As Boolean
    Public Property LDAPUseSSL As Boolean
    Public Property LDAP_Authenticate As Boolean
    Public Property LDAP_AuthenticationType As Integer
    Public Property LDAP_LDAPDomainAndUser As String = String.Empty
    Public Property LDAP_LDAPPassword As String = String.Empty
    Public Property LDAP_ProtocolAuthenticationType As Integer
    Public Property LDAP_UseForTemplateAssignment As Boolean
    ''' <summary>
    ''' Starts as an empty list. It appears in astrRegistrationValues and RegistryValue has no
    ''' branch for a List, so Load never changes it; only the registration fills it.
    ''' </summary>
    Public Property LicenseKeys As List(Of LicenseEnums.LicenseKey) = New List(Of LicenseEnums.LicenseKey)
    Public Property LinkWebUsersToGroups As Boolean
    Public Property LockOccurringReservation As Boolean
    ''' <summary>
    ''' Listed in astrRegistrationValues, so a tblRegistry row with this key is skipped even though
    ''' RegistryValue could convert an enum.
    ''' </summary>
    Public Property LogoCode As LicenseEnums.LogoCode
    Public Property LotusNotesInstalled As Boolean
    Public Property MaxEventNameLength As Integer
    Public Property MobileRequire2FA As Boolean
    Public Property MultipleTimeZones As Boolean
    Public Property NetworkIDLoginIgnoreDesktopDomain As Boolean
    Public Property OutlookVersion As Integer
    Public Property PAMAllowCriticalBookingChanges As Boolean
    Public Property PAMCallingPassword As String = String.Empty
    Public Property PAMCallingUser As String = String.Empty
    Public Property PAMExchangePassword As String = String.Empty
    Public Property PAMExchangeUser As String = String.Empty
    Public Property PAMServiceAuthenticationType As Integer
    Public Property PAMWebServiceURL As String = String.Empty
    Public Property PONumberTitle As String = String.Empty
    Public Property PONumberTitlePlural As String = String.Empty
    Public Property PONumberValidation As Integer
    Public Property PONumbersDefined As Boolean
    Public Property PaymentTypeTitlePlural As String = String.Empty
    Public Property PaymentTypeTitleSingular As String = String.Empty
    Public Property PhoneFaxLabels As String = String.Empty
    Public Property PlatformServicesDesktopSecretKey As String = String.Empty
    Public Property PlatformURL As String = String.Empty
    Public Property RatePlanRequired As Boolean
    ''' <summary>
    ''' Set only by the parameterless Load; after Load(cnn) it stays Nothing unless set before.
    ''' Dispose releases it.
    ''' </summary>
    Public Property ReservationWizardRequiredFields As DataView
    Public Property RoomDisplay As Integer
    Public Property RoomSizeTitle As String = String.Empty
    Public Property RoomTitlePlural As String = String.Empty
    Public Property RoomTitleSingular As String = String.Empty
    Public Property SISTitle As String = String.Empty
    Public Property SMTPMode As Integer
    Public Property SMTPPassword As String = String.Empty
    Public Property SMTPSaveEmailAttachments As Boolean
    Public Property SMTPSecurityProtocol As Integer
    Public Property SMTPServer As String = String.Empty
    Public Property SMTPServerPort As Integer
    Public Property SMTPUseSSL As Boolean
    Public Property SMTPUserName As String = String.Empty
    Public Property SODAttendeeAttended As String = String.Empty
    Public Property SODAttendeeCompanyName As String = String.Empty
    Public Property SODAttendeeEmailAddress As String = String.Empty
    Public Property SODAttendeeName As String = String.Empty
    Public Property SODAttendeeNotes As String = String.Empty
    Public Property SODAttendeePhone As String = String.Empty
    Public Property SODAttendeeVisitor As String = String.Empty
    Public Property SalesCategoryTitlePlural As String = String.Empty
    Public Property SalesCategoryTitleSingular As String = String.Empty
    Public Property SalespersonTitle As String = String.Empty
    Public Property SecondContactTitle As String = String.Empty
    Public Property ServerFirstDayOfWeek As Integer
    Public Property ServerTimeZoneOffsetMinutes As Integer
    Public Property ServiceOrderEndTimeIfNone As Integer
    Public Property ServiceOrderFormsIncludeActivities As Boolean
    Public Property ServiceOrderNotesCategoryID As Integer
    Public Property ShowGroupAccount As Boolean
    Public Property SingleCurrency As Boolean
    Public Property SingleTimeZoneID As Integer
    Public Property SubjectTitlePlural As String = String.Empty
    Public Property SubjectTitleSingular As String = String.Empty
    Public Property TimeZoneLimit As Integer
    Public Property UpdateBillingInfoOnGroupChange As Boolean
    Public Property UseBillingReferenceAllocation As Boolean
    Public Property UseCalendarStyles As Boolean
    Public Property UseEmail As Boolean
    Public Property UsePONumberAllocation As Boolean
    Public Property UseResourceSelector As Boolean
    Public Property UserLimit As Integer
    Public Property VEMSLocationFormat As Integer
    Public Property ValidateBuildingHoursOnEventTime As Boolean
    Public Property VirtualURL As String = String.Empty
    Public Property VirtualWebLinkHyperlinkText As String = String.Empty
    Public Property WebProcessTemplateLimit As Integer
    Public Property WebUserLimit As Integer

    ''' <summary>
    ''' Registry values are applied first and the required-field view is built afterwards, so a
    ''' failure while reading rows throws before the view is replaced.
    ''' </summary>
    Public Sub Load()
        ' The private Load closes the reader. The Finally disposes the component even when a row
        ' fails to convert and the exception propagates.
        Dim dac As New DataAccessComponent
        Try
            Load(dac.ExecuteReader(RegistrySQL))
        Finally
            dac.Dispose()
        End Try
        ' The reservation fields the wizard must have filled: those marked Selected.
        Dim dvwFields As DataView = List.ReservationRequiredFields()
        ' Keeps only the fields whose Selected column is non-zero.
        dvwFields.RowFilter = "Selected <> 0"
        ' ToTable copies just the rows that pass the filter into a new table, so the stored view
        ' does not follow later changes to the list's own view or filter.
        ReservationWizardRequiredFields = New DataView(dvwFields.ToTable())
    End Sub

    ''' <summary>
    ''' Runs the same query on a connection the caller supplies.
    ''' </summary>
    Public Sub Load(ByVal cnn As SqlConnection)
        Dim dac As New DataAccessComponent
        ' Unlike the parameterless Load, this overload does not rebuild
        ' ReservationWizardRequiredFields.
        Load(dac.ExecuteReader(cnn, RegistrySQL))
    End Sub

    ''' <summary>The values the registration sets; the database's tblRegistry never overrides them.</summary>
    Private Shared ReadOnly astrRegistrationValues() As String = {"CompanyName", "Edition", "LogoCode", "UserLimit", "BuildingLimit", "TimeZoneLimit", "CategoryByCategoryTypeLimit", "WebProcessTemplateLimit", "WebUserLimit", "KioskProfileLimit", "ExchangeRoomSyncLimit", "LicenseKeys"}

    ''' <summary>The keys that the parameter editors save under another name than the setting the code reads.</summary>
    Private Shared ReadOnly dicKeySettings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"AllowExRefChg", "AllowExternalReferenceChange"}, {"UpdateBillingInfoOnGroupChg", "UpdateBillingInfoOnGroupChange"},
        {"BillingReferenceTitle", "BillingReferenceTitleSingular"}, {"BookingLock", "BookingLockDays"},
        {"DefaultSOTimeandCount", "DefaultServiceOrderTimesAndCount"}, {"SOFormsNoteCategoryID", "ServiceOrderNotesCategoryID"},
        {"BillBySOCtl", "ServiceOrderEndTimeIfNone"}}

    ''' <summary>
    ''' Every row of tblRegistry is read; rows whose KeyValue names no setting are dropped one by
    ''' one in the loop.
    ''' </summary>
    Private Const RegistrySQL As String = "SELECT KeyValue, Number, Text, Memo FROM dbo.tblRegistry"

    ''' <summary>Sets each property named by a row's KeyValue from the column that suits its type.</summary>
    Private Sub Load(ByVal rdr As DataTableReader)
        ' The Finally closes the reader even when a conversion throws part way through. Properties
        ' set before the failing row keep their new values.
        Try
            While rdr.Read()
                ' KeyValue is the setting's name as saved, possibly under an older name.
                Dim strKey As String = CStr(rdr("KeyValue"))
                ' The dictionary ignores case. For example, a row keyed bookinglock is renamed
                ' BookingLockDays before the property lookup.
                If dicKeySettings.ContainsKey(strKey) Then strKey = dicKeySettings(strKey)
                ' The lookup ignores case as well, so KeyValue need not match the property's
                ' capitalisation.
                Dim prp As PropertyInfo = GetType(Settings).GetProperty(strKey, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                ' prp.Name carries the declared capitalisation, so the case-sensitive Contains
                ' test still catches a registration key saved in other case. Keys with no
                ' property, or a property without a setter, are skipped silently.
                If prp Is Nothing OrElse Not prp.CanWrite OrElse astrRegistrationValues.Contains(prp.Name) Then Continue While
                ' RegistryValue picks the column that suits the property's type.
                Dim objValue As Object = RegistryValue(prp.PropertyType, rdr("Number"), rdr("Text"), rdr("Memo"))
                ' Nothing leaves the property unchanged. That happens when Number is NULL for a
                ' non-string property, or when the type has no branch (DataView, List).
                If objValue IsNot Nothing Then prp.SetValue(Me, objValue, Nothing)
            End While
        Finally
            ' Closing the reader here is the only cleanup this method does; the caller owns the
            ' data access component.
            rdr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The value of a tblRegistry row for a property of the given type: numbers, flags, enums and
    ''' colours (as ARGB) from Number, text from Text, or from Memo where Text is empty.
    ''' </summary>
    Public Shared Function RegistryValue(ByVal typ As Type, ByVal objNumber As Object, ByVal objText As Object, ByVal objMemo As Object) As Object
        ' Strings never return Nothing: a NULL Text and a NULL Memo both give an empty string.
        If typ Is GetType(String) Then
            Dim strText As String = If(IsDBNull(objText) OrElse objText Is Nothing, String.Empty, CStr(objText))
            ' Memo is consulted only when Text is NULL or empty. For example, Text NULL and Memo
            ' "abc" give "abc", while Text "x" wins over any Memo.
            If strText = String.Empty AndAlso Not IsDBNull(objMemo) AndAlso objMemo IsNot Nothing Then strText = CStr(objMemo)
            Return strText
        End If
        ' For every non-string type, a NULL Number means no value, and the caller then leaves the
        ' property as it was.
        If IsDBNull(objNumber) OrElse objNumber Is Nothing Then Return Nothing
        ' Any non-zero number counts as True. Going through CDbl means 1, -1 and 0.5 all give
        ' True, and only 0 gives False.
        If typ Is GetType(Boolean) Then Return CDbl(objNumber) <> 0
        ' CInt rounds a fractional Number to the nearest integer, halves to even: 2.5 gives 2 and
        ' 3.5 gives 4. Values outside the Integer range throw OverflowException, and the private
        ' Load then stops.
        If typ Is GetType(Integer) Then Return CInt(objNumber)
        ' FromArgb takes alpha from the top byte. A stored 255 therefore gives a fully transparent
        ' blue, and an opaque colour needs the alpha bits set in the number.
        If typ Is GetType(Color) Then Return Color.FromArgb(CInt(objNumber))
        ' Enum.ToObject accepts numbers that match no defined member and returns them as that enum
        ' type.
        If typ.IsEnum Then Return [Enum].ToObject(typ, CInt(objNumber))
        ' Types with no branch above give Nothing, so such properties cannot be set from
        ' tblRegistry.
        Return Nothing
    End Function

    ''' <summary>The online help address (HelpProviderNamespace) with the product named.</summary>
    Public Function GenerateKnowledgeBaseLink(ByVal strProduct As String) As String
        ' The product name is percent-encoded before it is appended. For example, Room Wizard
        ' becomes Room%20Wizard.
        Return HelpProviderNamespace & "?product=" & Uri.EscapeDataString(strProduct)
    End Function

    ''' <summary>
    ''' Only the required-field view is released; the settings themselves hold nothing else that
    ''' needs disposing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If ReservationWizardRequiredFields IsNot Nothing Then ReservationWizardRequiredFields.Dispose()
    End Sub

End Class
