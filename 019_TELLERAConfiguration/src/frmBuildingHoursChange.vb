' A dialog for choosing how a building's hours are set: specific open and close times, always
' open, or closed, with closed also offering a virtual-only option. The caller sets Mode,
' OpenTime, CloseTime and VirtualOnly before showing the form. Load copies the stored times into
' the time pickers, and the first Activated checks the matching option. OK validates the choice,
' records the resulting mode and returns DialogResult.OK, after which the caller reads the
' properties back.
Option Explicit On
Option Strict On

Imports TELLERA.Common.Globals.Variables

Public Class frmBuildingHoursChange
    Inherits TELLERA.Common.BaseObjects.GenericForm
#Region " Windows Form Designer generated code "

    Public Enum BuildingHoursMode
        BuildingHours
        Open
        Closed
    End Enum
    Private intMode As BuildingHoursMode
    Public Property Mode() As BuildingHoursMode
        Get
            Return intMode
        End Get
        Set(ByVal Value As BuildingHoursMode)
            intMode = Value
        End Set
    End Property
    Private dteOpen As DateTime
    ''' <summary>
    ''' The setter only stores the value for Load to copy into timOpen, so it must be set before the
    ''' form loads, while the getter reads whatever the picker now shows.
    ''' </summary>
    Public Property OpenTime() As DateTime
        Get
            Return timOpen.TimeSelected
        End Get
        Set(ByVal Value As DateTime)
            dteOpen = Value
        End Set
    End Property
    Private dteClose As DateTime
    Public Property CloseTime() As DateTime
        Get
            Return timClose.TimeSelected
        End Get
        Set(ByVal Value As DateTime)
            dteClose = Value
        End Set
    End Property
    Private blnWebOnly As Boolean
    ''' <summary>
    ''' The getter reads the checkbox, which the option handler clears whenever Closed is not
    ''' selected. The setter's value is applied only when Activated selects Closed.
    ''' </summary>
    Public Property VirtualOnly() As Boolean
        Get
            Return chkVirtualOnly.Checked
        End Get
        Set(ByVal Value As Boolean)
            blnWebOnly = Value
        End Set
    End Property
#End Region


    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set while the handler runs so that events raised by its own control changes are ignored.
    ''' </summary>
    Private blnHandle As Boolean
    Private Sub rdoBuildingHours_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rdoClosed.CheckedChanged, rdoOpen.CheckedChanged, rdoBuildingHours.CheckedChanged
        Try
            If blnHandle Then Exit Sub
            blnHandle = True
            ' The virtual-only box is shown only for Closed and the time panel only for building
            ' hours.
            chkVirtualOnly.Visible = eventSender Is rdoClosed
            pnlBuildingHours.Visible = eventSender Is rdoBuildingHours
            If eventSender Is rdoBuildingHours Then timOpen.Focus()
            If Not chkVirtualOnly.Visible Then chkVirtualOnly.Checked = False
            blnHandle = False
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ensures the initial option is chosen once, on the first activation only, so re-activating
    ''' the form keeps the user's selection.
    ''' </summary>
    Private blnInitDisplay As Boolean
    Private Sub frmBuildingHoursChange_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Try
            If Not blnInitDisplay Then
                blnInitDisplay = True
                Select Case intMode
                    Case BuildingHoursMode.BuildingHours
                        rdoBuildingHours.Checked = True
                    Case BuildingHoursMode.Closed
                        rdoClosed.Checked = True
                        chkVirtualOnly.Checked = blnWebOnly
                    Case BuildingHoursMode.Open
                        rdoOpen.Checked = True
                End Select
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnOK.Click
        Try
            ' When both pickers hold the Load placeholder date, set hours become Open. For
            ' example, with no times entered, the mode saved below is Open.
            If rdoBuildingHours.Checked AndAlso timOpen.TimeSelected = #1/1/1900# AndAlso timClose.TimeSelected = #1/1/1900# Then
                Me.rdoOpen.Checked = True
            End If
            If rdoBuildingHours.Checked Then
                intMode = BuildingHoursMode.BuildingHours
                ' Nothing and #1/2/1900# both count as no time entered. The exception goes to
                ' ErrorHandler, skipping the DialogResult and Close, so the dialog stays open with
                ' focus on the empty picker.
                If timOpen.TimeSelected = Nothing OrElse timOpen.TimeSelected = #1/2/1900# Then
                    timOpen.Focus()
                    Throw New Exception("Open Time is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                End If
                If timClose.TimeSelected = Nothing OrElse timClose.TimeSelected = #1/2/1900# Then
                    timClose.Focus()
                    Throw New Exception("Close Time is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                End If
            ElseIf rdoClosed.Checked Then
                intMode = BuildingHoursMode.Closed
            Else
                intMode = BuildingHoursMode.Open
            End If
            ' Mode is the only property refreshed here; the times and the virtual flag are read
            ' live from the controls.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmBuildingHoursChange_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Me.rdoBuildingHours.Text = "Set " & TELLERASettings.BuildingTitleSingular & " Hours"
            Me.Text = TELLERASettings.BuildingTitleSingular & " Hours"
            timOpen.TimeFormat = TELLERAUser.FormatTime
            timClose.TimeFormat = TELLERAUser.FormatTime
            ' Pickers are seeded only if at least one time was supplied; the missing one gets
            ' #1/1/1900#. For example, with only an 8:00 open time, close becomes #1/1/1900#, and
            ' if both times are missing the pickers keep their defaults.
            If dteOpen <> Nothing OrElse dteClose <> Nothing Then
                If dteOpen = Nothing Then dteOpen = #1/1/1900#
                If dteClose = Nothing Then dteClose = #1/1/1900#
                timOpen.TimeSelected = dteOpen
                timClose.TimeSelected = dteClose
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
