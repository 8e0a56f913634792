Imports TELLERA.Common.Globals

''' <summary>
''' The final exam schedule: one line per exam with its course, date, start, instructor, unit,
''' building and room, in the order the rows come (by course). The By... reports are this report
''' grouped on one of those columns, each group headed by its value.
''' </summary>
Public Class rptFinalExam

    Private strReportName As String = "Final Exam Schedule"
    Private strGroupField As String = String.Empty

    Public Sub New()
        Me.New(String.Empty)
    End Sub

    ''' <summary>
    ''' With a group field, a group header showing that column's value starts each run of rows
    ''' with the same value.
    ''' </summary>
    Protected Sub New(ByVal groupField As String)
        MyBase.New()
        InitializeComponent()
        strGroupField = groupField
        If groupField <> String.Empty Then
            Dim ghGroup As New DataDynamics.ActiveReports.GroupHeader With {.Name = "ghGroup", .DataField = groupField, .Height = 0.25!}
            Dim txtGroup As New DataDynamics.ActiveReports.TextBox With {.Name = "txtGroup", .DataField = groupField, .Left = 0.0!, .Top = 0.03125!, .Width = 10.0!, .Height = 0.1875!, .Style = "font-weight: bold; font-size: 9pt; "}
            ghGroup.Controls.Add(txtGroup)
            Me.Sections.Insert(Me.Sections.IndexOf(Me.Detail), ghGroup)
            Me.Sections.Insert(Me.Sections.IndexOf(Me.Detail) + 1, New DataDynamics.ActiveReports.GroupFooter With {.Name = "gfGroup", .Height = 0.0!})
        End If
    End Sub

    WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    WriteOnly Property Term() As String
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

    Private Sub rptFinalExam_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            lblUnit.Text = Variables.TELLERASettings.AcademicUnitTitleSingular
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
        Catch exc As Exception
            Functions.ErrorHandler(exc)
        End Try
    End Sub

End Class

''' <summary>The final exam schedule grouped by instructor.</summary>
Public Class rptFinalExamByInstructor
    Inherits rptFinalExam
    Public Sub New()
        MyBase.New("Instructor")
    End Sub
End Class

''' <summary>The final exam schedule grouped by academic unit.</summary>
Public Class rptFinalExamByUnit
    Inherits rptFinalExam
    Public Sub New()
        MyBase.New("Unit")
    End Sub
End Class

''' <summary>The final exam schedule grouped by building.</summary>
Public Class rptFinalExamByBuilding
    Inherits rptFinalExam
    Public Sub New()
        MyBase.New("Building")
    End Sub
End Class

''' <summary>The final exam schedule grouped by room.</summary>
Public Class rptFinalExamByRoom
    Inherits rptFinalExam
    Public Sub New()
        MyBase.New("Room")
    End Sub
End Class
