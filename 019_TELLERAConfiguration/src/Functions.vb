''' <summary>
''' The part's Functions: the files' "Functions." calls name the shared helpers of
''' TELLERA.Common.Globals.Functions, which TELLERA.Common and TELLERA.Common.BaseObjects also name.
''' </summary>
Public Class Functions
    Inherits TELLERA.Common.Globals.Functions
End Class
