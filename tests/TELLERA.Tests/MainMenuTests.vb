Imports TELLERA.Common.Globals

''' <summary>
''' The main menu window (frmMain) lists the base screen's menus. Resources and Queries hold a
''' "Loading..." placeholder until their entries are built (BuildMenu), and the list builds them
''' when it shows the placeholder.
''' </summary>
Public Class MainMenuTests

    <Fact>
    Public Sub ConfigurationListsItsResourcesAfterBuildingsWasShown()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
        Dim strCategories As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Active:System.Boolean", "ResourceCategoryTypeCode:System.String"}, "{""ID"":7,""Description"":""Equipment"",""Active"":true,""ResourceCategoryTypeCode"":""RES""}")
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_COM_List_Categories"), strCategories, Nothing))
            Dim frmBase As New TELLERA.frmBase
            ' What BuildMenu makes at log-in: the user's rights, and Configuration with Resources
            ' (a placeholder) and Buildings.
            Member(frmBase, "gintProcesses").SetValue(frmBase, New List(Of TELLERA.Common.Constants.SecurityProcess))
            Dim mnuMain As MenuStrip = CType(frmBase.GetType().GetProperty("mnuMain", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frmBase), MenuStrip)
            Dim mnuConfiguration As ToolStripMenuItem = CType(mnuMain.Items.Add("&Configuration"), ToolStripMenuItem)
            CType(mnuConfiguration.DropDownItems.Add("&Resources"), ToolStripMenuItem).DropDownItems.Add(New TELLERA.Common.Controls.TELLERAMenuItem With {.Text = "&Loading..."})
            mnuConfiguration.DropDownItems.Add("&Buildings")

            Dim frm As New TELLERA.frmMain With {.MdiParent = frmBase}
            Invoke(frm, "FillTree") ' frmMain_Load
            Dim treMain As TreeView = Find(Of TreeView)(frm, "treMain")
            Dim nodConfiguration As TreeNode = treMain.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Configuration")
            ' The user selects Buildings, then Configuration itself (treMain_AfterSelect).
            For Each nod As TreeNode In {nodConfiguration.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Buildings"), nodConfiguration}
                treMain.SelectedNode = nod
                Invoke(frm, "ResetList", nod)
            Next

            Dim astrEntries() As String = Find(Of ListView)(frm, "lvwMain").Items.Cast(Of ListViewItem).Select(Function(lvi) lvi.SubItems(1).Text).ToArray()
            Assert.Equal({"Equipment", "Buildings"}, astrEntries)
            frm.Dispose()
            frmBase.Dispose()
        End Using
    End Sub

End Class
