' Dialog for choosing a new state for one category, identified by the ID and description passed to
' the constructor. Load appends the description to the title and fills the state combo with the
' states listed for that category ID. The caller shows the dialog and, after DialogResult OK,
' reads CategoryStateID. Cancel closes without setting it, so it keeps its default of 0.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmChangeCategoryState

#Region " Form Variables "
    Private intCategoryID As Integer
    Private intCategoryStateID As Integer
    Private strCategory As String

#End Region 'Form Variables

#Region " Form Load "

    Public Sub New(ByVal intCategory As Integer, ByVal strCategoryDescription As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intCategoryID = intCategory
        strCategory = strCategoryDescription

    End Sub

    Public ReadOnly Property CategoryStateID() As Integer

        Get
            Return intCategoryStateID
        End Get

    End Property

    Private Sub frmChangeCategoryState_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

#End Region 'Form Load

#Region " Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            ' With no state chosen, the exception goes to ErrorHandler and the dialog stays open
            ' without a result.
            If cboState.CheckValueSelected() = Constants.EMSIDNothing Then
                Throw New Exception("State is required.", Variables.TELLERAException)
            End If
            intCategoryStateID = CInt(cboState.SelectedValue)
            DialogResult = Windows.Forms.DialogResult.OK
            Close()

        Catch exError As Exception
            ErrorHandler(exError)
        End Try

    End Sub

#End Region 'Events

#Region " Functions "

    Private Sub FillForm()

        Try
            ' For the description "Rooms", this appends " (Rooms)" to the designer-set title.
            Text &= " (" & strCategory & ")"
            cboState.DataSource = TELLERA.Common.List.CategoryStates(intCategoryID, True)

        Catch exError As Exception
            ErrorHandler(exError)
        End Try

    End Sub

#End Region 'Functions

End Class
