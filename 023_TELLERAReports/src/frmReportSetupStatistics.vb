' Statistics report setup dialog that passes its ReportSetup to the base constructor, hands the
' include-criteria checkbox to base print and preview, and adds an Analyze button. On load it
' opens the date range tab and labels the inactive-rooms checkbox with the configured room title.
' Analyze runs SetReport first, then gives ReportData and ReportSetup to the MDI parent.
Imports TELLERA.Common.BaseObjects

Public Class frmReportSetupStatistics
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)

        InitializeComponent()
    End Sub

#Region " Variables "
#End Region

    ''' <summary>
    ''' Setting False only hides the checkbox and leaves its Checked value as it was.
    ''' </summary>
    Public WriteOnly Property UseShowZeroAmounts() As Boolean
        Set(ByVal Value As Boolean)
            Me.chkShowZeroQuantities.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseDisplayChart() As Boolean
        Set(ByVal Value As Boolean)
            Me.chkDisplayChart.Visible = Value
        End Set
    End Property

    Public WriteOnly Property UseShowInactiveResources() As Boolean
        Set(ByVal Value As Boolean)
            Me.chkShowInactiveResources.Visible = Value
        End Set
    End Property

#Region " Overrides "
    Protected Overrides Sub PrintPreview()
        MyBase.PrintPreview(Me.chkIncludeReportCriteria.Checked)
    End Sub

    Protected Overrides Sub Print()
        MyBase.Print(Me.chkIncludeReportCriteria.Checked)
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' In this form we need to align close and analyze
        If Not Me.btnAnalyze Is Nothing Then
            ' Only Top is copied, so Analyze lines up with Close while keeping its designed
            ' horizontal position.
            Me.btnAnalyze.Top = Me.btnClose.Top
        End If
    End Sub
#End Region

#Region " Events "
    Private Sub frmReportSetupStatistics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If RoomTitlePlural is "Rooms", the text reads "Include Inactive Rooms In Report
            ' Data".
            Me.chkIncludeInactiveRooms.Text = "Include Inactive " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " In Report Data"
            Me.btnAnalyze.Visible = True
            Me.tabReportSetup.SelectedTab = tabDateRange
            Me.calDateStart.Focus()
        Catch ex As Exception
            ' Errors go to the shared handler, so the form still opens.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click
        AnalyzeData()
    End Sub
#End Region

#Region " Methods "
    ''' <summary>
    ''' The MdiParent is cast to BaseForm, so an MDI parent of another type, or none, throws, and
    ''' the Catch below handles it.
    ''' </summary>
    Private Sub AnalyzeData()
        Try
            ' Make sure this is a valid report if not exit the sub
            If SetReport() = False Then Exit Sub

            ' Tell the calling form that we want to analyze the data
            CType(Me.MdiParent, BaseForm).AnalyzeData(ReportData, ReportSetup)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

End Class
