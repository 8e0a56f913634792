' Browse form for accounts: it gives the shared browse base the account list and report data, and
' opens frmAccountEdit for a new account or the selected one.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmAccountBrowse

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        TELLERAObject = New Account
        Project = BrowseProject.Configuration
        ListType = "Accounts"
        HideViewOptions = True
    End Sub

    Protected Overrides Function GetListData() As DataView
        Return List.Accounts(False)
    End Function

    Protected Overrides Function GetReportData() As DataView
        Return ReportData.Accounts()
    End Function

    ''' <summary>
    ''' A fresh Account is set before the base EditItem runs, and that same object is opened for
    ''' editing only when the base returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean
        TELLERAObject = New Account
        If MyBase.EditItem() Then
            OpenItem(New frmAccountEdit(CType(TELLERAObject, Account)))
        End If
    End Function

    Protected Overrides Sub NewItem()
        OpenItem(New frmAccountEdit(New Account))
    End Sub

End Class
