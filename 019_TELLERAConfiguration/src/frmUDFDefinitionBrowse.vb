Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmUDFDefinitionBrowse

#Region " Declarations "

#End Region

#Region " Constructor "

#Region " Common Code - Do not change "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization you might need after InitializeComponent().
    End Sub
#End Region

#End Region

#Region " Set Objects/Properties "

    ''' <summary>
    ''' Both events refill the grid, so a typed and validated type filters the list just as a picked
    ''' one does.
    ''' </summary>
    Private Sub cboType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectionChangeCommitted, cboType.SelectedValueValidated
        FillList()
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        Me.TELLERAObject = New UDFDefinition
        Me.Project = BrowseProject.Configuration
        Me.ListType = "User Defined Fields"
        ' The last argument ties the type list to the school-scheduling licence, matching the rows
        ' hidden in the list and report.
        cboType.DataSource = LocalList.ParentTypes(True, True, True, True, False, True, False, True, True, True, True, True, Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.SchoolScheduling))
    End Sub

#End Region

#Region " List/Report Data "

    Protected Overrides Function GetListData() As System.Data.DataView
        Dim dvData As DataView = List.UDFDefinitions(CInt(cboType.SelectedValue), chkActive.Checked, chkInactive.Checked)
        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.SchoolScheduling) Then
            If dvData.RowFilter = String.Empty Then
                dvData.RowFilter = "ParentTypeID <> -60"
            Else
                ' Append with AND rather than assign, so any filter the view already carries is
                ' kept while the licence rule is added.
                dvData.RowFilter &= " AND ParentTypeID <> -60"
            End If
        End If
        Return dvData
    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        'The cboType control has the option of Course Level = -9999, which is invalid
        'for the report.  Clear the value.
        If cboType.CheckValueSelected = Common.Constants.EMSIDNothing Then
            cboType.SelectedValue = -1
        End If

        ' need to filter out CRSLVL if license key 4 not present
        Dim dv As DataView = ReportData.UDFDefinitions(chkActive.Checked, chkInactive.Checked, CType(cboType.SelectedValue, UDFFieldType))
        If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.SchoolScheduling) Then
            If dv.RowFilter = String.Empty Then
                ' Without the licence, course definitions stay out of the report.
                dv.RowFilter = "AppliesTo <> 'Course'"
            Else
                dv.RowFilter &= " AND AppliesTo <> 'Course'"
            End If
        End If
        Return dv
    End Function

#End Region

#Region " Process "

    Protected Overrides Function EditItem() As Boolean
        ' A new object is assigned first, so the one from an earlier new or edit is never reused.
        Me.TELLERAObject = New UDFDefinition
        If MyBase.EditItem Then
            'Open the edit form with the selected information from the grid
            OpenItem(New frmUDFDefinitionEdit(CType(Me.TELLERAObject, UDFDefinition)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New UDFDefinition
        ' Only a real type is pre-filled on the new definition; -9999 and -1 leave ParentTypeID
        ' unset.
        If Not cboType.CheckValueSelected = Common.Constants.EMSIDNothing AndAlso cboType.SelectedValue <> -1 Then
            CType(Me.TELLERAObject, UDFDefinition).ParentTypeID = CType(cboType.SelectedValue, ParentType)
        End If

        'Open the edit form with the selected information from the grid
        OpenItem(New frmUDFDefinitionEdit(CType(Me.TELLERAObject, UDFDefinition)))
    End Sub


#End Region

End Class
