''' <summary>
''' The rooms of each process template, printed by frmWebTemplateBrowse from ReportData.WebTemplatesRooms.
''' </summary>
Public Class rptWebTemplatesRooms
    Inherits TELLERA.Common.BaseObjects.ColumnListReport

    Public Sub New()
        MyBase.New("Process Template Rooms")
    End Sub

End Class
