' Shows the available custom processes, one row for each CustomProcess enum value, sorted by
' description, with the running version. The Run button or a double-click reads the selected row's
' hidden ID back into the enum and dispatches on it. Most choices open a shared form instance
' inside this form's MDI parent, and one flags every profile room row in the database to reload
' its settings. Errors in each step go to the common ErrorHandler.
Imports TELLERA.Glance.Globals
Imports TELLERA.Common.Constants

Public Class frmCustomMain

    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' ** Close the form.

        Me.Close()

    End Sub
    Private Sub frmCustomMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click, lvwReport.DoubleClick
        ' ** Run the process.

        RunProcess()

    End Sub
    Private Sub FillForm()
        ' ** Fill the form.

        Try

            lblVersion.Text = "Version: " & Version

            ' ** List the processes.
            lvwReport.DataSource = Processes()
            ' The header carries the row count, e.g. four processes give "Description (4)".
            lvwReport.Columns.Item(0).Text = "Description (" & lvwReport.Items.Count & ")"
            lvwReport.AutoSizeColumns()

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Function Processes() As DataView
        ' ** Datatable of available CustomProcesses.
        Dim dtb As New DataTable("Data")
        Dim drw As DataRow
        Dim dvw As DataView = New DataView

        dtb.Columns.Add("Description", System.Type.GetType("System.String"))
        dtb.Columns.Add("ID", System.Type.GetType("System.Int32"))

        ' The description text comes from GetCustomProcess, and the enum value goes into the Int32
        ' "ID" column for RunProcess to read back.
        For Each intEnum As Globals.CustomProcess In System.Enum.GetValues(GetType(Globals.CustomProcess))
            drw = dtb.NewRow
            drw.Item(0) = GetCustomProcess(intEnum)
            drw.Item(1) = intEnum
            dtb.Rows.Add(drw)
        Next

        dvw.Table = dtb
        ' Sorting by description means list position no longer matches enum order, so RunProcess
        ' relies on the ID column rather than the row index.
        dvw.Sort = "Description"
        dvw.AllowNew() = False
        dvw.AllowDelete() = False
        Return dvw

    End Function
    Private Sub RunProcess()
        ' ** Run the process.

        Try

            ' ** Check parameter selections.
            If lvwReport.ItemSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)

            ' SubItems(1) holds the ID as text; CType turns a numeric string such as "2" into the
            ' enum value 2. Text that does not convert throws and ends up in the Catch below.
            Select Case CType(lvwReport.ItemSelected.SubItems(1).Text, Globals.CustomProcess)

                Case Globals.CustomProcess.Profiles
                    ' Setting MdiParent before Show opens the form inside the same MDI container;
                    ' BringToFront raises an instance that is already open.
                    frmProfileBrowse.Instance.MdiParent = Me.MdiParent
                    frmProfileBrowse.Instance.Show()
                    frmProfileBrowse.Instance.BringToFront()

                Case Globals.CustomProcess.Settings
                    frmGlobalSettings.Instance.MdiParent = Me.MdiParent
                    frmGlobalSettings.Instance.Width = 500
                    frmGlobalSettings.Instance.Show()
                    frmGlobalSettings.Instance.BringToFront()

                Case Globals.CustomProcess.RefreshAllUnits
                    RefreshAllUnits()

                Case Globals.CustomProcess.DeregisterDevice
                    frmDeregisterDevice.Instance.MdiParent = Me.MdiParent
                    frmDeregisterDevice.Instance.Show()
                    frmDeregisterDevice.Instance.BringToFront()


            End Select

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub RefreshAllUnits()
        ' ** Set all units to reload their settings.

        Try

            Dim da As New Common.DataAccessComponent

            Try
                ' Sets the flag on every row with no WHERE clause; the Finally disposes the
                ' component even if the update fails.
                da.Execute("UPDATE DRS_ProfileRoom SET ReloadSettings = 1")
            Finally
                da.Dispose()
            End Try

            ' Reached only when Execute did not throw.
            MessageBox.Show("All Units have been flagged to Refresh.", "Refresh All Units", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
