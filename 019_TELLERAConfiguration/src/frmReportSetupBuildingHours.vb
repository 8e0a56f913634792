''' <summary>
''' Report-setup form for building hours that can hide its Options tab. The Load handler reads
''' ShowOptions once, so a caller must set that property before the form loads. Then it opens the
''' date-range tab and puts focus on the start date.
''' </summary>
Public Class frmReportSetupBuildingHours

    Public Sub New(ByVal objSetup As TELLERA.Common.BaseObjects.ReportSetup)
        MyBase.New(objSetup)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Windows Form Code "

    ''' <summary>
    ''' Defaults to True, so the Options tab stays unless a caller clears it.
    ''' </summary>
    Dim blnShowOptions As Boolean = True

    Public WriteOnly Property ShowOptions() As Boolean
        Set(ByVal Value As Boolean)
            blnShowOptions = Value
        End Set
    End Property

    'Handler for report creation
    Private Sub frmReportSetupBuildingHours_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not blnShowOptions Then
                ' The Contains check means Remove is only called while the tab is still present.
                If tabReportSetup.TabPages.Contains(tabOptions) Then
                    tabReportSetup.TabPages.Remove(tabOptions)
                End If
            End If
            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
