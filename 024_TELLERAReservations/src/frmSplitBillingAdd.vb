' Shows a dialog that captures one split-billing value for a group, either a billing reference or
' a PO number depending on the mode given to the constructor. The mode sets the label caption,
' which browse dialog the search button opens, and which validator the OK button runs. A value
' picked from a browse dialog fills the text box and both public properties, while typing in the
' box clears the description. After a valid OK the dialog returns OK and closes, so the caller
' reads SplitBillingValue and SplitBillingDescription afterwards.
Imports TELLERA.Configuration

Public Class frmSplitBillingAdd

#Region "Private Declarations"

    ''' <summary>
    ''' Read by every Select Case in the form; a mode matching neither case leaves the label
    ''' unchanged, makes search do nothing and keeps OK from ever closing the dialog.
    ''' </summary>
    Private intSplitBillingMode As Common.Constants.SplitBillingMode

    ''' <summary>
    ''' Passed to both browse dialogs and both validators, so lookups and checks use the group given
    ''' at construction.
    ''' </summary>
    Private intGroupID As Integer

    Private _SplitBillingValue As String
    Public Property SplitBillingValue() As String 
        Get
            Return _SplitBillingValue
        End Get
        Set(ByVal Value As String)
            _SplitBillingValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the browse dialogs set this, so a typed value ends with an empty description.
    ''' </summary>
    Private _SplitBillingDescription As String
    Public Property SplitBillingDescription() As String
        Get
            Return _SplitBillingDescription
        End Get
        Set(ByVal Value As String)
            _SplitBillingDescription = Value
        End Set
    End Property

#End Region

#Region "Form Actions"

    Private Sub frmSplitBillingAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        GetSplitBillingValue()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SelectSplitBillingValue()

    End Sub

    Private Sub txtSplitBillingValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSplitBillingValue.TextChanged

        ' A typed edit no longer matches the browsed entry, so its description is dropped.
        SplitBillingDescription = String.Empty

    End Sub

#End Region

#Region "Form Functions"

    Public Sub New(ByVal intGroup As Integer, ByVal intMode As Common.Constants.SplitBillingMode)

        ' Delegates with an empty initial value, so the text box starts blank.
        Me.New(intGroup, intMode, String.Empty)

    End Sub

    Public Sub New(ByVal intGroup As Integer, ByVal intMode As Common.Constants.SplitBillingMode, ByVal strValue As String)

        InitializeComponent()

        intSplitBillingMode = intMode
        ' Kept in the property because the text box is only filled in FillForm when the form
        ' loads.
        SplitBillingValue = strValue

        intGroupID = intGroup

    End Sub

    Private Sub FillForm()

        Try

            Select Case intSplitBillingMode

                Case Common.Constants.SplitBillingMode.BillingRef
                    lblSplitBilling.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & ":"

                Case Common.Constants.SplitBillingMode.PONumber
                    lblSplitBilling.Text = Common.Globals.Variables.TELLERASettings.PONumberTitle & ":"

            End Select

            txtSplitBillingValue.Text = SplitBillingValue

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub GetSplitBillingValue()

        Try

            Select Case intSplitBillingMode

                Case Common.Constants.SplitBillingMode.BillingRef
                    GetBillingReference()

                Case Common.Constants.SplitBillingMode.PONumber
                    GetPONumber()

            End Select

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub GetBillingReference()

        Try

            Dim frmReferenceBrowse As New frmBillingReferenceBrowse(intGroupID)
            If frmReferenceBrowse.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                ' Setting the text raises TextChanged, which clears the description, so the
                ' description must be assigned after this line or it would be lost.
                txtSplitBillingValue.Text = frmReferenceBrowse.BillingReference
                SplitBillingValue = frmReferenceBrowse.BillingReference
                SplitBillingDescription = frmReferenceBrowse.BillingReferenceDescription

            End If
            ' Runs whether or not the browse was confirmed, but an exception thrown earlier in the
            ' Try skips it.
            frmReferenceBrowse.Dispose()
            frmReferenceBrowse = Nothing

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub GetPONumber()

        Try

            Dim frmPOBrowse as New frmPONumberBrowse(intGroupID)
            If frmPOBrowse.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                txtSplitBillingValue.Text = frmPOBrowse.PONumber
                SplitBillingValue = frmPOBrowse.PONumber
                SplitBillingDescription = frmPOBrowse.PONumberDescription

            End If
            frmPOBrowse.Dispose()
            frmPOBrowse = Nothing

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SelectSplitBillingValue()

        Try

            Dim blnValueValid As Boolean

            ' An empty value throws an error titled with the configured caption; the Catch below
            ' reports it through ErrorHandler and the dialog stays open.
            If txtSplitBillingValue.Text = String.Empty Then

                Select Case intSplitBillingMode

                    Case Common.Constants.SplitBillingMode.BillingRef
                        Throw New System.Exception(Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & " is required.", Common.Globals.Variables.TELLERAException)

                    Case Common.Constants.SplitBillingMode.PONumber
                        Throw New System.Exception(Common.Globals.Variables.TELLERASettings.PONumberTitle & " is required.", Common.Globals.Variables.TELLERAException)

                End Select

            End If

            Select Case intSplitBillingMode

                Case Common.Constants.SplitBillingMode.BillingRef
                    blnValueValid = Functions.ValidateBillingReference(txtSplitBillingValue.Text, intGroupID)

                Case Common.Constants.SplitBillingMode.PONumber
                    blnValueValid = Functions.ValidatePONumber(txtSplitBillingValue.Text, intGroupID)

            End Select

            ' A failed validation does nothing here, so the dialog stays open for another try.
            If blnValueValid = True Then

                ' The property takes the final text; the description is left as the browse or an
                ' edit last set it.
                SplitBillingValue = txtSplitBillingValue.Text

                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            End If

        Catch ex As System.Exception

            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
