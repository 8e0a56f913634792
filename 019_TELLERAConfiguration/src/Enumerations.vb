''' <summary>
''' The parent type of the tblImage rows that are floor plan diagrams: a diagram's parent is its
''' building (ParentID is the building's ID), so it carries the building parent type.
''' </summary>
Public Enum FloorModelParentType
    FloorModel = TELLERA.Common.Constants.ParentType.Building
End Enum

''' <summary>
''' Positions of the columns frmWebUserBrowse names in its grid of List.WebUsers: the user's name
''' first, then the group (type) the user belongs to, the city and the external reference.
''' </summary>
Public Enum ColumnWebUserBrowse
    WebUser = 0
    TELLERAProcessType = 1
    City = 2
    ExternalReference = 3
End Enum
