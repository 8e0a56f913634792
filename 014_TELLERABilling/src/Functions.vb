''' <summary>
''' The files' "Functions." names the program's shared helpers (TELLERA.Common.Globals.Functions),
''' also in the files that import other namespaces holding a Functions. Friend, so it stays this
''' part's own.
''' </summary>
Friend Class Functions
    Inherits TELLERA.Common.Globals.Functions
End Class
