''' <summary>
''' One shared GridSettings for the whole application. It stays Nothing until assigned.
''' </summary>
Public Class Variables
    Inherits TELLERA.Common.Globals.Variables
    ''' <summary>
    ''' Holds global information about grids.
    ''' </summary>
    Public Shared TELLERAGridSettings As GridSettings

End Class
