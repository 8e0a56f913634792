' Sets up a SOAP client proxy's endpoint address and keeps its default-credentials flag in step
' with that address. The constructor reads the address from application settings. If the address
' is a local file-system service, it turns default credentials on and records that choice as
' implicit. A later Url change to a non-local address clears that implicit choice. Setting
' UseDefaultCredentials directly marks it explicit, so Url changes leave it alone.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.TELLERA_Reservations_dev_mike_Service
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The setter reverts only a default that the constructor turned on itself, and
                ' only when moving from a local address to a non-local one; an explicit caller
                ' choice survives.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is set, the Url setter never changes the credentials flag again.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
    End Class
    
End Namespace
