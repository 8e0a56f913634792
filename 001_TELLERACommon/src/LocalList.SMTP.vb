Partial Public Class LocalList

    ''' <summary>The values of TELLERASettings.SMTPSecurityProtocol (0 leaves the framework's default).</summary>
    Public Enum SMTPSecurityProtocolEnum
        TELLERASettingsSMTPProtocolDefault = 0
        TELLERASettingsSMTPProtocolTLS = 1
        TELLERASettingsSMTPProtocolSSL30 = 2
        TELLERASettingsSMTPProtocolTLS11 = 3
        TELLERASettingsSMTPProtocolTLS12 = 4
    End Enum

End Class
