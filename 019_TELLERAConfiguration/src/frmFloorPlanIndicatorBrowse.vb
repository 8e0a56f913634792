Public Class frmFloorPlanIndicatorBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region "Constructors/Destructors"
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region " Windows Form Designer generated code "


#End Region

#Region " Private Routines "
    ''' <summary>
    ''' 	Sets the specific objects required for the Browse List
    ''' </summary>
    ''' <remarks>
    ''' 	This routine needs to be overriden at the specific class level
    ''' </remarks>
    Protected Overrides Sub SetObjects()
        ' Runs before the assignments below, so these values replace anything the base routine
        ' sets.
        MyBase.SetObjects()

        Me.TELLERAObject = New TELLERA.Configuration.FloorPlanIndicator
        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Configuration
        Me.ListType = "Floor Plan Indicators"
    End Sub

    ''' <summary>
    ''' 	Gets the underlying data for the Browse List view
    ''' </summary>
    ''' <returns>
    ''' 	A view containing the objects for this Browse List
    ''' </returns>
    ''' <remarks>
    ''' 	The data returned from the routine is centrally managed at the List class
    ''' </remarks>
    Protected Overrides Function GetListData() As System.Data.DataView
        ' The active and inactive check box states are passed as the filter, and the report data
        ' uses the same pair so the printout matches the list.
        Return TELLERA.Common.List.FloorPlanIndicators(chkActive.Checked, chkInactive.Checked)
    End Function

    ''' <summary>
    ''' 	Gets the under lying data for the browse list report
    ''' </summary>
    ''' <returns>
    ''' 	A view containing the objects for this browse list report
    ''' </returns>
    ''' <remarks>
    ''' 	The data returned from the routine is customized from the Report Data View
    ''' </remarks>
    Protected Overrides Function GetReportData() As System.Data.DataView
        Return TELLERA.Common.ReportData.FloorPlanIndicators(chkActive.Checked, chkInactive.Checked)
    End Function

    ''' <summary>
    '''     Tries to edit the specified object.
    ''' </summary>
    ''' <remarks>
    '''     Makes all the appropriate calls to edit an object by first creating a new object
    '''         then opening a form to edit it.
    ''' </remarks>
    Protected Overrides Function EditItem() As Boolean
        Try
            ' A fresh object is assigned before the base edit call, so an edit never reuses an
            ' object left from an earlier edit or new item.
            Me.TELLERAObject = New TELLERA.Configuration.FloorPlanIndicator
            ' The edit form opens only when the base routine returns True.
            If MyBase.EditItem = True Then
                OpenItem(New frmFloorPlanIndicatorEdit(CType(Me.TELLERAObject, FloorPlanIndicator)))
                Return True
            End If

        Catch ex As Exception
            ' Errors are reported here and not passed back to the caller.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    '''     Makes a call to create a new item and open an edit form.
    ''' </summary>
    Protected Overrides Sub NewItem()
        ' A new, unsaved indicator goes straight to the edit form, and the cast holds because it
        ' is created as a FloorPlanIndicator here.
        Me.TELLERAObject = New TELLERA.Configuration.FloorPlanIndicator
        OpenItem(New frmFloorPlanIndicatorEdit(CType(Me.TELLERAObject, FloorPlanIndicator)))
    End Sub
#End Region

End Class
