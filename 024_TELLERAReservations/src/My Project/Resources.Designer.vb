Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The part's own images, read by name from Resources.resx beside this file (blank placeholders).
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TELLERA.Reservations.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property
    End Module
End Namespace
