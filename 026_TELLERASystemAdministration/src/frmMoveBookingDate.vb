' A dialog where the user picks how to shift booking dates: later or earlier by a number of days,
' or to one specific date. On load, FillForm binds the combo to three fixed choices and preselects
' "later". Changing the choice shows the panel that holds the matching input. OK validates the
' input, copies the choice into the public properties and sets DialogResult to OK, so the caller
' should read those properties only after an OK result.
Imports TELLERA.Common.Globals

Public Class frmMoveBookingDate
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Public Enums"
    ''' <summary>
    ''' These numbers are stored in the combo's ID column and cast back from SelectedValue, so each
    ''' row maps to its enum member through them.
    ''' </summary>
    Public Enum DateChangeType As Integer
        MoveForward = 1
        MoveBackward = 2
        MoveSpecific = 3
    End Enum

#End Region

#Region "Public Proeprties"

    ''' <summary>
    ''' Only btnOK_Click sets these, and only after its checks pass.
    ''' </summary>
    Public Property MoveType() As DateChangeType
    Public Property NumberOfDays() As Integer
    Public Property SpecificDate() As Date

#End Region

#Region "Local Events"
    Private Sub frmMoveBookingDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Shows the days panel for forward or backward, the date panel for a specific date, and hides
    ''' both when nothing is selected.
    ''' </summary>
    Private Sub cboChangeBookingDate_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboChangeBookingDate.SelectionChangeCommitted, cboChangeBookingDate.SelectedValueValidated
        Try
            If cboChangeBookingDate.CheckValueSelected = Common.Constants.EMSIDNothing Then
                pnlNumberOfDays.Visible = False
                pnlSpecificDate.Visible = False
            Else
                Select Case CType(cboChangeBookingDate.SelectedValue, DateChangeType)
                    Case DateChangeType.MoveForward, DateChangeType.MoveBackward
                        pnlNumberOfDays.Visible = True
                        pnlSpecificDate.Visible = False
                    Case DateChangeType.MoveSpecific
                        pnlNumberOfDays.Visible = False
                        pnlSpecificDate.Visible = True
                End Select
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            If cboChangeBookingDate.CheckValueSelected = Common.Constants.EMSIDNothing Then
                ' Throwing here skips the assignments and Close below, so the dialog stays open
                ' and the properties keep their earlier values.
                Throw New Exception("Change Type is required.", TELLERAException)
            End If
            If cboChangeBookingDate.SelectedValue = DateChangeType.MoveSpecific AndAlso calBookingDate.DateSelected = Date.MinValue Then
                Throw New Exception("Specific Date is required.", TELLERAException)
            End If
            MoveType = CType(cboChangeBookingDate.SelectedValue, DateChangeType)
            ' Both values are copied whatever the type, so the caller must use the one that
            ' matches MoveType.
            NumberOfDays = txtNumberOfDays.Value
            SpecificDate = calBookingDate.DateSelected
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


#End Region

#Region "Private Methods"
    Private Sub FillForm()
        Try

            calBookingDate.DateFormat = TELLERAUser.FormatDateShortPlusDay

            ' The view sorts by Description, so the list reads Earlier, Later, To Specific Date.
            ' Selecting by value still picks the Later row (ID 1).
            cboChangeBookingDate.DataSource = DateChangeTypes()
            cboChangeBookingDate.SelectedValue = DateChangeType.MoveForward

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function DateChangeTypes() As DataView

        Dim dtData As New DataTable("Data")
        Dim dvData As New DataView
        Dim dRow As DataRow

        dtData.Columns.Add("Description", Type.GetType("System.String"))
        ' Int32 matches the enum's Integer base, which lets the CType casts on SelectedValue
        ' succeed.
        dtData.Columns.Add("ID", Type.GetType("System.Int32"))

        dRow = dtData.NewRow
        dRow(0) = "Reschedule Bookings Later"
        dRow(1) = DateChangeType.MoveForward
        dtData.Rows.Add(dRow)

        dRow = dtData.NewRow
        dRow(0) = "Reschedule Bookings Earlier"
        dRow(1) = DateChangeType.MoveBackward
        dtData.Rows.Add(dRow)

        dRow = dtData.NewRow
        dRow(0) = "Reschedule Bookings To Specific Date"
        dRow(1) = DateChangeType.MoveSpecific
        dtData.Rows.Add(dRow)

        dvData.Table = dtData
        dvData.Sort = "Description"
        ' Blocking new and deleted rows keeps the three choices fixed while the combo is bound.
        dvData.AllowNew = False
        dvData.AllowDelete = False

        Return dvData

    End Function

#End Region

End Class
