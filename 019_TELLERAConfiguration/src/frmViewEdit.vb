' Edits one View and adapts the form to its ViewType: a plain view shows a room picker, while any
' other type uses the area titles and a building picker. FillForm copies the object's values into
' the controls and hides the tab that does not apply. GetFieldValues later writes the values back
' using the same ViewType branch, so rooms are always read from the picker that was shown. Both
' methods work on the View passed to the constructor through the base form's TELLERAObject.
Partial Class frmViewEdit

    Public Sub New(ByVal objView As View)
        MyBase.New(objView)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Protected methods "

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            txtDescription.Text = CType(TELLERAObject, View).Description
            txtNotes.Text = CType(TELLERAObject, View).Notes
            chkDisplayOnWeb.Checked = CType(TELLERAObject, View).DisplayOnWeb
            AddSpellCheckControls(txtDescription, txtNotes)
            If CType(TELLERAObject, View).ViewType = Common.Constants.ViewType.View Then
                rpRooms.ParentID = TELLERAObject.ID
                ' The virtual group is shown only for public records; when it is hidden, the notes
                ' box grows by the group's height to fill the space.
                gbVirtual.Visible = CType(TELLERAObject, View).PublicRecord
                If Not gbVirtual.Visible Then
                    txtNotes.Height += gbVirtual.Height
                End If
                ' If we got rooms, then place them into the room picker.
                If CType(TELLERAObject, View).Rooms IsNot Nothing Then
                    ' Existing rooms are handed to the picker first, and ParentID is already set,
                    ' so LoadRooms has both before it runs.
                    rpRooms.Rooms = CType(TELLERAObject, View).Rooms
                End If
                rpRooms.LoadRooms()

                ' The Contains check means the tab is only removed if it is still present, so
                ' running FillForm twice does not try to remove it again.
                If tabItem.TabPages.Contains(tabBuilding) Then
                    tabItem.TabPages.Remove(tabBuilding)
                End If
            Else
                lblDescription.Text = Variables.TELLERASettings.AreaTitleSingular & ":"
                If CType(TELLERAObject, View).Rooms IsNot Nothing Then
                    pikBuildings.Items = CType(TELLERAObject, View).Rooms
                Else
                    ' When the object has no rooms yet, the building list is loaded for this
                    ' area's ID.
                    pikBuildings.Items = Common.List.Rooms(Common.Constants.RoomParentType.BuildingArea, CType(TELLERAObject, View).ID, 0, Common.Constants.ViewType.Area)
                End If

                If tabItem.TabPages.Contains(tabRooms) Then
                    tabItem.TabPages.Remove(tabRooms)
                End If

                Text = Variables.TELLERASettings.AreaTitleSingular
                tabDescription.Text = Variables.TELLERASettings.AreaTitleSingular
            End If
            ' Both branches finish on the description tab, whichever tab was removed.
            tabItem.SelectedTab = tabDescription
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, View).Description = txtDescription.Text
        CType(TELLERAObject, View).Notes = txtNotes.Text
        CType(TELLERAObject, View).DisplayOnWeb = chkDisplayOnWeb.Checked
        If CType(TELLERAObject, View).ViewType = Common.Constants.ViewType.View Then
            ' This matches the branch in FillForm, so rooms come from rpRooms for plain views and
            ' from pikBuildings for every other type.
            CType(TELLERAObject, View).Rooms = rpRooms.Rooms
        Else
            CType(TELLERAObject, View).Rooms = pikBuildings.Items
        End If
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        ' Tab captions come from the configured room and building titles, not fixed text.
        tabRooms.Text = Variables.TELLERASettings.RoomTitlePlural
        tabBuilding.Text = Variables.TELLERASettings.BuildingTitlePlural
    End Sub

#End Region

End Class
