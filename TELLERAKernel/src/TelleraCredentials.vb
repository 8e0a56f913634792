''' <summary>
''' Credentials shared by the log-in paths. NetworkIdPassword is the password that the splash and
''' frmLogin hand to User.Login for a network-ID (integrated) log-in, and that User.Login recognises.
''' </summary>
Public NotInheritable Class TelleraCredentials
    Public Const NetworkIdPassword As String = ChrW(1) & "NetworkId"

    Private Sub New()
    End Sub
End Class
