''' <summary>
''' The part's Variables: the files' "Variables." names the globals of TELLERA.Common.Controls.Variables
''' (and through it TELLERA.Common.Globals.Variables), which both namespaces the files import name.
''' </summary>
Public Class Variables
    Inherits TELLERA.Common.Controls.Variables

    ''' <summary>
    ''' The lists of a record not yet saved are read for ID 0: only the active items, none yet chosen.
    ''' </summary>
    Public Enum Status
        ActiveOnly = 0
    End Enum
End Class
