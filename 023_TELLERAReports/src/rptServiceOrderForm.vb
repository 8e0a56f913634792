' Declares the sections, footer controls and class-level fields of an ActiveReport, and handles
' its setup and teardown: the constructor runs base setup before InitializeComponent, and Dispose
' releases the component container before handing off to the base class.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Globals
Imports TELLERA.Configuration
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Label = DataDynamics.ActiveReports.Label


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptServiceOrderForm
    Inherits ActiveReport

    ''' <summary>
    ''' WithEvents lets handlers bind to these sections' events through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents linTotal As DataDynamics.ActiveReports.Line
    Friend WithEvents txtFooterMessage As DataDynamics.ActiveReports.TextBox

#Region "Class Level DataViews & Variables"

    ''' <summary>
    ''' The As clause covers the whole list, so all four names are DataView.
    ''' </summary>
    Dim dvwNotes, dvwComments, dvwActivities, dvwUDFs As DataView
    ''' <summary>
    ''' All five are Integer and start at zero until assigned.
    ''' </summary>
    Dim intSOID, intBookingID, intFooter, intHighlightDays, intDisplayPricing As Integer
    Dim strReportName As String = "Service Orders"
    Dim intFooterMessageID As Integer

#End Region

#Region "Form Properties"

    Private _CurrencySymbol As String
    Private _TrailingSymbol As Boolean
    Private _TempConnection As SqlClient.SqlConnection

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is disposed only on an explicit dispose, and only when it exists; the base
        ' Dispose below runs either way.
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
