''' <summary>
''' Edits one kiosk profile object: its description, location, rooms, menu items, translations,
''' images, registry parameters and web text. FillForm copies the profile's values into controls and
''' builds three DataViews, and GetFieldValues writes the fields back together with the image and
''' registry views. Image, registry and web text edits change rows in place, set an Edited column
''' and call AcceptChanges, then refill the grid. Registry and web text rows can either override a
''' global value or use the global value again. FillForm must run before any grid event, because it
''' sets the image column type and creates the views that every other method reads.
''' </summary>
Public Class frmKioskProfileEdit

#Region "Declarations"

#Region "Class Level"

    ''' <summary>
    ''' Either the profile's own Images view or a freshly built list. The same view object is handed
    ''' back to the profile in GetFieldValues, so image edits land in whichever table it wraps.
    ''' </summary>
    Private dvwImages As DataView
    ''' <summary>
    ''' Built over a copy of the profile's Parameters table, so registry edits stay local until
    ''' GetFieldValues assigns this view back. Its RowFilter is rewritten by FillRegistry,
    ''' EditRegistry and UseGlobalRegistry.
    ''' </summary>
    Private dvwRegistry As DataView
    ''' <summary>
    ''' Also built over a copy, but GetFieldValues never assigns it back; web text edits reach the
    ''' profile through its WebTextValues collection.
    ''' </summary>
    Private dvwWebText As DataView
    ''' <summary>
    ''' Reset to 1 in FillForm and negated for the IDs of added images, so the first image added
    ''' gets -1 and the second gets -2.
    ''' </summary>
    Private intImageCounter As Integer
    ''' <summary>
    ''' Set from the Image column's data type. It chooses base64 text or raw bytes when adding, an
    ''' empty string or DBNull when deleting, and which row filter hides deleted rows.
    ''' </summary>
    Private blnImageColumnIsString As Boolean

#End Region

#End Region

