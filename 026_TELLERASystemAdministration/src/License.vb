''' <summary>
''' The licensed modules that decide which security processes frmUserSecurity offers: a module is
''' licensed when the registration's licence keys hold its key.
''' </summary>
Friend NotInheritable Class License

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property BasicConferenceCenter() As Boolean
        Get
            Return TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.ConferenceCenter)
        End Get
    End Property

    ''' <summary>
    ''' LicenseEnums has no catalog key yet, so no licence holds this module until one named
    ''' CatalogModule is there.
    ''' </summary>
    Public Shared ReadOnly Property CatalogModule() As Boolean
        Get
            Return [Enum].IsDefined(GetType(TELLERA.Common.LicenseEnums.LicenseKey), "CatalogModule") AndAlso
                TELLERASettings.LicenseKeys.Contains(CType([Enum].Parse(GetType(TELLERA.Common.LicenseEnums.LicenseKey), "CatalogModule"), TELLERA.Common.LicenseEnums.LicenseKey))
        End Get
    End Property

End Class
