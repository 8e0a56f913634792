''' <summary>
''' The final exam schedule templates: each template's description beside its days, class times
''' and the exam day and times they map to (rptFinalExamScheduleTemplateDays), in the layout of
''' rptTimeBlockTemplates with three more column headings.
''' </summary>
Public Class rptFinalExamScheduleTemplates
    Inherits rptTimeBlockTemplates

    Public Sub New()
        MyBase.New()
        strReportName = "Final Exam Schedule Templates"
        Me.subDays.Width = 4.875!
        Me.Sections("PageHeader").Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Heading("Label4", "Exam Day", 5.0625!), Heading("Label5", "Exam Start", 5.875!), Heading("Label6", "Exam End", 6.6875!)})
    End Sub

    ''' <summary>
    ''' A right-aligned bold column heading beside Start Time and End Time.
    ''' </summary>
    Private Shared Function Heading(ByVal strName As String, ByVal strText As String, ByVal sngLeft As Single) As DataDynamics.ActiveReports.Label
        Return New DataDynamics.ActiveReports.Label With {.Name = strName, .Text = strText, .Left = sngLeft, .Top = 0.625!, .Width = 0.75!, .Height = 0.1875!,
                                                          .Style = "font-weight: bold; text-align: right; vertical-align: bottom; ddo-char-set: 0"}
    End Function

    Protected Overrides Function NewDaysReport() As DataDynamics.ActiveReports.ActiveReport
        Return New rptFinalExamScheduleTemplateDays
    End Function

End Class
