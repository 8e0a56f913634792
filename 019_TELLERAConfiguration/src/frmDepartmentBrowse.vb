Imports TELLERA.Common

''' <summary>
''' Browse list of departments, with active and inactive filters, edit forms and a report.
''' </summary>
Public Class frmDepartmentBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Constructor and Destructor "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " BrowseForm Overrides "

    Protected Overrides Sub NewItem()

        'This procedure will add a new item

        'Define a new edit form
        Dim objEditForm As New frmDepartmentEdit(New Department)

        'Open the form
        OpenItem(objEditForm)

    End Sub

    Protected Overrides Function EditItem() As Boolean

        'This function will edit the selected item

        TELLERAObject = New Department
        ' A fresh Department is assigned before the base call. The edit form opens only when the
        ' base call returns True.
        If MyBase.EditItem() Then
            OpenItem(New frmDepartmentEdit(CType(TELLERAObject, Department)))
            Return True
        End If

        Return False

    End Function

    Protected Overrides Sub SetObjects()

        'This procedure will set the form's objects

        'Call the base method
        MyBase.SetObjects()

        'Define the object values
        TELLERAObject = New Department
        Project = BrowseProject.None
        ListType = "Departments"

    End Sub

    ''' <summary>
    ''' The department with ID 0 is always hidden from the list. Any filter already set is kept by
    ''' appending, so an existing filter F becomes "F AND ID &lt;&gt; 0".
    ''' </summary>
    Protected Overrides Function GetListData() As System.Data.DataView

        'This function will load up the list data

        'Define a data view for the department data
        Dim dvDepartments As Data.DataView

        'Populate the list data
        dvDepartments = List.Departments(chkActive.Checked, chkInactive.Checked)

        'Redefine the row filter.
        If dvDepartments.RowFilter = String.Empty Then _
            dvDepartments.RowFilter = "ID <> 0" _
            Else dvDepartments.RowFilter &= " AND ID <> 0"
        Return dvDepartments

    End Function

    ''' <summary>
    ''' No ID &lt;&gt; 0 filter is added here, unlike GetListData.
    ''' </summary>
    Protected Overrides Function GetReportData() As System.Data.DataView

        'This procedure will return the report data

        Return ReportData.Departments(chkActive.Checked, chkInactive.Checked)

    End Function

#End Region

End Class
