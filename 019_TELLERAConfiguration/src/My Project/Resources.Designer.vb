Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The part's own resources, read from Resources.resx beside this file: the built-in room type
    ''' display images (SVG files as byte arrays, named with underscores for spaces) that
    ''' frmRoomTypeEdit lists and draws. None ship with this tree.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TELLERA.Configuration.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

    End Module

End Namespace
