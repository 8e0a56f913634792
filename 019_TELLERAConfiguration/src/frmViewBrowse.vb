' Lists views in a browse form and switches between the public views and the current user's own
' views by the PublicViewMode flag. SetObjects, GetListData, Print and NewItem each read that flag
' when they run, so it must be set before the base form calls them. Print loads a two-table data
' set and binds the views table as the report's main source and the rooms table as a separate
' sorted view. EditItem and NewItem both build a View and pass it to frmViewEdit.
Partial Public Class frmViewBrowse

#Region " Fields "

    ''' <summary>
    ''' Defaults to True, so the form shows public views unless a caller sets PublicViewMode to
    ''' False first.
    ''' </summary>
    Private blnPublicViewMode As Boolean = True

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Private methods "

    ''' <summary>
    ''' This property can only be written; the class reads the mode back through blnPublicViewMode.
    ''' </summary>
    Public WriteOnly Property PublicViewMode() As Boolean
        Set(ByVal Value As Boolean)
            blnPublicViewMode = Value
        End Set
    End Property

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New View
        Project = BrowseProject.Configuration
        ReportName = "rptViews"
        ' ListType only sets the list's caption text; the data itself comes from GetListData,
        ' which branches on the same flag.
        If blnPublicViewMode Then
            ListType = "Public Views"
        Else
            ListType = "My Views"
        End If
        HideViewOptions = True
    End Sub

    Protected Overrides Function GetListData() As DataView
        If blnPublicViewMode Then
            Return Common.List.Views(False)
        Else
            ' Passes the current user's ID as well, matching the "My Views" list type set in
            ' SetObjects.
            Return Common.List.Views(False, Variables.TELLERAUser.ID, True, True)
        End If
    End Function

    Protected Overrides Sub Print()
        Try
            Cursor = Cursors.WaitCursor
            Report = Functions.GetReport("Configuration", ReportName)
            Dim dsData As DataSet
            Dim dvViews As New DataView
            Dim dvRooms As New DataView
            If blnPublicViewMode Then
                dsData = Common.ReportData.Views()
            Else
                dsData = Common.ReportData.Views(Variables.TELLERAUser.ID)
            End If
            ' Relies on the data set's order: table 0 holds the views and table 1 holds the rooms.
            dvViews.Table = dsData.Tables(0)
            dvRooms.Table = dsData.Tables(1)
            dvViews.Sort = "Description"
            ' Rooms are ordered by building first, so all rooms in one building come together.
            dvRooms.Sort = "BuildingDescription, RoomDescription"
            ReportDataSource = dvViews
            CType(Report, rptViews).Rooms = dvRooms
            ' The report is told it shows private views exactly when the form is not in public
            ' mode.
            CType(Report, rptViews).PrivateViews = Not blnPublicViewMode
            RunReport()
            ' These are disposed only after RunReport has used them.
            dsData.Dispose()
            dvViews.Dispose()
            dvRooms.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored whether the report succeeds or fails.
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overloads Overrides Function EditItem() As Boolean
        ' A fresh View is created before the base EditItem runs, and the edit form opens only when
        ' the base returns True.
        TELLERAObject = New View

        If MyBase.EditItem() Then
            OpenItem(New frmViewEdit(CType(TELLERAObject, View)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        Try
            TELLERAObject = New View
            CType(TELLERAObject, View).ViewType = Common.Constants.ViewType.View
            If blnPublicViewMode Then
                ' In "My Views" mode PublicRecord is left at its default, so only public mode
                ' marks new views as public.
                CType(TELLERAObject, View).PublicRecord = True
            End If
            OpenItem(New frmViewEdit(CType(TELLERAObject, View)))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
