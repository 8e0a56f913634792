' Lets the user view and change one EventType through a form whose base class receives the object
' in the constructor. FillForm copies the event type's text, flags, colours and comment and
' reminder type lists into the controls. GetFieldValues copies them back in the same order.
' Colours are stored as ARGB integers and shown as label background colours. The two colour
' buttons share one colour dialog.
#Region "Imports statements"

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.List
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Generator
#End Region

Public Class frmEventTypeEdit

#Region "Constructors/Destructors"

    ''' <summary>
    ''' The event type is held by the base form and read back here through TELLERAObject, cast to
    ''' EventType.
    ''' </summary>
    Public Sub New(ByVal objEventType As EventType)
        MyBase.New(objEventType)

        'This call is required by the Windows Form Designer.

        InitializeComponent()

        'Application specific code may be added after the call to InitializeComponent().
    End Sub

#End Region

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Clicking the button or double-clicking the swatch label both open the dialog, and only OK
    ''' changes the label, so Cancel keeps the previous colour.
    ''' </summary>
    Private Sub btnReservationColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReservationColor.Click, lblReserationColor.DoubleClick
        Try
            Dim resultOK As DialogResult = clrEventType.ShowDialog(Me)
            If resultOK = DialogResult.OK Then
                lblReserationColor.BackColor = clrEventType.Color
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog instance is shared with the reservation colour, so it opens on whichever colour
    ''' was chosen last.
    ''' </summary>
    Private Sub btnEventColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEventColor.Click, lblEventColor.DoubleClick
        Try
            Dim resultOK As DialogResult = clrEventType.ShowDialog(Me)
            If resultOK = DialogResult.OK Then
                lblEventColor.BackColor = clrEventType.Color
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Protected Methods"

    Protected Overrides Sub FillForm()
        Try
            ' Setting the cursor back in Finally means it is restored even when loading fails.
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            txtDescription.Text = CType(Me.TELLERAObject, EventType).Description
            chkInternal.Checked = CType(Me.TELLERAObject, EventType).Internal
            chkDisplayOnWeb.Checked = CType(Me.TELLERAObject, EventType).DisplayOnWeb
            chkAllowWebRequest.Checked = CType(Me.TELLERAObject, EventType).AllowWebRequest
            chkAvailableToAllTemplates.Checked = CType(Me.TELLERAObject, EventType).AvailableToAllWebTemplates
            ' FromArgb takes alpha from the high byte, so a stored &HFF0000FF gives opaque blue,
            ' and ToArgb in GetFieldValues turns it back into the same integer.
            lblReserationColor.BackColor = Color.FromArgb(CType(Me.TELLERAObject, EventType).ReservationColor)
            lblEventColor.BackColor = Color.FromArgb(CType(Me.TELLERAObject, EventType).EventColor)

            ' If the event type has no list, the picker is given the list returned by
            ' CommentTypes(0) instead.
            If CType(Me.TELLERAObject, EventType).CommentTypes IsNot Nothing Then
                pikCommentTypes.Items = CType(Me.TELLERAObject, EventType).CommentTypes
            Else
                pikCommentTypes.Items = TELLERA.Common.List.CommentTypes(0)
            End If

            If CType(Me.TELLERAObject, EventType).ReminderTypes IsNot Nothing Then
                pikReminderTypes.Items = CType(Me.TELLERAObject, EventType).ReminderTypes
            Else
                pikReminderTypes.Items = TELLERA.Common.List.ReminderTypes(0)
            End If

            ' Security
            If CType(Me.TELLERAObject, EventType).None Then
                txtDescription.Enabled = False
                chkInternal.Enabled = False
                gbVirtual.Enabled = False
                chkInactive.Enabled = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, EventType).Description = txtDescription.Text
        CType(Me.TELLERAObject, EventType).Internal = chkInternal.Checked
        CType(Me.TELLERAObject, EventType).DisplayOnWeb = chkDisplayOnWeb.Checked
        CType(Me.TELLERAObject, EventType).AllowWebRequest = chkAllowWebRequest.Checked
        CType(Me.TELLERAObject, EventType).AvailableToAllWebTemplates = chkAvailableToAllTemplates.Checked
        CType(Me.TELLERAObject, EventType).ReservationColor = lblReserationColor.BackColor.ToArgb
        CType(Me.TELLERAObject, EventType).EventColor = lblEventColor.BackColor.ToArgb
        ' Whatever the picker holds is written back, so a type that started with no list receives
        ' the fallback list loaded in FillForm.
        CType(Me.TELLERAObject, EventType).CommentTypes = pikCommentTypes.Items
        CType(Me.TELLERAObject, EventType).ReminderTypes = pikReminderTypes.Items
    End Sub

#End Region

End Class
