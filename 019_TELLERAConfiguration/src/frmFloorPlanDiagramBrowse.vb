' Lists floor plan diagrams filtered by the building chosen in cboBuilding, and opens them for
' editing or creation. SetObjects fills the building combo and sets the object, project and list
' type. GetListData and GetReportData both query by the same selected building, so the list and
' the report match. New and edit both open frmFloorPlanDiagramEdit on a fresh FloorPlanDiagram.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmFloorPlanDiagramBrowse
	Inherits BrowseForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Private Handlers "

    ''' <summary>
    ''' Handles both committed selection and value validation, so the list is refilled whenever the
    ''' building filter changes.
    ''' </summary>
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated
        FillList()
    End Sub

#End Region

#Region " Overrides "
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()

        TELLERAObject = New FloorPlanDiagram
        Project = BrowseProject.Config
        ListType = "Floor Plan Diagrams"
        cboBuilding.DataSource = List.Buildings(True, False, True, Variables.TELLERAUser.ID, False, True)
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return List.FloorPlanDiagrams(cboBuilding.CheckValueSelected)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return ReportData.FloorPlanDiagrams(cboBuilding.CheckValueSelected)
    End Function

    Protected Overrides Function EditItem() As Boolean
        Try
            ' A fresh object is assigned before the base EditItem call, whose result decides
            ' whether the edit form opens.
            TELLERAObject = New FloorPlanDiagram
            If MyBase.EditItem Then
                OpenItem(New frmFloorPlanDiagramEdit(CType(TELLERAObject, FloorPlanDiagram)))
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Function

    Protected Overrides Sub NewItem()
        TELLERAObject = New FloorPlanDiagram
        ' The building is copied only when the selection is neither EMSIDNothing nor -1; otherwise
        ' the new diagram keeps its default BuildingID.
        If cboBuilding.CheckValueSelected <> Common.Constants.EMSIDNothing AndAlso _
            cboBuilding.CheckValueSelected <> -1 Then
            CType(TELLERAObject, FloorPlanDiagram).BuildingID = CInt(cboBuilding.SelectedValue)
        End If
        OpenItem(New frmFloorPlanDiagramEdit(CType(TELLERAObject, FloorPlanDiagram)))
    End Sub

#End Region

End Class
