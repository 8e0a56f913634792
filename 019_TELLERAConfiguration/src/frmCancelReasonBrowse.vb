Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Public Class frmCancelReasonBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Custom Methods "
    ''' ********************************************************************************
    ''' <summary>
    ''' Sets the Object, project and list type for this form to operate in.
    ''' </summary>
    ''' <remarks></remarks>
    '''********************************************************************************
    Protected Overrides Sub SetObjects()

        ' The base setup runs first, so the object, project and list type set below are the values
        ' this form keeps.
        MyBase.SetObjects()

        Me.TELLERAObject = New CancelReason

        Me.Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.ApplicationSetup
        Me.ListType = "Cancel Reasons"

    End Sub
    ''' ********************************************************************************
    ''' <summary>
    ''' Method to return the list of data for the active and inactive filters.
    ''' </summary>
    ''' <returns>DataView</returns>
    ''' <remarks></remarks>
    '''********************************************************************************
    Protected Overrides Function GetListData() As DataView

        ' The check box states pass through unchanged, the same pair GetReportData uses, so the
        ' list and the report follow one filter choice.
        Return Common.List.CancelReasons(False, chkActive.Checked, chkInactive.Checked)

    End Function
    ''' ********************************************************************************
    ''' <summary>
    ''' Returns the data for the report.
    ''' </summary>
    ''' <remarks></remarks>
    '''********************************************************************************
    Protected Overrides Function GetReportData() As DataView

        Return Common.ReportData.CancelReasons(chkActive.Checked, chkInactive.Checked)

    End Function
    ''' ********************************************************************************
    '''	<summary>
    '''	Launch the CancelReasonEdit form for the selected item.
    ''' </summary>
    '''	<remarks>
    ''' </remarks>
    ''' <returns>Boolean</returns>
    ''' ********************************************************************************
    Protected Overrides Function EditItem() As Boolean

        ' A fresh CancelReason is assigned before the base call. The edit form gets whatever
        ' Me.TELLERAObject holds once that call returns, and no form opens if it returns False.
        Me.TELLERAObject = New CancelReason
        If MyBase.EditItem Then
            Me.OpenItem(New TELLERA.Configuration.frmCancelReasonEdit(CType(Me.TELLERAObject, CancelReason)))
        End If

    End Function
    ''' ********************************************************************************
    '''	<summary>
    '''	Launch the CancelReasonEdit form in Create mode.
    ''' </summary>
    '''	<remarks>
    ''' </remarks>
    ''' ********************************************************************************
    Protected Overrides Sub NewItem()

        ' Each new item gets its own CancelReason instance, so the edit form never receives a
        ' previously edited object.
        Me.TELLERAObject = New CancelReason
        Me.OpenItem(New TELLERA.Configuration.frmCancelReasonEdit(CType(Me.TELLERAObject, CancelReason)))

    End Sub

#End Region

End Class
