' A dialog that lists the crosslistings for one domain term and course in a grid, then sets the
' row the user picks as the parent. The constructor stores the term, its published flag and the
' course, and the Load handler uses them to fill the grid. Set Parent reads the selected row, asks
' for confirmation, and runs a stored procedure with that row's ID. Errors in either step go to
' Functions.ErrorHandler, and the form then stays open.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmSharesSpaceChangeParent
    Private intDomainTermID As Integer
    Private intCourseID As Integer
    Private blnTermPublished As Boolean

    Private Sub frmSharesSpaceChangeParent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FillForm()
    End Sub
    Private Sub btnSetParent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetParent.Click
        Call SetParent()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal intDomain As Integer, ByVal blnPublished As Boolean, ByVal intCourse As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intDomainTermID = intDomain
        blnTermPublished = blnPublished
        intCourseID = intCourse
    End Sub

    Private Sub FillForm()
        Try
            ' Uses the constructor's values, which are always set before Load runs.
            Me.dgvCourses.DataSource = Common.List.CampusCrosslistings(intDomainTermID, intCourseID)
        Catch ex As System.Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetParent()
        Try

            Dim row As DataGridViewRow = dgvCourses.RowSelected()
            Dim strPub As String = String.Empty
            If row Is Nothing Then
                ' The Catch below passes this message to ErrorHandler, so the dialog stays open
                ' for another choice.
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            ' Overwrites the course passed to the constructor, so the procedure gets the chosen
            ' row's ID.
            intCourseID = CInt(row.Cells("ID").Value)

            ' For a published term, a re-publish warning is added to the prompt.
            If blnTermPublished = True Then
                strPub = " All of the Courses listed will be RE-PUBLISHED."
            End If

            ' The default button is No, so pressing Enter cancels.
            If MessageBox.Show("'" & row.Cells("Course").Value & "' will be set as the Parent for the Courses listed." & strPub & " Is it OK to continue?", "Set Parent", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If



            Dim dac As New Common.DataAccessComponent()

            ' define the parameter collection
            Dim oParameters As SqlParameterCollection = dac.ParameterCollection()

            'Add the parameters as generic parameters
            oParameters.Add("@CourseID", SqlDbType.Int).Value = intCourseID

            'Execute procedure
            dac.Execute("tellera_CAM_SetParentCourse", oParameters)


            ' OK is set only when the procedure ran without throwing.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub
End Class
