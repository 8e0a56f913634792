Imports TELLERA.Common.Controls

''' <summary>
''' A service order line's node keeps its properties and selections until Refresh is set. Both come
''' from the stand-in service, which records each call.
''' </summary>
Public Class ServiceOrderDetailNodeTests
    Inherits ControlTest

    <Fact>
    Public Sub Refresh_ReloadsPropertiesAndSelections_WhicheverIsReadFirst()
        Dim strSelections As String = AppFacadeHost.Table({"Sequence:System.Int32", "ItemSequence:System.Int32", "Selection:System.String", "Item:System.String"})
        Using host As New AppFacadeHost(Function(r) If(r.Contains("Selections_ServiceOrderDetail"), strSelections, Nothing))
            Dim treDetail As New ServiceOrderDetailNode With {.ID = 7, .Refresh = True}
            treDetail.GetSelections()
            treDetail.GetProperties()
            treDetail.Refresh = True
            treDetail.GetProperties()
            treDetail.GetSelections()

            Assert.Equal(2, host.Requests.Where(Function(r) r.Contains("tellera_RES_Navigator_Properties_ServiceOrderDetail")).Count())
            Assert.Equal(2, host.Requests.Where(Function(r) r.Contains("tellera_RES_Navigator_Selections_ServiceOrderDetail")).Count())
        End Using
    End Sub

End Class
