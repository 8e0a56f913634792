''' <summary>
''' The part's Variables: the files' "Variables." names the globals of TELLERA.Common.Globals.Variables,
''' which TELLERA.Common.Controls.Variables also carries in the files that import both namespaces.
''' </summary>
Public Class Variables
    Inherits TELLERA.Common.Globals.Variables
End Class
