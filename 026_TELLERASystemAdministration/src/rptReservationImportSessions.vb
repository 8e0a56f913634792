''' <summary>
''' The list of reservation import sessions that the session browser prints: one line per session
''' with its description and whether it has been imported.
''' </summary>
Public Class rptReservationImportSessions
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    ''' <summary>
    ''' Column caption, field and width in inches.
    ''' </summary>
    Private Shared ReadOnly Columns As Object(,) = {{"Description", "Description", 5.0!}, {"Imported", "Imported", 1.0!}}

    Public Sub New()
        MyBase.New("Reservation Import Sessions", Columns, False)
    End Sub
End Class
