Public Class LicenseEnums

#Region " LicenseKey "

  Public Enum LicenseKey

    TELLERABase
    VirtualTELLERA ' no longer have access to VirtualTELLERA site, TELLERABase license converted to empty.
    VirtualRequestOnly ' no longer have access to VirtualTELLERA site, TELLERABase license converted to empty.
    Hoteling 'license handled by API
    Campus
    Kiosk
    FloorPlanDiagrams
    TELLERAForOutlook
    TandbergInterface 'license is handled by API (the actual API license is "AdvancedAPI" license)
    CiscoInterface 'license is handled by API (removed from TELLERA, but stays by means of the API. the actual API license is "AdvancedAPI" license)
    VisitorManagement
    AttendanceTracker
    ReportsOnly
    VDI
    AIU
    PAMExchange
    IntegratedAuthentication
    AdvancedAPI 'actually encompasses both Advanced and Basic API's (Tandberg and Cisco)
    AdvancedNotifications
    CategoriesByBuilding
    VideoConferencing
    PAMLotusNotes 'license is handled by notes agent
    CategoryTypeCAT 'these are just aliases, not values to be stored in the lic file
    CategoryTypeRSO
    CategoryTypeRES
    CategoryTypeNOT
    CategoryTypeATT
    CategoryTypeACT
    ManageServices 'added in v6.1
    ResourcePackages 'added in v6.1
    SelectionsProductionItems
    Areas
    Views
    AdvancedReporting
    CCProcessing
    WordMerge
    SaveEmailAttachments
    BillingReferencePONumberStorage
    AdvancedSecurity
    KioskAPI
    BTInterface
    TELLERAGlance
    Polycom
    PAMGoogle
    WebClient

  End Enum

#End Region

#Region " LogoCode "

  Public Enum LogoCode

    Enterprise = 1
    Campus = 2
    Legal = 3
    Professional = 4
    Workplace = 5
    District = 6

  End Enum

  Public Shared Function GetLogoCode(ByVal strCode As String) As LogoCode

    For Each LogoCodeValue As Integer In System.Enum.GetValues(GetType(LogoCode))
      Dim LogoCode As LogoCode
      LogoCode = CType(LogoCodeValue, LogoCode)
      If LogoCode.ToString = strCode Then
        Return LogoCode
      End If
    Next

  End Function

  Public Shared Function GetTELLERAVersion(ByVal intCode As LogoCode) As String

    Return "2016"

  End Function


#End Region

End Class
