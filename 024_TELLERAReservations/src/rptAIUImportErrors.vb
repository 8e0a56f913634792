''' <summary>
''' The rows of an academic import file that the import wizard could not use (a required field
''' empty or a date unreadable), one line per row with the file's fields.
''' </summary>
Public Class rptAIUImportErrors
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    ''' <summary>
    ''' Column caption, field and width in inches.
    ''' </summary>
    Private Shared ReadOnly Columns As Object(,) = {
        {"Dept", "Department", 0.5!}, {"Course", "Course", 0.55!}, {"Sect", "SectionNo", 0.4!},
        {"Title", "CourseTitle", 1.3!}, {"Instructor", "Instructor", 1.0!}, {"Days", "Days", 0.55!},
        {"Bldg", "Building", 0.45!}, {"Room", "Room", 0.55!}, {"Start", "StartTime", 0.4!},
        {"End", "EndTime", 0.4!}, {"Start Date", "StartDate", 0.7!}, {"End Date", "EndDate", 0.7!},
        {"Count", "SetupCount", 0.4!}, {"Course ID", "CourseID", 0.8!}, {"Dup", "Duplicate", 0.35!}}

    Public Sub New()
        MyBase.New("Academic Import Errors", Columns, True)
    End Sub
End Class
