''' <summary>
''' Lists profiles, filtered by the Active and Inactive check boxes, and opens each one in
''' frmProfileEdit through OpenItem. Both editing and creating start from a fresh Profile so the
''' base form works with the right type. One shared Instance is reused until it is disposed.
''' </summary>
Public Class frmProfileBrowse
    Inherits BrowseForm

    Private Shared _instance As frmProfileBrowse

#Region " Instance "
    Public Shared ReadOnly Property Instance() As frmProfileBrowse
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New frmProfileBrowse
            End If
            Return _instance
        End Get
    End Property
#End Region

#Region " Set Objects "
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.TELLERAObject = New Profile
        Me.Project = BrowseProject.Configuration
        Me.ListType = "Profiles"
        btnPrint.Visible = False
    End Sub
#End Region

#Region " Get List Data "
    Protected Overrides Function GetListData() As DataView
        ' Both flags are passed through, so the checked combination decides which profiles appear.
        Return GetProfiles(chkActive.Checked, chkInactive.Checked)
    End Function
#End Region

#Region " Edit Item "
    Protected Overloads Overrides Function EditItem() As Boolean

        ' We need to work with the correct object (Profile)
        Me.TELLERAObject = New Profile
        ' The edit form opens only when the base EditItem returns True, so the base check decides
        ' whether editing goes ahead.
        If MyBase.EditItem Then
            OpenItem(New frmProfileEdit(CType(Me.TELLERAObject, Profile)))
        End If
    End Function
#End Region

#Region " New Item "
    Protected Overrides Sub NewItem()
        ' We need to work with the correct object (Profile)
        Me.TELLERAObject = New Profile
        OpenItem(New frmProfileEdit(CType(Me.TELLERAObject, Profile)))
    End Sub
#End Region

End Class
