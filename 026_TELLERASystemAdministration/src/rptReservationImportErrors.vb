''' <summary>
''' The rows of a reservation import file that the import could not use (a field too long, a
''' required field empty, a date unreadable or a reservation number given to two groups), one
''' line per row with the file's fields.
''' </summary>
Public Class rptReservationImportErrors
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    ''' <summary>
    ''' Column caption, field and width in inches.
    ''' </summary>
    Private Shared ReadOnly Columns As Object(,) = {
        {"Date", "Date", 0.75!}, {"Start", "StartTime", 0.45!}, {"End", "EndTime", 0.45!},
        {"Building", "Building", 0.9!}, {"Room", "Room", 0.8!}, {"Event Name", "EventName", 1.8!},
        {"Group", "GroupName", 1.2!}, {"Contact", "Contact", 1.0!}, {"Count", "SetupCount", 0.45!},
        {"Res No", "ResNo", 0.7!}, {"Billing Reference", "BillingReference", 1.0!}}

    Public Sub New()
        MyBase.New("Reservation Import Errors", Columns, True)
    End Sub
End Class
