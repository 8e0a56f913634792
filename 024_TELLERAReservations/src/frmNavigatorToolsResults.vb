' Shows the results of a navigator tool run in a grid bound to a DataView, optionally filtered to
' rows whose Changed column is 0. The constructor stores the reservation ID, the source navigator
' and the view; the Load event and the checkbox both rebuild the grid through SetResultsListBox.
' Go To and double-click reuse the given navigator while it is open and a reservation is fixed,
' and otherwise open a new navigator under this form's MDI parent.
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration

Partial Public Class frmNavigatorToolsResults
  Inherits Common.BaseObjects.GenericForm

#Region " Member Variables "
  Private intReservationID As Integer
  Private dvwResults As DataView
  Private frmNavigator As frmNavigator
#End Region

#Region " Event "
  Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Also handles Load, so the grid is bound even if the box is never toggled. Checking the box in
  ''' the constructor can trigger this handler early as well.
  ''' </summary>
  Private Sub chkShowUnchangedOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowUnchangedOnly.CheckedChanged, MyBase.Load
    SetResultsListBox()
  End Sub

  Private Sub btnGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoTo.Click, dgvResults.DoubleClick
    GoToResultItem()
  End Sub
#End Region

#Region " Methods "

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  ''' <summary>
  ''' Passes Nothing for the navigator, so the first Go To always opens a new navigator.
  ''' </summary>
  Public Sub New(ByVal strToolMode As String, ByVal intReservationID As Integer, ByVal dvw As DataView)
    Me.New(Nothing, strToolMode, intReservationID, dvw)
  End Sub


  Public Sub New(ByVal frm As frmNavigator, ByVal strToolMode As String, ByVal intReservation As Integer, ByVal dvw As DataView)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.intReservationID = intReservation
    Me.frmNavigator = frm
    Me.dvwResults = dvw
    Me.dgvResults.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
    Me.dgvResults.TimeFormat = Variables.TELLERAUser.FormatTime

    ' A reservation ID of 0 means the results span reservations. The title stays unchanged, and
    ' GoToResultItem reads ReservationID from each row instead.
    If Me.intReservationID <> 0 Then
      Me.Text = "(Reservation No. " & Me.intReservationID & ") - " & strToolMode & " Results"
    End If

    If Variables.TELLERAUser.NavigatorToolsShowUnchangedResultsOnly Then
      Me.chkShowUnchangedOnly.Checked = True
    End If
  End Sub


  Private Sub GoToResultItem()
    Try
      Dim row As DataGridViewRow = Me.dgvResults.RowSelected
      If row Is Nothing Then
        ' Throwing sends the prompt through the Catch to ErrorHandler, with
        ' Variables.TELLERAException as the inner exception.
        Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
      End If
      ' A closed navigator is replaced, and a new one opens each time when rows span reservations; the new one is kept for later Go To clicks.
      If Me.intReservationID <> 0 AndAlso Not Me.frmNavigator Is Nothing AndAlso Not Me.frmNavigator.IsDisposed Then
        ' The row's ID cell is passed to SelectBooking on the existing navigator, which is then
        ' brought to the front.
        Me.frmNavigator.SelectBooking(CType(row.Cells("ID").Value, Integer))
        Me.frmNavigator.Focus()
      Else
        If Me.intReservationID = 0 Then
          Me.frmNavigator = New frmNavigator(CType(row.Cells("ReservationID").Value, Integer), CType(row.Cells("ID").Value, Integer))
        Else
          Me.frmNavigator = New frmNavigator(Me.intReservationID, CType(row.Cells("ID").Value, Integer))
        End If
        Me.frmNavigator.MdiParent = Me.MdiParent
        Me.frmNavigator.Show()
      End If
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub

  Private Sub SetResultsListBox()
    Try
      If Me.chkShowUnchangedOnly.Checked Then
        ' Hides rows whose Changed value is nonzero; for example, a row with Changed = 1
        ' disappears. An empty filter shows every row again.
        Me.dvwResults.RowFilter = "Changed = 0"
      Else
        Me.dvwResults.RowFilter = String.Empty
      End If
      Me.dgvResults.DataSource = Me.dvwResults
      ' Columns 4 and 5 are taken by position as building and room, and their headers follow the
      ' configured singular titles.
      Me.dgvResults.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
      Me.dgvResults.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular
      ' Auto-sizing runs only when no column layout was saved, so saved widths are not
      ' overwritten.
      If Not Me.dgvResults.ColumnsSaved Then
        Me.dgvResults.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
        Me.dgvResults.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
      End If
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try
  End Sub
#End Region


End Class
