' Browse list for campus course types that lets the user only view, print and edit existing rows.
' The New and Delete buttons are hidden, and editing opens frmCourseTypeEdit on a CourseType. List
' and print data come from shared course type queries, and AlignControls moves the remaining
' buttons up into the freed space.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects

Public Class frmCourseTypeBrowse

    Private intEditTop As Int32
    Private intPrintTop As Int32

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Protected Overrides Functions "

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        btnNew.Visible = False
        btnDelete.Visible = False

        MyBase.TELLERAObject = New CourseType
        MyBase.Project = BrowseProject.CampusCourseTypes
        MyBase.ListType = "Course Types"
        MyBase.HideViewOptions = True
    End Sub

    ''' <summary>
    ''' Opens the edit form only when the base EditItem reports success, and returns False in every
    ''' case.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        MyBase.TELLERAObject = New CourseType
        If MyBase.EditItem() Then
            OpenItem(New frmCourseTypeEdit(CType(MyBase.TELLERAObject, CourseType)))
        End If
        Return False
    End Function

    Protected Overrides Sub NewItem()

    End Sub

    Protected Overrides Function GetListData() As DataView
        Return Common.List.CampusCourseTypes(False, False)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return Common.ReportData.CampusCourseTypes()
    End Function

    ''' <summary>
    ''' On the first pass, Print moves to Edit's slot and Edit moves to the hidden New button's
    ''' slot, and both positions are cached; later passes reapply the cached tops. An intEditTop of
    ''' 0 marks the first pass.
    ''' </summary>
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        If btnPrint IsNot Nothing Then
            If intEditTop = 0 Then
                btnPrint.Top = btnEdit.Top
                btnEdit.Top = btnNew.Top
                intEditTop = btnEdit.Top
                intPrintTop = btnPrint.Top
            Else
                btnPrint.Top = intPrintTop
                btnEdit.Top = intEditTop
            End If
        End If
    End Sub

#End Region


End Class
