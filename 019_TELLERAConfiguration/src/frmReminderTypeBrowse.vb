Public Class frmReminderTypeBrowse

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Windows Form Code "

        'Assign base object values specific to this form.
        'This method called in the base.new method call of all browse forms
        Protected Overrides Sub SetObjects()
            MyBase.SetObjects()
            TELLERAObject = New ReminderType
            Project = TELLERA.Common.BaseObjects.BrowseForm.BrowseProject.Configuration
            ListType = "Reminder Types"
        End Sub

        Protected Overrides Function GetListData() As System.Data.DataView
            ' The Active and Inactive check boxes filter both the grid and the printed report, so
            ' the two show the same rows.
            Return TELLERA.Common.List.ReminderTypes(False, False, chkActive.Checked, chkInactive.Checked)
        End Function

        Protected Overrides Function GetReportData() As System.Data.DataView
            Return TELLERA.Common.ReportData.ReminderTypes(chkActive.Checked, chkInactive.Checked)
        End Function

        Protected Overrides Sub NewItem()
            TELLERAObject = New ReminderType
            Dim Form As New frmReminderTypeEdit(TELLERAObject)
            OpenItem(Form)
        End Sub

    Protected Overrides Function EditItem() As Boolean
        ' A fresh ReminderType is assigned before the base call, so no values from a previously
        ' opened item carry into this edit.
        TELLERAObject = New ReminderType
        If MyBase.EditItem = True Then
            Dim Form As New TELLERA.Configuration.frmReminderTypeEdit(TELLERAObject)
            OpenItem(Form)
        End If
    End Function

#End Region

End Class
