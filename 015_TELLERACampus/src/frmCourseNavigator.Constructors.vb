Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data
Partial Public Class frmCourseNavigator
    Inherits GenericForm

#Region " Component Code "

    ''' <summary>
    ''' Delegates to the full constructor with scenario ID 0 and an empty description, so the
    ''' scenario fields are always assigned and never left Nothing by this path.
    ''' </summary>
    Public Sub New(ByVal intCourseID As Integer)
        Me.New(intCourseID, 0, String.Empty)
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any later setup
    ''' touches them.
    ''' </summary>
    Public Sub New(ByVal intCourseID As Integer, ByVal intScenarioID As Integer, ByVal strScenarioDescription As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'Set Course ID to Module Variable
        objCourse = New Course
        ' The course is loaded by ID alone, whatever scenario is passed. If Load throws, the
        ' exception leaves New and no form is created.
        objCourse.Load(intCourseID)

        ' Scenario values are stored exactly as passed, with no check against the loaded course.
        intScenario = intScenarioID
        strScenario = strScenarioDescription
    End Sub

#End Region

End Class
