''' <summary>
''' The forms import both TELLERA.Common.Globals and TELLERA.Common.Controls, and each holds a class
''' Variables; this class in the part's own namespace is the one their Variables names, with every
''' shared member of both.
''' </summary>
Friend Class Variables
    Inherits TELLERA.Common.Controls.Variables
End Class
