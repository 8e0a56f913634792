''' <summary>
''' Campus Data Overview, a recovery function: how many rows the main Campus tables hold, one line
''' per table, so a support user sees at once what Campus data the database carries.
''' </summary>
Public Class frmCampusOverview
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Caption and table of each line.
    ''' </summary>
    Private Shared ReadOnly Tables As String(,) = {
        {"Terms", "tblCampusTerm"}, {"Units", "tblCampusUnit"}, {"Subjects", "tblCampusSubject"},
        {"Instructors", "tblCampusInstructor"}, {"Courses", "tblCampusCourse"},
        {"Course Dates", "tblCampusCourseDates"}, {"Course Date Rooms", "tblCampusCourseDatesRoom"},
        {"Preferences", "tblCampusPreference"}}

    Private WithEvents dgvOverview As New TELLERA.Common.Controls.DataGridView
    Private WithEvents btnClose As New TELLERA.Common.Controls.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Campus Data Overview"
        Me.Name = "frmCampusOverview"
        Me.ClientSize = New System.Drawing.Size(420, 300)
        ' With no placeholder row for new entries, the grid shows exactly one line per table.
        dgvOverview.AllowUserToAddRows = False
        dgvOverview.ReadOnly = True
        dgvOverview.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        dgvOverview.Location = New System.Drawing.Point(8, 8)
        dgvOverview.Size = New System.Drawing.Size(404, 250)
        btnClose.Text = "&Close"
        btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnClose.Location = New System.Drawing.Point(337, 266)
        Me.Controls.Add(dgvOverview)
        Me.Controls.Add(btnClose)
    End Sub

    Private Sub frmCampusOverview_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Dim strSQL As New System.Text.StringBuilder
            ' Builds one statement with a SELECT for each Tables row, joined by UNION ALL; row 0
            ' gives SELECT 0 AS Sequence, @Caption0 AS Description, COUNT(*) AS [Count] FROM
            ' tblCampusTerm. Table names come from the fixed array, and captions go in as
            ' parameters.
            For i As Integer = 0 To Tables.GetUpperBound(0)
                If i > 0 Then strSQL.Append(" UNION ALL ")
                strSQL.Append("SELECT " & i & " AS Sequence, @Caption" & i & " AS Description, COUNT(*) AS [Count] FROM " & Tables(i, 1))
            Next

            Dim objData As New TELLERA.Common.DataAccessComponent
            Dim sqlParams As SqlClient.SqlParameterCollection = objData.ParameterCollection
            ' The names must match the @Caption0 to @Caption7 placeholders built above, one per
            ' Tables row in the same index order.
            For i As Integer = 0 To Tables.GetUpperBound(0)
                sqlParams.Add("@Caption" & i, SqlDbType.NVarChar).Value = Tables(i, 0)
            Next

            ' The union runs as a single statement, so if any one table cannot be read, no counts
            ' are shown and the error goes to ErrorHandler.
            dgvOverview.DataSource = objData.Retrieve(strSQL.ToString, "Sequence", sqlParams)
            objData.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
