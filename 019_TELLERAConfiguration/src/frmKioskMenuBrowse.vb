''' <summary>
''' Lists kiosk menus from shared list and report data, hiding New and Delete and moving Edit and
''' Print up into their slots. SetObjects records the moved positions, which AlignControls reapplies
''' after base alignment; edits open a kiosk menu edit form on a fresh KioskMenu.
''' </summary>
Public Class frmKioskMenuBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private intEditTop As Integer
    Private intPrintTop As Integer
    Protected Overrides Sub SetObjects()
        MyBase.SetObjects()
        Me.dgvBrowse.ColumnsVisible = 2
        Me.TELLERAObject = New KioskMenu()
        Me.Project = Common.BaseObjects.BrowseForm.BrowseProject.None
        Me.ListType = "Kiosk Menu"
        Me.HideViewOptions = True

        ' Saved before the buttons move: if New sits at 10 and Edit at 40, Edit goes to 10 and
        ' Print to 40.
        intEditTop = btnNew.Top
        intPrintTop = btnEdit.Top

        btnNew.Visible = False
        btnDelete.Visible = False
        btnPrint.Top = btnEdit.Top
        btnEdit.Top = btnNew.Top
    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView
        Return Common.List.KioskMenus
    End Function

    Protected Overrides Function GetReportData() As System.Data.DataView
        Return Common.ReportData.KioskMenus
    End Function

    Protected Overrides Sub NewItem()
        Me.TELLERAObject = New KioskMenu()
        OpenItem(New frmKioskMenuEdit(CType(Me.TELLERAObject, KioskMenu)))
    End Sub

    Protected Overloads Overrides Function EditItem() As Boolean
        Me.TELLERAObject = New KioskMenu()
        If (MyBase.EditItem()) Then
            OpenItem(New frmKioskMenuEdit(CType(Me.TELLERAObject, KioskMenu)))
        End If
    End Function

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        Try
            ' Zero means SetObjects has not stored positions yet, so the base layout stands.
            If intEditTop <> 0 Then
                btnEdit.Top = intEditTop
                btnPrint.Top = intPrintTop
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
