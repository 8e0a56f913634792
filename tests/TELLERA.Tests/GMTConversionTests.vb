' Exercises the GMT conversion wizard's Assign step without showing the form. Wizard builds the
' form, puts a sorted buildings view into its private field, and binds that view to the grid and a
' two-zone table to the combo box. Item and Run reach non-public controls and methods by
' reflection. Zone reads a building's zone ID and caption back from the same view. Each test
' clears the watcher's messages first, then runs AssignTimeZone and checks the buildings table and
' the messages.
Imports System.Reflection
Imports TELLERA.Common.Globals

''' <summary>
''' The GMT conversion wizard's per-building page: Assign gives the selected buildings the chosen
''' time zone in the buildings view that Finish writes from. The lists come from the server on
''' load, so the form is not shown; the buildings (columns of its query) and zones are set here.
''' </summary>
Public Class GMTConversionTests

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts with a fresh global
    ''' exception, settings and user.
    ''' </summary>
    Public Sub New()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
    End Sub

    ''' <summary>
    ''' The designer's controls are reached as properties, public or not, by name.
    ''' </summary>
    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>
    ''' GetMethod returns Nothing for an unknown name, so a misspelt method fails with a
    ''' NullReferenceException at Invoke.
    ''' </summary>
    Private Shared Sub Run(ByVal frm As Form, ByVal strMethod As String)
        frm.GetType().GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
    End Sub

    ''' <summary>Three unassigned buildings and two zones, bound as FillForm binds them.</summary>
    Private Shared Function Wizard() As TELLERA.frmGMTConversion
        Dim frm As New TELLERA.frmGMTConversion
        ' The form is never shown, so it is given a binding context for the grid and combo box to
        ' bind through.
        frm.BindingContext = New BindingContext

        Dim dtbBuildings As New DataTable
        dtbBuildings.Columns.Add("Description", GetType(String))
        dtbBuildings.Columns.Add("Time Zone", GetType(String))
        dtbBuildings.Columns.Add("ID", GetType(Integer))
        dtbBuildings.Columns.Add("TimeZoneID", GetType(Integer))
        dtbBuildings.Rows.Add("North Hall", "(unassigned)", 1, 0)
        dtbBuildings.Rows.Add("Annex", "(unassigned)", 2, 0)
        dtbBuildings.Rows.Add("Other", "(unassigned)", -10, 0)
        ' Sorting by Description orders the grid as Annex, North Hall, Other, unlike the insert
        ' order, so the tests pick rows by their ID cell.
        Dim dvwBuildings As New DataView(dtbBuildings) With {.Sort = "Description"}
        ' AssignTimeZone and Zone both work on this field, the same view the grid shows.
        frm.GetType().GetField("dvwBuildings", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, dvwBuildings)
        Item(Of TELLERA.Common.Controls.DataGridView)(frm, "dgvBuildings").DataSource = dvwBuildings

        Dim dtbZones As New DataTable
        dtbZones.Columns.Add("ID", GetType(Integer))
        dtbZones.Columns.Add("ShortDescription", GetType(String))
        dtbZones.Rows.Add(5, "Eastern")
        dtbZones.Rows.Add(8, "Pacific")
        Dim cboTimeZone As ComboBox = Item(Of ComboBox)(frm, "cboTimeZone")
        cboTimeZone.DataSource = dtbZones.DefaultView
        cboTimeZone.DisplayMember = "ShortDescription"
        ' With ID as ValueMember, SelectedValue is the zone ID, for example 8 for Pacific.
        cboTimeZone.ValueMember = "ID"
        ' The grid's saved column layout (TELLERAGridSettings) is read from the server at log-in;
        ' binding without it reports that, and the messages of interest come after.
        Return frm
    End Function

    Private Shared Function Zone(ByVal frm As Form, ByVal intBuilding As Integer) As Object()
        Dim dvw As DataView = CType(frm.GetType().GetField("dvwBuildings", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), DataView)
        ' Select searches the underlying table regardless of the view's sort; an unknown ID throws
        ' at index 0.
        Dim drw As DataRow = dvw.Table.Select("ID = " & intBuilding)(0)
        ' The ID and the caption are returned together, so a test can check that Assign changes
        ' both.
        Return {drw("TimeZoneID"), drw("Time Zone")}
    End Function

    <Fact>
    Public Sub AssignGivesTheSelectedBuildingsTheChosenZone()
        Using watcher As New MessageWatcher()
            Using frm As TELLERA.frmGMTConversion = Wizard()
                ' This discards what binding in Wizard reported, leaving only AssignTimeZone's
                ' messages.
                watcher.Messages.Clear()
                Dim dgv As DataGridView = Item(Of DataGridView)(frm, "dgvBuildings")
                Assert.Equal(3, dgv.Rows.Count)
                Item(Of ComboBox)(frm, "cboTimeZone").SelectedValue = 8
                dgv.ClearSelection()
                For Each dgr As DataGridViewRow In dgv.Rows
                    ' Cell 2 is ID, so every building except North Hall (ID 1) is selected: Annex
                    ' and Other.
                    dgr.Selected = (CInt(dgr.Cells(2).Value) <> 1)
                Next

                Run(frm, "AssignTimeZone")

                Assert.Empty(watcher.Messages)
                Assert.Equal(New Object() {8, "Pacific"}, Zone(frm, 2))
                Assert.Equal(New Object() {8, "Pacific"}, Zone(frm, -10))
                ' North Hall was not selected and keeps zone 0.
                Assert.Equal(New Object() {0, "(unassigned)"}, Zone(frm, 1))
                Assert.Equal(3, dgv.Rows.Count)
                ' The header carries the row count, still 3, so Assign neither adds nor removes
                ' buildings.
                Assert.Equal("Building (3)", dgv.Columns(0).HeaderText)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AssignWithoutAZoneIsRefusedAndChangesNothing()
        Using watcher As New MessageWatcher()
            Using frm As TELLERA.frmGMTConversion = Wizard()
                watcher.Messages.Clear()
                Dim dgv As DataGridView = Item(Of DataGridView)(frm, "dgvBuildings")
                ' The project's ComboBox clears the choice, leaving no zone selected.
                CType(Item(Of ComboBox)(frm, "cboTimeZone"), TELLERA.Common.Controls.ComboBox).SelectNothing()
                dgv.Rows(0).Selected = True

                Run(frm, "AssignTimeZone")

                ' The refusal must be the only message, and both buildings stay at zone 0,
                ' unassigned.
                Assert.Equal({"Time Zone is required."}, watcher.Messages)
                Assert.Equal(New Object() {0, "(unassigned)"}, Zone(frm, 1))
                Assert.Equal(New Object() {0, "(unassigned)"}, Zone(frm, 2))
            End Using
        End Using
    End Sub

End Class
