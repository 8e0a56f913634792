Imports TELLERA.Common.Globals
Imports TELLERA.Common.ReportData

''' <summary>
''' Browse list of one category's groupings. TELLERAParentID names the category, and its
''' description titles the list, the report and the edit form.
''' </summary>
Public Class frmCategoryGroupBrowse

#Region " Class Level Variables "

    Private strCategory As String
    ''' <summary>
    ''' Becomes True once a grouping is added, opened for edit or deleted, whether or not
    ''' anything was saved. It is not cleared in this class.
    ''' </summary>
    Private blnRefreshResourceList As Boolean

#End Region

#Region " Constructors and Destructors "

    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Public Properties "

    Public ReadOnly Property RefreshResourceList() As Boolean
        Get
            Return blnRefreshResourceList
        End Get
    End Property

#End Region

#Region " Events "

#Region " Public Overrides "

    ''' <summary>
    ''' The base call runs first, so TELLERAParentID is used only after it.
    ''' </summary>
    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        TELLERAObject = New CategoryGroup
        Project = BrowseProject.Configuration
        Dim objCategory As New Category
        objCategory.Load(MyBase.TELLERAParentID)
        strCategory = objCategory.Description
        ' A category described as "Rooms" gives the title "Rooms Groupings".
        ListType = strCategory & " Groupings"

        'hide view radio buttons - not necessary here
        MyBase.HideViewOptions = True

    End Sub

#End Region

#Region " Private Methods "

#End Region

#End Region

#Region " Protected Overrides "

    Protected Overrides Sub Print()

        Try

            Cursor = Cursors.WaitCursor
            Report = GetReport("Configuration", Me.ReportName)
            ' This cast throws unless ReportName resolves to rptCategoryGroups. The error goes
            ' to ErrorHandler.
            CType(Report, rptCategoryGroups).Category = strCategory
            ' Fixed flags are passed here because the active/inactive boxes are hidden in
            ' SetObjects.
            ReportDataSource = CategoryGroups(CLng(MyBase.TELLERAParentID), True, False)

            'run report
            RunReport()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Function EditItem() As Boolean

        TELLERAObject = New CategoryGroup

        ' The refresh flag is raised only when the base call returns True.
        If MyBase.EditItem() Then

            'open the edit form.
            OpenItem(New frmCategoryGroupEdit(CType(TELLERAObject, CategoryGroup), strCategory))

            'refresh the resource list
            blnRefreshResourceList = True

        End If

    End Function

    Protected Overrides Sub NewItem()

        Try

            ' A fresh object is used so values from an earlier selection are not carried over.
            TELLERAObject = New CategoryGroup

            'set defaults
            CType(TELLERAObject, CategoryGroup).CategoryID = MyBase.TELLERAParentID

            'open the edit form.
            OpenItem(New frmCategoryGroupEdit(CType(TELLERAObject, CategoryGroup), strCategory))

            'refresh the resource list
            blnRefreshResourceList = True

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub DeleteItems()

        'delete the item
        MyBase.DeleteItems()

        'refresh the resource list
        blnRefreshResourceList = True

    End Sub

    Protected Overrides Function GetListData() As DataView

        Return TELLERA.Common.List.CategoryGroups(MyBase.TELLERAParentID, False, False)

    End Function

#End Region

End Class
