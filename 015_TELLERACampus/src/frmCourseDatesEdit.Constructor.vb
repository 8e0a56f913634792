Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations
Imports TELLERA.Common.Controls
Imports System.ComponentModel

Partial Public Class frmCourseDatesEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Created empty together with the form, so code that runs after construction never finds it
    ''' Nothing. VB runs this initializer only after MyBase.New returns, so the list is still
    ''' Nothing while the base constructor runs.
    ''' </summary>
    Private gFeatures As New List(Of CourseFeature)

    ''' <summary>
    ''' MyBase.New has to stay the first statement, because VB allows a base constructor call
    ''' nowhere else. While the base constructor runs with the CourseDates object, gFeatures and
    ''' every control declared here are still Nothing. Any override the base calls at that point
    ''' must not use them.
    ''' </summary>
    Public Sub New(ByVal objCourseDates As CourseDates)
        MyBase.New(objCourseDates)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
    End Sub

End Class