#Region "Constructors"

    ' Summary:
    '     Initializes a new instance of the frmKioskProfileEdit class.
    ' Parameters:
    '   KioskProfile
    '       KioskProfile
    Public Sub New(ByVal objKioskProfile As KioskProfile)

        MyBase.New(objKioskProfile)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Entering any cell refreshes the preview for the row that now holds the current cell.
    ''' </summary>
    Private Sub dgvImages_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellEnter
        DisplayImage()
    End Sub

    Private Sub dgvImages_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImages.CellValueChanged

        Try
            ' A row index of -1 means a header cell, which has no Edited value.
            If e.RowIndex < 0 Then Exit Sub
            ' Only the first change to a row marks the form dirty. Setting Edited to 1 raises this
            ' event again, but the value is then 1, so the handler does nothing more and does not
            ' loop.
            If dgvImages.Rows(e.RowIndex).Cells("Edited").Value <> 1 Then
                Me.DataChanged = True
                dgvImages.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnNewImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewImage.Click

        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            If opnImage.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                Me.DataChanged = True

                ' Taken before rows are added, so it is the grid index of the first new row. For
                ' example, with 3 visible images the first new image lands at row 3.
                Dim intCount As Integer = dvwImages.Count

                ' With the sort cleared, added rows stay at the end of the view in the order they
                ' were added, which keeps intCount pointing at the first of them.
                dvwImages.Sort = Nothing
                Dim blnBadFile As Boolean

                For Each strFile As String In opnImage.FileNames

                    Dim blnError As Boolean = False

                    ' Loading each file into the preview doubles as the check that it is a
                    ' readable image. Any file that fails is skipped and reported afterwards.
                    Try
                        Dim imgPrevious As Image = picImage.Image
                        picImage.Image = Image.FromFile(strFile)
                        ' The old image is disposed only after the picture box has been given the
                        ' new one.
                        If imgPrevious IsNot Nothing Then imgPrevious.Dispose()
                    Catch
                        blnError = True
                        blnBadFile = True
                    End Try

                    If blnError = False Then

                        Dim dtrColumn As DataRow
                        Dim intImageSize As Integer

                        ' The Description column's size limits how long the description taken from
                        ' the file name may be.
                        For Each dtrColumn In DirectCast(Me.TELLERAObject, KioskProfile).ImageColumnDefinition.Rows
                            If dtrColumn("ColumnName") = "Description" Then
                                intImageSize = dtrColumn("ColumnSize")
                                Exit For
                            End If
                        Next

                        Dim dtrImage As DataRow = dvwImages.Table.NewRow

                        dtrImage("ID") = -intImageCounter
                        ' Drops the folder and the extension, then cuts to the Description column
                        ' size. For example, "C:\plans\lobby.jpg" gives "lobby". If no Description
                        ' row is found, intImageSize stays 0 and the description is empty.
                        dtrImage("Description") = Strings.Left(IO.Path.GetFileNameWithoutExtension(strFile), intImageSize)
                        dtrImage("PreExisting") = 0
                        dtrImage("Edited") = 1

                        If blnImageColumnIsString Then
                            ' A string Image column stores the file as base64 text, and a binary
                            ' column stores the bytes directly.
                            dtrImage("Image") = Convert.ToBase64String(My.Computer.FileSystem.ReadAllBytes(strFile))
                        Else
                            dtrImage("Image") = My.Computer.FileSystem.ReadAllBytes(strFile)
                        End If

                        ' Keeps the dot, so "lobby.jpg" gives ".jpg".
                        dtrImage("FileExtension") = Mid(strFile, InStrRev(strFile, "."))

                        intImageCounter += 1

                        dvwImages.Table.Rows.Add(dtrImage)

                    End If

                Next

                ' Resets the row state, so the PreExisting and Edited columns, not DataRowState,
                ' are what mark these rows as new.
                dvwImages.Table.AcceptChanges()

                ' Reapplies the filter, rebinds the grid and redraws the preview.
                FillImages()

                ' The first new image is selected only when every file loaded; if any failed, the
                ' message is shown instead and the current cell is left alone.
                If blnBadFile Then
                    MessageBox.Show("Some files could not be attached because they were not valid image files.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    dgvImages.CurrentCell = dgvImages.Rows(intCount).Cells(0)
                End If

            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnDeleteImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteImage.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            Me.DataChanged = True

            ' The selection is copied to a list before any cell changes, so the loop works over a
            ' fixed set of rows.
            Dim dgrList As New List(Of DataGridViewRow)
            Dim dgrRow As DataGridViewRow

            For Each dgrRow In dgvImages.SelectedRows
                dgrList.Add(dgrRow)
            Next

            ' Rows are never removed. Blanking the Image cell and flagging Edited marks them as
            ' deleted, the FillImages filter then hides them, and each row keeps its ID.
            For Each dgrRow In dgrList
                dgrRow.Cells("Edited").Value = 1
                If blnImageColumnIsString Then
                    dgrRow.Cells("Image").Value = String.Empty
                Else
                    dgrRow.Cells("Image").Value = DBNull.Value
                End If
            Next

            ' Commits the blanked values so that the row filter applied by FillImages sees them.
            dvwImages.Table.AcceptChanges()

            FillImages()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Either committing a new area or validating the combo's value refilters the registry grid.
    ''' </summary>
    Private Sub cboRegistryArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRegistryArea.SelectionChangeCommitted, cboRegistryArea.SelectedValueValidated
        FillRegistry()
    End Sub

    ''' <summary>
    ''' Double-clicking the parameters grid does the same as the Edit button.
    ''' </summary>
    Private Sub btnRegistryEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvParameters.DoubleClick, btnRegistryEdit.Click
        EditRegistry()
    End Sub

    Private Sub btnRegistryUseGlobal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegistryUseGlobal.Click
        UseGlobalRegistry()
    End Sub

    Private Sub btnWebTextEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebTextEdit.Click, dgvWebText.DoubleClick
        EditWebText()
    End Sub

    Private Sub btnWebTextUseGlobal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebTextUseGlobal.Click
        UseGlobalWebText()
    End Sub

    ''' <summary>
    ''' Changing which translations are picked rebuilds the default translation list, so it only
    ''' offers translations that are selected.
    ''' </summary>
    Private Sub pikTranslations_Updated() Handles pikTranslations.Updated
        Me.SetDefaultTranslation()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Runs the base fill first, then sets up the image grid. It assigns the image view before
    ''' testing its column type, and it builds the translation list before choosing the default.
    ''' </summary>
    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            dgvImages.ReadOnly = False
            dgvImages.RowHeadersVisible = True
            dgvImages.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvImages.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvImages.StandardTab = False

            ' Reset on every fill, so IDs for added images start again at -1.
            intImageCounter = 1

            Me.txtDescription.Text = DirectCast(TELLERAObject, KioskProfile).Description
            Me.cboBuilding.SelectedValue = DirectCast(TELLERAObject, KioskProfile).BuildingID
            Me.cboFloor.SelectedValue = DirectCast(TELLERAObject, KioskProfile).FloorID
            Me.cboArea.SelectedValue = DirectCast(TELLERAObject, KioskProfile).AreaID

            ' A profile that has no image view yet gets a list built from ID 0 and the profile's
            ' image column definition.
            If DirectCast(TELLERAObject, KioskProfile).Images Is Nothing Then
                dvwImages = TELLERA.Common.List.Images(0, TELLERA.Common.Constants.ParentType.KioskProfiles, True, DirectCast(TELLERAObject, KioskProfile).ImageColumnDefinition)
            Else
                dvwImages = DirectCast(TELLERAObject, KioskProfile).Images
            End If

            dvwImages.AllowDelete = True
            ' Must be set here, before FillImages or the add and delete handlers read it.
            blnImageColumnIsString = dvwImages.Table.Columns("Image").DataType.ToString = "System.String"

            dgvImages.DataSource = dvwImages

            rpRooms.ParentID = TELLERAObject.ID
            ' Rooms are assigned only when the profile has them; LoadRooms runs either way.
            If DirectCast(TELLERAObject, KioskProfile).Rooms IsNot Nothing Then rpRooms.Rooms = DirectCast(TELLERAObject, KioskProfile).Rooms
            rpRooms.LoadRooms()

            If DirectCast(TELLERAObject, KioskProfile).MenuItems Is Nothing Then
                pikMenuItems.Items = TELLERA.Common.List.KioskMenus(0)
            Else
                pikMenuItems.Items = DirectCast(TELLERAObject, KioskProfile).MenuItems
            End If

            If DirectCast(TELLERAObject, KioskProfile).Translations Is Nothing Then
                pikTranslations.Items = TELLERA.Common.List.KioskTranslations(0)
            Else
                pikTranslations.Items = DirectCast(TELLERAObject, KioskProfile).Translations
            End If

            ' Builds the combo's data source first. SetDefaultTranslation reads the combo's
            ' current value, and the profile's saved default is then selected from the new list.
            Me.SetDefaultTranslation()
            Me.cboDefaultTranslation.SelectedValue = DirectCast(TELLERAObject, KioskProfile).DefaultTranslationID
            Me.cboDefaultImage.SelectedValue = DirectCast(TELLERAObject, KioskProfile).DefaultImageID

            If DirectCast(TELLERAObject, KioskProfile).Parameters IsNot Nothing Then
                ' Copying the table keeps edits out of the profile's own view until
                ' GetFieldValues. The sort is copied across separately because a new DataView does
                ' not carry it.
                dvwRegistry = New DataView(DirectCast(TELLERAObject, KioskProfile).Parameters.Table.Copy)
                dvwRegistry.Sort = DirectCast(TELLERAObject, KioskProfile).Parameters.Sort
            Else
                dvwRegistry = TELLERA.Common.LocalList.Registry(0, TELLERA.Common.Constants.ParentType.KioskProfiles)
            End If

            ' The area combo is filled from the registry view, and FillRegistry then filters by
            ' the chosen area.
            TELLERA.Common.BaseObjects.Functions.SetAreas(dvwRegistry, cboRegistryArea)
            FillRegistry()

            If DirectCast(TELLERAObject, KioskProfile).WebText IsNot Nothing Then
                ' The copy keeps both the sort and the row filter of the profile's web text view.
                dvwWebText = New DataView(DirectCast(TELLERAObject, KioskProfile).WebText.Table.Copy)
                dvwWebText.Sort = DirectCast(TELLERAObject, KioskProfile).WebText.Sort
                dvwWebText.RowFilter = DirectCast(TELLERAObject, KioskProfile).WebText.RowFilter
            Else
                dvwWebText = TELLERA.Common.LocalList.WebText(TELLERA.Common.Constants.WebTextParentType.StandardType, TELLERA.Common.Constants.ParentType.KioskProfiles, 0)
            End If

            FillWebText()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Central refresh for the image grid, called after every add or delete.
    ''' </summary>
    Private Sub FillImages()

        Try
            Me.Cursor = Cursors.WaitCursor

            If blnImageColumnIsString Then
                ' Deleted rows hold DBNull, or an empty string when the column is text, so both
                ' cases are filtered out.
                dvwImages.RowFilter = "Image Is Not Null AND Image <> ''"
            Else
                dvwImages.RowFilter = "Image Is Not Null"
            End If

            ' Rebinding makes the grid pick up the new filter before the preview is redrawn.
            dgvImages.DataSource = dvwImages

            DisplayImage()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Shows the image in the current row at full size, and adds scroll bars when it does not fit.
    ''' </summary>
    Private Sub DisplayImage()

        Try
            ' There is nothing to preview when the grid is empty or has no current cell. With more
            ' than one row selected, the preview is cleared rather than showing one of them.
            If dgvImages.Rows.Count = 0 OrElse dgvImages.CurrentCell Is Nothing OrElse dgvImages.SelectedRows.Count > 1 Then
                picImage.Image = Nothing
                Exit Sub
            End If

            ' Keeps the row with the current cell selected, so the selection matches the preview
            ' and the Delete button acts on that row.
            If dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = False Then
                dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Selected = True
            End If

            If TELLERA.Common.Globals.Functions.IsNull(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value) Then
                picImage.Image = Nothing
                Exit Sub
            End If

            Dim bytImage As Byte() = TELLERA.Common.Globals.Functions.GetStoredFile(dgvImages.Rows(dgvImages.CurrentCell.RowIndex).Cells("Image").Value)

            ' An empty byte array is treated the same as a missing image.
            If bytImage.Length = 0 Then
                picImage.Image = Nothing
                Exit Sub
            End If

            Dim msImage As System.IO.MemoryStream
            Dim imgImage As Image

            ' The panel and picture box are reset to a panel-sized, top-left layout before the new
            ' image is measured against them.
            pnlImageBase.AutoScroll = False

            picImage.SizeMode = PictureBoxSizeMode.Normal

            picImage.Left = 0
            picImage.Top = 0
            picImage.Width = pnlImageBase.Width
            picImage.Height = pnlImageBase.Height

            msImage = New System.IO.MemoryStream(bytImage)
            imgImage = System.Drawing.Image.FromStream(msImage)

            Dim imgOld As Image = picImage.Image
            picImage.Image = imgImage
            ' The previous image is disposed only after it has been replaced, so the picture box
            ' never holds a disposed image.
            If imgOld IsNot Nothing Then imgOld.Dispose()

            ' Images larger than the panel switch to AutoSize and turn on scrolling. For example,
            ' an 800x600 image in a 400x300 panel scrolls, while a 200x100 image stays in Normal
            ' mode at the top left.
            If picImage.Image.Width > picImage.Width OrElse picImage.Image.Height > picImage.Height Then
                pnlImageBase.AutoScroll = True
                picImage.SizeMode = PictureBoxSizeMode.AutoSize
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the control values and the image and registry views back to the profile. Web text is
    ''' not set here because EditWebText and UseGlobalWebText change WebTextValues directly.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        DirectCast(Me.TELLERAObject, KioskProfile).Description = txtDescription.Text
        DirectCast(Me.TELLERAObject, KioskProfile).BuildingID = cboBuilding.CheckValueSelected
        DirectCast(Me.TELLERAObject, KioskProfile).FloorID = cboFloor.CheckValueSelected
        DirectCast(Me.TELLERAObject, KioskProfile).AreaID = cboArea.CheckValueSelected
        DirectCast(Me.TELLERAObject, KioskProfile).DefaultTranslationID = cboDefaultTranslation.CheckValueSelected
        DirectCast(Me.TELLERAObject, KioskProfile).DefaultImageID = cboDefaultImage.CheckValueSelected
        DirectCast(Me.TELLERAObject, KioskProfile).Rooms = Me.rpRooms.Rooms
        DirectCast(Me.TELLERAObject, KioskProfile).MenuItems = Me.pikMenuItems.Items
        DirectCast(Me.TELLERAObject, KioskProfile).Images = Me.dvwImages
        DirectCast(Me.TELLERAObject, KioskProfile).Translations = Me.pikTranslations.Items
        DirectCast(Me.TELLERAObject, KioskProfile).Parameters = Me.dvwRegistry

    End Sub

    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        ' Buildings are listed for the current user's ID.
        Me.cboBuilding.DataSource = TELLERA.Common.List.Buildings(False, False, TELLERA.Common.Globals.Variables.TELLERAUser.ID)
        Me.cboFloor.DataSource = TELLERA.Common.List.Floors(False, True, -1, DirectCast(TELLERAObject, KioskProfile).FloorID)
        Me.cboArea.DataSource = TELLERA.Common.List.Areas(True, False)
        Me.cboDefaultImage.DataSource = TELLERA.Common.List.FloorPlanDiagrams(-1, True)

    End Sub

    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()

        ' Captions come from the configured singular and plural titles, so the wording follows the
        ' site's own terms.
        Me.lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
        Me.lblArea.Text = TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ":"
        Me.tabRooms.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitlePlural

    End Sub

    ''' <summary>
    ''' Filters the registry view by the chosen area, or shows all areas allowed by the license.
    ''' </summary>
    Private Sub FillRegistry()

        Try
            If cboRegistryArea.Text <> "(all)" Then
                ' Single quotes are doubled for the filter expression, so an area typed as O'Hare
                ' becomes "Area = 'O''Hare'".
                dvwRegistry.RowFilter = "Area = '" & cboRegistryArea.Text.Replace("'", "''") & "'"
            Else
                dvwRegistry.RowFilter = String.Empty
                ' With "(all)", areas whose license key is missing are hidden. Without either the
                ' Resource key or the FloorPlan key, the filter becomes "Area <> 'Hoteling' AND
                ' Area <> 'Floor Plan'".
                If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Resource) = False Then dvwRegistry.RowFilter = "Area <> 'Hoteling'"
                If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.FloorPlan) = False Then
                    If dvwRegistry.RowFilter = String.Empty Then
                        dvwRegistry.RowFilter = "Area <> 'Floor Plan'"
                    Else
                        dvwRegistry.RowFilter &= " AND Area <> 'Floor Plan'"
                    End If
                End If
            End If

            ' Rebinding makes the grid show the view with its new filter.
            dgvParameters.DataSource = dvwRegistry

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillWebText()

        Try
            dgvWebText.DataSource = dvwWebText

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Edits one registry key in a dialog and writes the result into the local registry copy.
    ''' </summary>
    Private Sub EditRegistry()

        Dim objRegistry As TELLERA.Common.BaseObjects.Registry
        Dim strKey As String
        Dim dgrRow As DataGridViewRow

        Try
            If dgvParameters.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            dgrRow = dgvParameters.RowSelected
            strKey = dgrRow.Cells("KeyValue").Value

            ' The key is loaded for this profile. BypassSave makes the dialog change the object in
            ' memory instead of saving it.
            objRegistry = New TELLERA.Common.BaseObjects.Registry(Me.TELLERAObject.ID, TELLERA.Common.Constants.ParentType.KioskProfiles)
            objRegistry.Load(strKey)
            objRegistry.BypassSave = True

            ' When the row already overrides the global value, the object is seeded from the row,
            ' so the dialog shows the pending local value rather than the loaded one.
            If dgrRow.Cells("UseGlobal").Value = 0 Then

                objRegistry.DisplayValue = dgrRow.Cells("Value").Value
                Select Case objRegistry.Type

                    Case TELLERA.Common.BaseObjects.Registry.RegistryType.Text
                        objRegistry.Text = dgrRow.Cells("ActualValue").Value

                    Case TELLERA.Common.BaseObjects.Registry.RegistryType.Number,
                         TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                         TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                         TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                         TELLERA.Common.BaseObjects.Registry.RegistryType.YesNo,
                         TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBoxFromString
                        objRegistry.Number = dgrRow.Cells("ActualValue").Value

                    Case TELLERA.Common.BaseObjects.Registry.RegistryType.[Date]
                        objRegistry.Date = dgrRow.Cells("ActualValue").Value

                    Case TELLERA.Common.BaseObjects.Registry.RegistryType.Memo
                        objRegistry.Memo = dgrRow.Cells("ActualValue").Value

                End Select

            End If

            Me.Cursor = Cursors.WaitCursor

            Dim frmRegistry As New TELLERA.Common.BaseObjects.frmRegistryEdit(objRegistry)
            ' Only OK writes back. Cancel still reaches AcceptChanges, the refill and the
            ' reselection below.
            If frmRegistry.ShowDialog(TELLERA.Common.DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then

                ' Narrowing the filter to the key makes dvwRegistry(0) that row. FillRegistry
                ' afterwards restores the area filter.
                dvwRegistry.RowFilter = "KeyValue = '" & strKey & "'"

                With dvwRegistry(0)

                    ' An empty Source and UseGlobal 0 mark the row as a local override.
                    ' ActualValue is filled from the property that matches the registry type.
                    .Item("Source") = String.Empty
                    .Item("Value") = objRegistry.DisplayValue
                    .Item("UseGlobal") = 0
                    .Item("Edited") = 1

                    Select Case objRegistry.Type

                        Case TELLERA.Common.BaseObjects.Registry.RegistryType.Text
                            .Item("ActualValue") = objRegistry.Text

                        Case TELLERA.Common.BaseObjects.Registry.RegistryType.Number,
                             TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                             TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                             TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBox,
                             TELLERA.Common.BaseObjects.Registry.RegistryType.YesNo,
                             TELLERA.Common.BaseObjects.Registry.RegistryType.ComboBoxFromString
                            .Item("ActualValue") = objRegistry.Number

                        Case TELLERA.Common.BaseObjects.Registry.RegistryType.DoubleValue
                            .Item("ActualValue") = objRegistry.DoubleValue

                        Case TELLERA.Common.BaseObjects.Registry.RegistryType.[Date]
                            .Item("ActualValue") = objRegistry.Date

                        Case TELLERA.Common.BaseObjects.Registry.RegistryType.Memo
                            .Item("ActualValue") = objRegistry.Memo

                    End Select

                    Me.DataChanged = True

                End With

            End If

            frmRegistry.Dispose()
            frmRegistry = Nothing

            ' The row is committed before the grid is refiltered.
            dvwRegistry.Table.AcceptChanges()

            FillRegistry()
            ' Reselects the edited key after the rebind.
            dgvParameters.SelectItem(strKey)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Switches the selected key back to its global value in the local registry copy.
    ''' </summary>
    Private Sub UseGlobalRegistry()

        Try
            Dim strKey As String
            If dgvParameters.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            strKey = dgvParameters.RowSelected.Cells("KeyValue").Value

            ' The same single-key filter trick as in EditRegistry is used to reach the row.
            dvwRegistry.RowFilter = "KeyValue = '" & strKey & "'"

            With dvwRegistry(0)
                .Item("UseGlobal") = 1
                ' The shown value becomes the global one, while ActualValue is left as it was.
                ' UseGlobal 1 and Source "Global" record the switch.
                .Item("Value") = .Item("GlobalValue")
                .Item("Edited") = 1
                .Item("Source") = "Global"
            End With

            dvwRegistry.Table.AcceptChanges()

            Me.DataChanged = True

            FillRegistry()
            dgvParameters.SelectItem(strKey)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Edits the web text for the selected lookup key, reusing a WebText object already held in
    ''' WebTextValues when one matches.
    ''' </summary>
    Private Sub EditWebText()

        Try
            If dgvWebText.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim dgrRow As DataGridViewRow = dgvWebText.RowSelected
            Dim objWebText As WebText = Nothing
            ' The first object whose LookupKey matches the row's "Lookup Key" cell is reused, so
            ' earlier edits in this session carry into the dialog.
            For Each objItem As WebText In DirectCast(Me.TELLERAObject, KioskProfile).WebTextValues
                If objItem.LookupKey = dgrRow.Cells("Lookup Key").Value Then
                    objWebText = objItem
                    Exit For
                End If
            Next
            Dim blnNewText As Boolean

            ' With no match, the text is loaded for this profile and BypassSave keeps dialog
            ' changes in memory.
            If objWebText Is Nothing Then
                objWebText = New WebText(Me.TELLERAObject.ID, TELLERA.Common.Constants.ParentType.KioskProfiles)
                objWebText.Load(dgrRow.Cells("Lookup Key").Value)
                objWebText.BypassSave = True
                blnNewText = True
            End If

            Dim frmEdit As New frmWebTextEdit(objWebText)
            If frmEdit.ShowDialog(TELLERA.Common.DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then
                ' A new object joins WebTextValues only on OK, so cancelling a first edit leaves
                ' the collection unchanged.
                If blnNewText = True Then
                    DirectCast(TELLERAObject, KioskProfile).WebTextValues.Add(objWebText)
                End If
                ' Marks the row as a local override in the grid's view.
                dgrRow.Cells("UseGlobal").Value = 0
                dgrRow.Cells("Source").Value = String.Empty
                DirectCast(dgvWebText.DataSource, DataView).Table.AcceptChanges()
                DataChanged = True
            End If

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Makes the selected web text use its global value again.
    ''' </summary>
    Private Sub UseGlobalWebText()

        Try
            If dgvWebText.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim dgrRow As DataGridViewRow = dgvWebText.RowSelected
            Dim objWebText As WebText = Nothing
            ' Rows already using the global value are left untouched, and DataChanged is not set
            ' for them.
            If dgrRow.Cells("UseGlobal").Value = 0 Then
                For Each objItem As WebText In DirectCast(Me.TELLERAObject, KioskProfile).WebTextValues
                    If objItem.LookupKey = dgrRow.Cells("Lookup Key").Value Then
                        objWebText = objItem
                        ' Existing objects have their text cleared and are flagged as global.
                        objWebText.Text = String.Empty
                        objWebText.UseGlobal = True
                        Exit For
                    End If
                Next

                ' With no existing object, one is loaded, flagged as global and added to
                ' WebTextValues straight away, because there is no dialog to confirm.
                If objWebText Is Nothing Then
                    objWebText = New WebText(Me.TELLERAObject.ID, TELLERA.Common.Constants.ParentType.KioskProfiles)
                    objWebText.Load(dgrRow.Cells("Lookup Key").Value)
                    objWebText.Text = String.Empty
                    objWebText.UseGlobal = True
                    DirectCast(TELLERAObject, KioskProfile).WebTextValues.Add(objWebText)
                End If

                dgrRow.Cells("UseGlobal").Value = 1
                dgrRow.Cells("Source").Value = "Global"
                DirectCast(dgvWebText.DataSource, DataView).Table.AcceptChanges()
                DataChanged = True
            End If

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the default translation list from the selected translations, keeping the current
    ''' choice when it is still offered.
    ''' </summary>
    Private Sub SetDefaultTranslation()

        Try
            Dim intDefaultID As Integer = cboDefaultTranslation.CheckValueSelected
            ' A value of -9999 from CheckValueSelected is treated as 0, the ID of the "(default)"
            ' row.
            If intDefaultID = -9999 Then intDefaultID = 0
            ' Works on a copy so the filter does not touch the picker's own view. Only rows with
            ' Selected = 1 are offered.
            Dim dvwTranslation As New DataView(pikTranslations.Items.Table.Copy)
            dvwTranslation.Sort = pikTranslations.Items.Sort
            dvwTranslation.RowFilter = "Selected = 1"
            Dim blnFound As Boolean
            Dim dtbTable As New DataTable("Data")
            dtbTable.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbTable.Columns.Add("ID", System.Type.GetType("System.Int32"))
            Dim dtrRow As DataRow = dtbTable.NewRow
            dtrRow(0) = "(default)"
            dtrRow(1) = 0
            ' "(default)" with ID 0 is always present, so there is always a value to fall back to.
            dtbTable.Rows.Add(dtrRow)
            Dim drvRow As DataRowView
            For Each drvRow In dvwTranslation
                If blnFound = False AndAlso drvRow("ID") = intDefaultID Then blnFound = True
                dtrRow = dtbTable.NewRow
                dtrRow(0) = drvRow("Description")
                dtrRow(1) = drvRow("ID")
                dtbTable.Rows.Add(dtrRow)
            Next
            ' If the previous default is no longer selected, the choice falls back to "(default)".
            ' For example, with 5 as the default and translation 5 unticked, the combo shows ID 0.
            If blnFound = False Then intDefaultID = 0
            Dim dvwList As New DataView(dtbTable)
            dvwList.Sort = "Description"
            ' The list is read-only, so the combo cannot add or remove rows.
            dvwList.AllowNew = False
            dvwList.AllowDelete = False
            Me.cboDefaultTranslation.DataSource = dvwList
            Me.cboDefaultTranslation.SelectedValue = intDefaultID

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region


End Class
