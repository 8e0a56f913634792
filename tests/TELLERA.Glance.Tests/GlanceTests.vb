' Checks two pieces of Glance code that run without a database. The first test maps custom process
' values to menu names. The second shows how a settings grid turns a colour setting's stored ARGB
' number into a painted cell. Each test builds its input inline, then asserts on the returned
' string or on the grid cells' values and styles.
Imports TELLERA.Glance

''' <summary>
''' The Glance menu's processes and the settings grids' display rule; neither needs the database.
''' </summary>
Public Class GlanceTests

    <Fact>
    Public Sub GetCustomProcess_NamesEachProcessAndNothingOutsideTheList()
        Assert.Equal("Profiles", Globals.GetCustomProcess(Globals.CustomProcess.Profiles))
        Assert.Equal("Global Settings", Globals.GetCustomProcess(Globals.CustomProcess.Settings))
        Assert.Equal("Refresh All Units", Globals.GetCustomProcess(Globals.CustomProcess.RefreshAllUnits))
        Assert.Equal("Deregister Device", Globals.GetCustomProcess(Globals.CustomProcess.DeregisterDevice))
        ' A value cast into the enum that matches no member must give an empty string rather than
        ' throw.
        Assert.Equal(String.Empty, Globals.GetCustomProcess(CType(1000004, Globals.CustomProcess)))
    End Sub

    <Fact>
    Public Sub SetDisplayValues_PaintsColorSettingsAndLeavesTheRestAsText()
        Using dgv As New TELLERA.Common.Controls.DataGridView
            dgv.AllowUserToAddRows = False
            dgv.Columns.Add("ValueType", "ValueType")
            dgv.Columns.Add("Value", "Value")
            dgv.Rows.Add(Globals.SettingValueType.Color, CStr(Color.Blue.ToArgb))
            dgv.Rows.Add(Globals.SettingValueType.Text, "Lobby")
            dgv.Rows.Add(Globals.SettingValueType.Color, String.Empty)

            ' Row 0 holds Blue's ARGB number and should become a blue cell with its text cleared.
            ' Row 2 is also a Color row but has no value, so it must stay unpainted.
            Functions.SetDisplayValues(dgv)

            Assert.Equal(Color.Blue.ToArgb, dgv.Rows(0).Cells("Value").Style.BackColor.ToArgb)
            Assert.Equal(String.Empty, dgv.Rows(0).Cells("Value").Value)
            Assert.Equal("Lobby", dgv.Rows(1).Cells("Value").Value)
            Assert.True(dgv.Rows(1).Cells("Value").Style.BackColor.IsEmpty)
            Assert.True(dgv.Rows(2).Cells("Value").Style.BackColor.IsEmpty)
        End Using
    End Sub

End Class
