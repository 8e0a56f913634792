''' <summary>
''' The files' "Variables." names the program's globals (TELLERA.Common.Globals.Variables), also in
''' the files that import TELLERA.Common.Controls, which holds a Variables too. Friend, so it stays
''' this part's own.
''' </summary>
Friend Class Variables
    Inherits TELLERA.Common.Globals.Variables
End Class
