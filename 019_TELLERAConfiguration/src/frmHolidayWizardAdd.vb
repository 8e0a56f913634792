' Collects a holiday's date, description, calendar style and notes in a dialog, and lets the
' caller read them through read-only properties that return the live control values. On load, the
' calendar style list is filled and spell checking is attached. OK checks the fields in a fixed
' order, focusing the first one that fails. The dialog closes with DialogResult.OK only when every
' check passes.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.DataAccess

Public Class frmHolidayWizardAdd

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

#Region " Objects "
    Public ReadOnly Property HolidayDate() As DateTime
        Get
            Return calDate.DateSelected
        End Get
    End Property
    Public ReadOnly Property Description() As String
        Get
            Return txtDescription.Text
        End Get
    End Property
    Public ReadOnly Property CalendarStyleID() As Integer
        Get
            ' SelectedValue is an Object, so it is converted to Integer here when read.
            Return cboCalendarStyle.SelectedValue
        End Get
    End Property
    Public ReadOnly Property CalendarStyle() As String
        Get
            Return Me.cboCalendarStyle.Text
        End Get
    End Property
    Public ReadOnly Property Notes() As String
        Get
            Return txtNotes.Text
        End Get
    End Property
#End Region

#Region " Private Routines "
    Private Sub frmHolidayWizardAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' A default Date (New Date, 1/1/0001) counts as no date chosen.
            If (Me.calDate.DateSelected = New Date) Then
                Me.calDate.Focus()
                Throw New Exception("Date is required.", TELLERAException)
            ElseIf (Me.txtDescription.Text = String.Empty) Then
                Me.txtDescription.Focus()
                Throw New Exception("Description is required.", TELLERAException)
            ElseIf (Me.txtDescription.Text.Length > 50) Then
                Me.txtDescription.Focus()
                Throw New Exception("Description must be 50 characters long or less.", TELLERAException)
            ElseIf (Me.cboCalendarStyle.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                ' No control is focused for this check, unlike the earlier ones.
                Throw New Exception("Calendar Style is required.", TELLERAException)
            Else
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            ' Every validation failure is thrown and caught here, so the form stays open with
            ' DialogResult unset.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            'Populate entity specific list
            Me.cboCalendarStyle.DataSource = TELLERA.Common.List.CalendarStyles(True)

            Me.AddSpellCheckControls(Me.txtDescription, Me.txtNotes)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
