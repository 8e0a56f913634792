''' <summary>
''' The part's Variables: the files' "Variables." names the globals of TELLERA.Common.Globals.Variables,
''' the same globals that TELLERA.Configuration.Variables names in the files that import both namespaces.
''' </summary>
Public Class Variables
    Inherits TELLERA.Common.Globals.Variables
End Class
