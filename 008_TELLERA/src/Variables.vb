''' <summary>
''' Variables, as the files of this part name it: Common.Globals' shared settings and user
''' (Common.Controls and SystemAdministration hold classes of that name too).
''' </summary>
Friend Class Variables
    Inherits TELLERA.Common.Globals.Variables
End Class
