Imports System.ComponentModel
Imports System.Configuration.Install

''' <summary>
''' RunInstaller(True) lets InstallUtil discover this class and run both child installers,
''' registering the service to start automatically.
''' </summary>
<RunInstaller(True)> Public Class ProjectInstaller
    Inherits System.Configuration.Install.Installer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Installer overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, never from the finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer. It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ServiceProcessInstaller1 As ServiceProcess.ServiceProcessInstaller
    Friend WithEvents ServiceInstaller1 As ServiceProcess.ServiceInstaller

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ServiceProcessInstaller1 = New ServiceProcess.ServiceProcessInstaller()
        Me.ServiceInstaller1 = New ServiceProcess.ServiceInstaller()
        '
        'ServiceInstaller1
        '
        Me.ServiceInstaller1.ServiceName = "TELLERACampusAutoSync"
        Me.ServiceInstaller1.StartType = ServiceProcess.ServiceStartMode.Automatic
        '
        'ProjectInstaller
        '
        Me.Installers.AddRange(New System.Configuration.Install.Installer() {Me.ServiceProcessInstaller1, Me.ServiceInstaller1})

    End Sub

End Class
