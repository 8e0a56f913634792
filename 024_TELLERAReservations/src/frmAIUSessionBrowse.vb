' Lists AIU sessions, retrieved with "tellera_RES_AIU_Sessions" and "SessionCode", and opens them
' through overrides of the base BrowseForm. New and Edit open frmAIUSessionEdit, and Load opens
' the selected session in frmAIUWizard. Each action first replaces TELLERAObject with a fresh
' AIUSession.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmAIUSessionBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

    'Constructors
    Sub New()
        MyBase.New()

        'Required for Windows Form Designer support
        InitializeComponent()

    End Sub

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        Try
            ' Does nothing unless ItemSelected reports a selected row.
            If Not ItemSelected() Then Return

            'Load the selected Form
            Me.TELLERAObject = New AIUSession
            Dim dgvRow As DataGridViewRow = Me.dgvBrowse.RowSelected
            ' Cell index 4 (the fifth column) supplies the key for Load; CInt throws on an empty
            ' or non-numeric value, and the Catch sends that to ErrorHandler.
            Me.TELLERAObject.Load(CInt(dgvRow.Cells(4).Value))

            Dim frmAIU As New frmAIUWizard(Me.TELLERAObject)
            ' Sharing this form's MdiParent opens the wizard as a child in the same container.
            frmAIU.MdiParent = Me.MdiParent
            frmAIU.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


    'Setup Form Specifics
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        Me.TELLERAObject = New AIUSession
        Me.Project = 1
        Me.ListType = "Sessions"
        Me.HideViewOptions = True

        Me.dgvBrowse.DateFormat = TELLERAUser.FormatDateShortPlusDay

    End Sub

    'Provide access to Edit form, if appropriate
    Protected Overrides Function EditItem() As Boolean

        Me.TELLERAObject = New AIUSession
        ' Returns True only when the base call succeeds; otherwise it falls through to the default
        ' False.
        If MyBase.EditItem() Then
            Me.OpenItem(New frmAIUSessionEdit(Me.TELLERAObject))
            Return True
        End If

    End Function

    'Provide access to New form
    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New AIUSession
        Me.OpenItem(New frmAIUSessionEdit(Me.TELLERAObject))
    End Sub

    ''Get Data
    Protected Overrides Function GetListData() As System.Data.DataView
        Return GetSessions()
    End Function

    Private Function GetSessions() As DataView

        Try
            Dim Data As New TELLERA.Common.DataAccessComponent
            Try
                Dim Sessions As DataView = Data.Retrieve("tellera_RES_AIU_Sessions", _
                                                         "SessionCode")

                Return Sessions
            Finally
                ' Disposes the component even when Retrieve throws, before the outer Catch runs.
                Data.Dispose()
            End Try

        Catch ex As Exception
            ErrorHandler(ex)
            ' After an error the caller receives Nothing instead of a view.
            Return Nothing
        End Try

    End Function

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' Lines the Load button up with New; the null check covers calls made before the button
        ' exists.
        If btnLoad IsNot Nothing Then btnLoad.Left = btnNew.Left
    End Sub

End Class
