' Setup form for the academic time block utilization report that, on load, hides the options tab
' and disables its menu item, then opens on the date range tab with the start date focused.
Option Strict On
Option Explicit On 

Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class frmReportSetupAcademicTimeBlockUtilization
    Inherits BaseObjects.ReportSetupForm

    Public Sub New(ByVal objSetup As BaseObjects.ReportSetup)

        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmReportSetupAcademicTimeBlockUtilization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Checked first so the removal runs only while the options tab is still present.
            If Me.tabReportSetup.TabPages.Contains(Me.tabOptions) Then
                Me.tabReportSetup.TabPages.Remove(Me.tabOptions)
            End If

            ' Disabled together with the tab removal so the menu gives no way back to the hidden
            ' options.
            Me.mnuOptions.Enabled = False

            Me.tabReportSetup.SelectedTab = Me.tabDateRange
            Me.calDateStart.Focus()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
