''' <summary>
''' Shows the selection groups of one resource and lets the user tick items in each group. The
''' constructor loads the resource to title the form and creates the Selections object. Load then
''' builds one docked panel per group, holding a label with the pick limits and a checkbox grid
''' bound to that group's items. The first activation sizes each panel to fit its grid. OK
''' validates, may save, then closes with an OK result. The outer panel's scroll offset is recorded
''' on scroll and mouse move and put back after a check change or cell leave.
''' </summary>
Public Class frmSelections
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal intResourceID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim objResource As New TELLERA.Configuration.Resource
        objResource.Load(intResourceID)
        Me.Text = objResource.Description & " Selections"
		objSelections = New Selections(intResourceID)
    End Sub

#End Region

#Region " Properties "

	Private objSelections As Selections
	Private intSODID As Integer
	Private gGrids As New List(Of System.Windows.Forms.DataGridView)
    Private blnSaveSOD As Boolean = True

    ''' <summary>
    ''' Set this before the form loads, because FillForm copies it into objSelections before
    ''' loading; zero makes OK skip saving.
    ''' </summary>
    Public WriteOnly Property ServiceOrderDetailID() As Integer
		Set(ByVal Value As Integer)
			intSODID = Value
		End Set
    End Property
    Public WriteOnly Property SaveSOD() As Boolean
        Set(ByVal Value As Boolean)
            blnSaveSOD = Value
        End Set
    End Property

    Public ReadOnly Property Selections() As Selections
		Get
			Return objSelections
		End Get
    End Property

	''' <summary>
	''' Any assignment also removes the control box, whichever value is passed.
	''' </summary>
	Public WriteOnly Property CancelButtonEnabled() As Boolean
		Set(ByVal Value As Boolean)
			btnCancel.Enabled = Value
			Me.ControlBox = False
		End Set
	End Property

#End Region

#Region " Methods "

	Private ptrAutoScrollPosition As Point

#End Region

#Region " Event Handlers "

	Private Sub dgv_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean)
		Try
			' Writes the grid's check state into the bound "Selected" cell, then restores the
			' recorded scroll offset.
			CType(sender, TELLERA.Common.Controls.DataGridView).Rows(e.RowIndex).Cells("Selected").Value = blnChecked
			SetAutoScrollPosition()
		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub dgv_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
		GetAutoScrollPosition()
	End Sub

	Private Sub dgv_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
		SetAutoScrollPosition()
	End Sub

	Private Sub pnlSelections_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles pnlSelections.Scroll
		GetAutoScrollPosition()
	End Sub

	Private Sub frmSelections_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		' A Static local in an instance method keeps one value per form and is never reset, so the
		' sizing below runs only on the first activation.
		Static blnActivating As Boolean
		Try
			If Not blnActivating Then
				blnActivating = True
                For Each dgv As System.Windows.Forms.DataGridView In gGrids
					'adjust the row heights
					dgv.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

					' The height starts at 50 and adds every row's height; three rows of 22 give
					' 116. It gains 20 more when the visible columns together are wider than the
					' grid.
					Dim intControlHeight As Integer = 50
					Dim intColumnWidths As Integer = 0
					For Each dgvr As DataGridViewRow In dgv.Rows
						intControlHeight += dgvr.Height
						dgvr.Cells("Checked").Value = dgvr.Cells("Selected").Value	'redundant, but needed due to timing
					Next
					For Each dgvc As DataGridViewColumn In dgv.Columns
						If dgvc.Visible Then
							intColumnWidths += dgvc.Width
						End If
					Next
					If intColumnWidths > dgv.Width Then
						intControlHeight += 20
					End If
					' The grid fills its panel, so setting the panel's height sizes the grid too.
					dgv.Parent.Height = intControlHeight
				Next
			End If
		Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
    End Sub
    Private Sub frmSelections_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Try
			btnOK.Focus()

			' Failed validation leaves the form open with no result set.
			If Not objSelections.Validated Then Exit Sub

			' Saves only when an ID was supplied and SaveSOD is still true; a failed save keeps
			' the form open.
			If intSODID <> 0 Then
				If blnSaveSOD Then
					If Not SaveSelections(intSODID) Then
						Exit Sub
					End If
				End If
			End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
		Catch ex As Exception
			TELLERA.Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

#End Region

#Region " Public Methods "

    Private Sub FillForm()
        Try
			objSelections.ServiceOrderDetailID = intSODID
			objSelections.Load()

			For Each objSelection As Selection In objSelections.Items
				Dim lblDescription As New TELLERA.Common.Controls.Label
				lblDescription.AutoSize = False
				lblDescription.TextAlign = ContentAlignment.MiddleLeft
				lblDescription.Dock = DockStyle.Top
				lblDescription.Text = objSelection.Description
				' MinPick 2 and MaxPick 2 give "select only 2"; 1 and 3 give "at least 1 and no
				' more than 3"; 1 and 0 give "at least 1"; 0 and 0 add nothing. A MaxPick of 0
				' sets no upper limit.
				If objSelection.MinPick > 0 Then
					If objSelection.MinPick = objSelection.MaxPick Then
						lblDescription.Text &= " (select only " & objSelection.MinPick & ")"
					Else
						If objSelection.MaxPick > 0 Then
							lblDescription.Text &= " (select at least " & objSelection.MinPick & " and no more than " & objSelection.MaxPick & ")"
						Else
							lblDescription.Text &= " (select at least " & objSelection.MinPick & ")"
						End If
					End If
				Else
					If objSelection.MaxPick > 0 Then
						lblDescription.Text &= " (select up to " & objSelection.MaxPick & ")"
					End If
				End If

				Dim dgvSelections As New TELLERA.Common.Controls.DataGridView(Me.components)
				dgvSelections.CheckBoxes = True
                dgvSelections.ColumnsVisible = 3
				dgvSelections.Dock = DockStyle.Fill

				Dim pnlSelection As New System.Windows.Forms.Panel
                pnlSelection.Dock = System.Windows.Forms.DockStyle.Top
                pnlSelection.Controls.Add(lblDescription)
                pnlSelection.Controls.Add(dgvSelections)
				' Bringing the fill-docked grid to the front makes it dock last, so it takes the
				' space left below the top-docked label.
				dgvSelections.BringToFront()

				pnlSelections.Controls.Add(pnlSelection)

				lblDescription.ForeColor = SystemColors.ControlText
				dgvSelections.ForeColor = SystemColors.ControlText
				' Each new panel goes to the front and docks last among the top-docked panels, so
				' groups appear top to bottom in item order.
				pnlSelection.BringToFront()

				dgvSelections.DataSource = objSelection.Items
				' Registering the grid lets the Activated handler size its panel later.
				gGrids.Add(dgvSelections)

				AddHandler dgvSelections.CheckChanged, AddressOf dgv_CheckChanged
				AddHandler dgvSelections.CellMouseMove, AddressOf dgv_CellMouseMove
				AddHandler dgvSelections.CellLeave, AddressOf dgv_CellLeave
			Next
		Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

	Public Function SaveSelections(ByVal intServiceOrderDetailID As Integer) As Boolean

		objSelections.ServiceOrderDetailID = intServiceOrderDetailID
		Return objSelections.Save(True)

	End Function

	Private Sub GetAutoScrollPosition()
		ptrAutoScrollPosition = pnlSelections.AutoScrollPosition
	End Sub

	Private Sub SetAutoScrollPosition()
		' AutoScrollPosition reads back negative but is set with positive values, so a recorded
		' (0,-120) is restored as (0,120).
		pnlSelections.AutoScrollPosition = New Point(Math.Abs(ptrAutoScrollPosition.X), Math.Abs(ptrAutoScrollPosition.Y))
	End Sub

#End Region

End Class
