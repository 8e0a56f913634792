''' <summary>
''' A modal options dialog that carries four settings in and out through its properties: a minutes
''' value, a highlight hours value, a time display mode and a show-deleted flag. The caller sets the
''' properties before showing the form. Load copies them into the controls through FillForm, and OK
''' copies the controls back and reports DialogResult.OK, while Cancel closes without touching the
''' fields. A minutes value of zero maps to the Never choice in both directions.
''' </summary>
Public Class frmManageServicesOptions
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Class-Level Variables"

    Private intMinutes As Integer
    Private intHours As Integer
    Private intRESTimeDisplay As TELLERA.Common.Constants.RESTimeDisplay
    Private blnShowDeleted As Boolean

#End Region

#Region "Properties"

    Public Property Minutes() As Integer
        Get
            Return intMinutes
        End Get
        Set(ByVal value As Integer)
            intMinutes = value
        End Set
    End Property

    Public Property Hours() As Integer
        Get
            Return intHours
        End Get
        Set(ByVal value As Integer)
            intHours = value
        End Set
    End Property

    Public Property RESTimeDisplay() As TELLERA.Common.Constants.RESTimeDisplay
        Get
            Return intRESTimeDisplay
        End Get
        Set(ByVal value As TELLERA.Common.Constants.RESTimeDisplay)
            intRESTimeDisplay = value
        End Set
    End Property

    Public Property ShowDeleted() As Boolean
        Get
            Return blnShowDeleted
        End Get
        Set(ByVal value As Boolean)
            blnShowDeleted = value
        End Set
    End Property

#End Region

#Region "Control Events"

    Private Sub frmManageServicesOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Moving focus to the button takes it off the numeric boxes, so any text typed there
            ' is committed before Value is read.
            btnOK.Focus()

            ' Never always yields 0 minutes, whatever numMinutes shows.
            If rdoNever.Checked Then
                intMinutes = 0
            Else
                intMinutes = CInt(numMinutes.Value)
            End If

            ' If none of the three radios is checked, the display mode keeps its earlier value.
            If rdoNone.Checked Then
                intRESTimeDisplay = Common.Constants.RESTimeDisplay.None
            ElseIf rdoEventTime.Checked Then
                intRESTimeDisplay = Common.Constants.RESTimeDisplay.EventTime
            ElseIf rdoReservedTime.Checked Then
                intRESTimeDisplay = Common.Constants.RESTimeDisplay.ReservedTime
            End If

            intHours = CInt(numHighlightHours.Value)
            blnShowDeleted = chkShowDeleted.Checked

            ' The caller should read the properties only when this OK result comes back.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both radios, so switching either way passes through here.
    ''' </summary>
    Private Sub rdoNever_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoNever.CheckedChanged, rdoEvery.CheckedChanged
        Try
            If rdoNever.Checked Then
                numMinutes.Value = 0
                pnlEvery.Enabled = False
            Else
                pnlEvery.Enabled = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Methods"

    Private Sub FillForm()
        Try
            ' For example, Minutes = 0 checks Never, which fires the handler above, zeroing
            ' numMinutes and disabling its panel.
            If intMinutes = 0 Then
                rdoNever.Checked = True
            Else
                rdoEvery.Checked = True
                numMinutes.Value = intMinutes
            End If

            Select Case intRESTimeDisplay
                Case Common.Constants.RESTimeDisplay.None
                    rdoNone.Checked = True
                Case Common.Constants.RESTimeDisplay.EventTime
                    rdoEventTime.Checked = True
                Case Common.Constants.RESTimeDisplay.ReservedTime
                    rdoReservedTime.Checked = True
            End Select

            ' A value outside the control's Minimum and Maximum throws, which skips the checkbox
            ' line below.
            numHighlightHours.Value = intHours

            chkShowDeleted.Checked = blnShowDeleted
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
