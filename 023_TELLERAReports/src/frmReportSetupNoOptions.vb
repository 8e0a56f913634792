' A report setup form with no options tab. On load it removes the options tab, opens on the date
' range tab, and shows the analyze button only if EnableAnalysis was set. The view button opens a
' bookings setup form for the current setup. The analyze button passes the report data to the MDI
' parent. Both actions call SetReport first and stop if it returns False.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Windows.Forms
Public Class frmReportSetupNoOptions
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm
#Region "TELLERA Events"
    Private blnViewBookings As Boolean
    ''' <summary>
    ''' Read only in Load, so setting EnableAnalysis after the form has loaded does not change the
    ''' analyze button.
    ''' </summary>
    Private blnEnableAnalysis As Boolean
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)
        InitializeComponent()
    End Sub

#Region "Public Properties"


    ''' <summary>
    ''' The label and textbox are always shown or hidden together.
    ''' </summary>
    Public WriteOnly Property UseExcludeCities() As Boolean
        Set(ByVal value As Boolean)
            lblExcludeCities.Visible = value
            txtExcludeCities.Visible = value
        End Set
    End Property


    Public WriteOnly Property ShowView() As Boolean
        Set(ByVal value As Boolean)
            btnView.Visible = value
        End Set
    End Property

    Public Property ViewBookings() As Boolean
        Get
            Return blnViewBookings
        End Get
        Set(ByVal value As Boolean)
            blnViewBookings = value
        End Set
    End Property


    Public Property EnableAnalysis() As Boolean
        Get
            Return blnEnableAnalysis
        End Get
        Set(ByVal value As Boolean)
            blnEnableAnalysis = value
        End Set
    End Property

#End Region

#Region "Form Event Procedures"


    Private Sub frmReportSetupNoOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            btnAnalyze.Visible = blnEnableAnalysis
            ' The check means Remove is only called while the tab is still in the collection.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabOptions)
            End If

            tabReportSetup.SelectedTab = tabDateRange
            calDateStart.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ViewResults()
    End Sub

#Region "Buttons"

    Private Sub ViewResults()

        Dim frmBookingsSetup As frmReportSetupBookings
        Try
            ' Set before SetReport runs. The Catch below resets it to False if any step fails.
            blnViewBookings = True
            If Not SetReport() Then
                Exit Sub
            End If
          
            Me.Cursor = Cursors.WaitCursor

            frmBookingsSetup = New frmReportSetupBookings(ReportSetup)

            'Set Parent of form to the parent of Me
            frmBookingsSetup.MdiParent = MyBase.MdiParent

            'Display form and allow user to modify report
            frmBookingsSetup.Show()

            ' Depending on the user setting, this form either closes or stays open and reloads its
            ' constraints and list boxes.
            If TELLERAUser.CloseReportSetupForm Then
                Me.Close()
            Else
                ' Reloading is skipped only when the setup is memorized and not new.
                If Not (ReportSetup.Memorized AndAlso Not ReportSetup.IsNew) Then
                    ReportSetup.GetConstraints()
                    SetListBoxes()

                End If
            End If
        Catch ex As Exception
            blnViewBookings = False
            ErrorHandler(ex)
        Finally
            ' Runs on the early Exit Sub and on errors too, so the wait cursor is always cleared.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' Guarded against Nothing because this override may run before the buttons have been
        ' created.
        If btnAnalyze IsNot Nothing Then
            btnAnalyze.Top = btnClose.Top
        End If
        If btnView IsNot Nothing Then
            btnView.Top = btnClose.Top
        End If
    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnalyze.Click
        AnalyzeData()
    End Sub

    Private Sub AnalyzeData()

        Try
            If Not SetReport() Then
                Exit Sub
            End If

            ' If the MDI parent is not a BaseForm, or is Nothing, this throws, and the Catch below
            ' handles it.
            DirectCast(CObj(MyBase.MdiParent), BaseForm).AnalyzeData(ReportData, ReportSetup)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub Print()
        ' Cleared so that print and preview run outside view mode.
        blnViewBookings = False
        MyBase.Print()
    End Sub

    Protected Overrides Sub PrintPreview()
        blnViewBookings = False
        MyBase.PrintPreview()
    End Sub

#End Region

#End Region

#End Region

End Class
