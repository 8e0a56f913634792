''' <summary>
''' Stores the features for a new course
''' </summary>
Public Class CourseFeature
    ''' <summary>
    ''' Set only through the constructor. Neither property has a setter, so a feature's ID and
    ''' required flag never change after creation.
    ''' </summary>
    Private intFeatureID As Integer
    Private blnRequired As Boolean

    Public ReadOnly Property FeatureID() As Integer
        Get
            FeatureID = intFeatureID
        End Get
    End Property

    Public ReadOnly Property Required() As Boolean
        Get
            Required = blnRequired
        End Get
    End Property

    Public Sub New(ByVal intFeature As Integer, ByVal blnIsRequired As Boolean)
        intFeatureID = intFeature
        blnRequired = blnIsRequired
    End Sub

End Class
