' Dialog that collects a cancel reason from a list, the name of who cancelled, and optional or
' required notes. On load the reason list is filled and the notes box is registered for spell
' checking. OK runs ValidateFields, which copies the inputs into private fields exposed by
' read-only properties and returns OK as the dialog result. Cancel closes without storing
' anything, so callers should read the properties only after DialogResult.OK.
Imports TELLERA.Common.Globals

Public Class frmBookingCancel

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " TELLERA Generated Code "

#End Region
#Region " Class Variables "
    ''' <summary>
    ''' These four fields are written together, only when ValidateFields passes; until then they
    ''' keep their defaults (0 and Nothing).
    ''' </summary>
    Private intCancelReasonID As Integer
    Private strCancelBy As String
    Private strCancelReason As String
    Private strCancelReasonDescription As String
#End Region
#Region " Class Property Procedures"
    Public ReadOnly Property CancelBy() As String

        Get
            CancelBy = strCancelBy
        End Get

    End Property

    Public ReadOnly Property CancelReason() As String
        Get
            CancelReason = strCancelReason
        End Get
    End Property

    Public ReadOnly Property CancelReasonID() As Integer
        Get
            CancelReasonID = intCancelReasonID
        End Get
    End Property
    Public ReadOnly Property CancelReasonDescription() As String
        Get
            CancelReasonDescription = strCancelReasonDescription
        End Get
    End Property

#End Region
#Region " Control Event Handlers"
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click, btnCancel.Click

        If sender Is btnOK Then
            ' On failed validation the form stays open so the user can correct the fields.
            If ValidateFields() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            Me.Close()
        End If

    End Sub
#End Region
#Region "Form Event Handlers"
    Private Sub frmBookingCancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call FillForm()


    End Sub
#End Region
#Region " Menu Events "
    Private Sub mnuCheckSpelling_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheckSpelling.Click
        CheckSpelling()
    End Sub
#End Region
#Region " Class Methods"
    Private Sub FillForm()

        Try
            'fill cboCancelReason
            cboCancelReason.DataSource = Common.List.CancelReasons(True)
            cboCancelReason.DisplayMember = "Description"
            cboCancelReason.ValueMember = "ID"
            'This is really stupid but is required to force the control to display no selection!
            cboCancelReason.SelectedValue = 0

            ' Lets the Check Spelling menu item work on the notes box.
            AddSpellCheckControls(txtCancelReason)

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub
    Private Function ValidateFields() As Boolean

        Try

            Dim frmErrors As New Common.Globals.ErrorList

            ' Nothing when no reason is selected; the notes check below guards for this.
            Dim drv As Data.DataRowView = CType(cboCancelReason.SelectedItem, Data.DataRowView)

            If cboCancelReason.CheckValueSelected() = Constants.EMSIDNothing Then
                frmErrors.Add("Cancel Reason is required.")
                cboCancelReason.Focus()
            End If

            If txtCancelBy.Text = String.Empty Then
                frmErrors.Add("Who Cancelled this booking is required.")
                ' Focus moves only for the first error, so it lands on the topmost invalid field;
                ' with both reason and name missing the count here is 2 and the combo keeps focus.
                If frmErrors.Errors.Rows.Count = 1 Then txtCancelBy.Focus()
            ElseIf txtCancelBy.Text.Length > 50 Then
                frmErrors.Add("Who Cancelled this booking must be 50 characters long or less.")
                If frmErrors.Errors.Rows.Count = 1 Then txtCancelBy.Focus()
            End If

            ' Notes are mandatory only when the selected reason's RequireNotes column is nonzero;
            ' otherwise only the length is checked, so 256 characters fails and 255 passes.
            If drv IsNot Nothing AndAlso drv("RequireNotes") <> 0 AndAlso txtCancelReason.Text = String.Empty Then
                frmErrors.Add("Notes are required.")
                If frmErrors.Errors.Rows.Count = 1 Then txtCancelReason.Focus()
            ElseIf txtCancelReason.Text <> String.Empty AndAlso txtCancelReason.Text.Length > 255 Then
                frmErrors.Add("Notes must be 255 characters or less.")
                If frmErrors.Errors.Rows.Count = 1 Then txtCancelReason.Focus()
            End If

            ' On errors the list is shown and False is returned, leaving the stored values
            ' unchanged.
            If frmErrors.ErrorsExist Then
                frmErrors.Show()
                frmErrors = Nothing
                ValidateFields = False
            Else

                strCancelBy = txtCancelBy.Text
                strCancelReason = txtCancelReason.Text
                ' SelectedValue is the ID column because of the ValueMember set in FillForm; Text
                ' gives the displayed description.
                intCancelReasonID = CType(cboCancelReason.SelectedValue, Integer)
                strCancelReasonDescription = cboCancelReason.Text

                frmErrors = Nothing
                ValidateFields = True

            End If

        Catch excError As Exception
            ' After an exception the function returns its default False, so the dialog stays open.
            ErrorHandler(excError)
        End Try

    End Function
#End Region
End Class
