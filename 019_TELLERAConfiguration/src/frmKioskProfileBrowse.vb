' Lists kiosk profiles, filtered by the Active and Inactive check boxes, and opens them in
' frmKioskProfileEdit to add, edit or copy. The Print button shows a context menu, and each menu
' item passes a report object and a type string to PrintReport, which picks the matching report
' data source before RunReport. EnableButtons turns New and Copy off once the stored profile count
' reaches the configured limit. Copy loads the selected profile, keeps its ID as CopyID and opens
' the editor with it.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Public Class frmKioskProfileBrowse

    Inherits BrowseForm

#Region " Windows Form Designer generated code "


#End Region

#Region " Menu Item Event Handlers "

    ''' <summary>
    ''' Each report menu item sends its own type string; PrintReport relies on that string to choose
    ''' the data source.
    ''' </summary>
    Private Sub mnuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuList.Click
        Dim rptObj As New rptKioskProfiles()
        PrintReport(rptObj, "List")
    End Sub

    Private Sub mnuRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRooms.Click
        Dim rptObj As New rptKioskProfileRooms()
        PrintReport(rptObj, "Rooms")
    End Sub

    Private Sub mnuMenuItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuMenuItems.Click
        Dim rptObj As New rptKioskProfileMenuItems()
        PrintReport(rptObj, "Menu Items")
    End Sub

    Private Sub mnuTranslations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTranslations.Click
        Dim rptObj As New rptKioskProfileTranslations()
        PrintReport(rptObj, "Translations")
    End Sub

#End Region

#Region " Button Event Handlers "

#End Region

#Region " Methods "

    Protected Overrides Function EditItem() As Boolean
        ' CopyKioskProfile leaves the copied profile in TELLERAObject, so a fresh object is set
        ' before the base call.
        TELLERAObject = New KioskProfile
        ' The edit form opens only when the base EditItem returns True.
        If MyBase.EditItem() Then
            OpenItem(New frmKioskProfileEdit(CType(TELLERAObject, KioskProfile)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        OpenItem(New frmKioskProfileEdit(New KioskProfile()))
    End Sub

    ''' <summary>
    ''' The base setup runs first, then this form sets its own object, project and list caption.
    ''' </summary>
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New KioskProfile
        Project = BrowseProject.KioskProfile
        ListType = "Kiosk Profiles"
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        ' The Rooms menu caption follows the configured plural room title rather than fixed text.
        mnuRooms.Text = Variables.TELLERASettings.RoomTitlePlural
    End Sub

    Protected Overrides Function GetListData() As DataView
        ' Both check box states are passed through, so the grid shows active profiles, inactive
        ' ones, or both.
        Return List.KioskProfiles(chkActive.Checked, chkInactive.Checked)
    End Function

    Protected Overrides Sub Print()
        ' The menu opens just below the Print button: a button with Top 10 and Height 23 puts the
        ' menu at y 33.
        ctxPrint.Show(Me, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    Private Sub PrintReport(ByVal rpt As ActiveReport, ByVal strType As String)
        Try
            Cursor = Cursors.WaitCursor
            Report = rpt
            ' A string that matches none of these cases leaves ReportDataSource as it was before
            ' RunReport is called.
            Select Case strType
                Case "List"
                    ReportDataSource = ReportData.KioskProfiles(chkActive.Checked, chkInactive.Checked)
                Case "Rooms"
                    ReportDataSource = ReportData.KioskProfileRooms(chkActive.Checked, chkInactive.Checked)
                Case "Menu Items"
                    ReportDataSource = ReportData.KioskProfileMenuItems(chkActive.Checked, chkInactive.Checked)
                Case "Translations"
                    ReportDataSource = ReportData.KioskProfileTranslations(chkActive.Checked, chkInactive.Checked)
            End Select
            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The Finally block restores the cursor even when building or running the report
            ' throws.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub EnableButtons()
        MyBase.EnableButtons()
        ' Copy takes the same state as New, so both are governed by the limit, which is counted in
        ' the database on every call.
        If Not btnCopy Is Nothing AndAlso Not dgvBrowse Is Nothing Then
            btnNew.Enabled = Not KioskProfileLimitExceeded()
            btnCopy.Enabled = btnNew.Enabled
        End If
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        If Not btnCopy Is Nothing Then
            ' Copy takes New's left position, so both sit in the same column.
            btnCopy.Left = btnNew.Left
        End If
    End Sub

    Private Sub btnCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        CopyKioskProfile()
    End Sub

    Private Sub CopyKioskProfile()

        Dim obj As KioskProfile
        Dim row As DataGridViewRow
        Dim dv As DataRowView

        Try
            If Not ItemSelected() Then Return
            obj = New KioskProfile
            row = dgvBrowse.RowSelected
            ' The profile ID is read from the selected row's cell at index
            ' dgvBrowse.ColumnsVisible.
            obj.Load(CInt(row.Cells(dgvBrowse.ColumnsVisible).Value))
            TELLERAObject = obj
            CType(TELLERAObject, KioskProfile).Description = "Copy of " & obj.Description
            CType(TELLERAObject, KioskProfile).BuildingID = obj.BuildingID
            CType(TELLERAObject, KioskProfile).FloorID = obj.FloorID
            CType(TELLERAObject, KioskProfile).AreaID = obj.AreaID
            CType(TELLERAObject, KioskProfile).Rooms = obj.Rooms

            'ensure default settings are not copied when a copy is made
            For Each dv In CType(TELLERAObject, KioskProfile).Rooms
                dv("OriginalValue") = 0
            Next

            CType(TELLERAObject, KioskProfile).MenuItems = obj.MenuItems
            CType(TELLERAObject, KioskProfile).Images = obj.Images
            CType(TELLERAObject, KioskProfile).Translations = obj.Translations
            CType(TELLERAObject, KioskProfile).Parameters = obj.Parameters
            CType(TELLERAObject, KioskProfile).WebText = obj.WebText
            ' CopyID keeps the source profile's ID, and Copy marks the object as a copy before the
            ' edit form receives it.
            CType(TELLERAObject, KioskProfile).CopyID = obj.ID
            CType(TELLERAObject, KioskProfile).Copy = True
            OpenItem(New frmKioskProfileEdit(CType(TELLERAObject, KioskProfile)))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Function KioskProfileLimitExceeded() As Boolean

        Dim DAC As DataAccessComponent
        Dim dtrReader As DataTableReader
        Dim intCount As Integer

        Try
            ' A limit of 9999 skips the database count, so New and Copy are never disabled by it.
            If Variables.TELLERASettings.KioskProfileLimit = 9999 Then Return False
            DAC = New DataAccessComponent
            dtrReader = DAC.ExecuteReader("SELECT COUNT(ID) AS KioskProfileCount FROM tblWebKioskProfile WHERE ID > 0")
            If dtrReader.Read Then
                intCount = CInt(dtrReader("KioskProfileCount"))
            End If
            dtrReader.Close()
            DAC.Dispose()
            dtrReader = Nothing
            ' With a limit of 5 and 5 profiles whose ID is above 0, this returns True. If an
            ' exception reaches ErrorHandler, the function falls through and returns False.
            Return (intCount >= Variables.TELLERASettings.KioskProfileLimit)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function

#End Region

End Class
