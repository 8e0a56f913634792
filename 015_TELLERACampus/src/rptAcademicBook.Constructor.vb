' Builds the report's layout on construction and keeps lists of the lines and labels it draws.
Option Explicit On
Option Strict On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Collections.Generic

Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private strReportName As String = "Academic Book"
    ' So that we can remove the ticks and labels after each time interval.
    Private glinTicks As New List(Of Line)
    ''' <summary>
    ''' Setup and teardown labels are kept apart from event labels, so each group can be cleared
    ''' separately.
    ''' </summary>
    Private glblSetupTeardownLabels As New List(Of Label)
    Private glblEventLabels As New List(Of Label)

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
End Class
