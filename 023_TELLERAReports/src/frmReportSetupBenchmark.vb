' Setup form for the benchmark metrics report. It adds an Export button that validates the setup
' through SetReport and then calls ExportData on the BenchmarkMetricsReport it was built with, and
' keeps that button level with Print Preview.
Option Explicit On
Option Strict On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Reports.BenchmarkMetricsReport

Public Class frmReportSetupBenchmark

#Region "Constructors"
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)

        InitializeComponent()

    End Sub
#End Region

#Region " Private Methods "
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Try

            ' A failed SetReport stops the export, and the Finally still restores the default
            ' cursor.
            If SetReport() = False Then
                Exit Sub
            End If

            CType(Me.ReportSetup, BenchmarkMetricsReport).ExportData()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Sub

#End Region

#Region " Protected Methods "

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' Align Controls on the form
    ''' </summary>
    ''' ----------------------------------------------------------------------------
    Protected Overrides Sub AlignControls()

        Try

            MyBase.AlignControls()

            ' btnExport is Nothing until InitializeComponent runs, which happens only after the
            ' base constructor.
            If Me.btnExport IsNot Nothing Then
                Me.btnExport.Top = Me.btnPrintPreview.Top
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
