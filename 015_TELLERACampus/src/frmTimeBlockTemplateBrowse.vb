' A browse list of campus time block templates built on BrowseForm's overridable hooks. SetObjects
' configures the base list and GetListData supplies its rows. NewItem and EditItem open
' frmTimeBlockTemplateEdit on a TimeBlockTemplate, and Print runs rptTimeBlockTemplates over all
' templates and their days.
Option Explicit On 

Imports DataDynamics.ActiveReports
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmTimeBlockTemplateBrowse
    Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Form Methods "

    Protected Overrides Sub SetObjects()

        MyBase.SetObjects()

        MyBase.TELLERAObject = New TimeBlockTemplate
        MyBase.Project = BrowseForm.BrowseProject.Campus
        MyBase.ListType = "Time Block Templates"
        MyBase.HideViewOptions = True

    End Sub

    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()

    End Sub

    Protected Overrides Function EditItem() As Boolean

        ' A fresh object goes in before the base EditItem runs, and the editor opens only when
        ' that base call returns True.
        TELLERAObject = New TimeBlockTemplate

        If MyBase.EditItem Then

            OpenItem(New frmTimeBlockTemplateEdit(CType(TELLERAObject, TimeBlockTemplate)))

        End If

    End Function

    Protected Overrides Sub NewItem()

        Try

            TELLERAObject = New TimeBlockTemplate

            ' Loaded with ID 0 rather than from a listed row before the editor opens.
            TELLERAObject.Load(0)

            OpenItem(New frmTimeBlockTemplateEdit(CType(TELLERAObject, TimeBlockTemplate)))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Function GetListData() As System.Data.DataView

        Dim l_view As DataView

        l_view = TELLERA.Common.List.CampusTimeBlockTemplates(False)

        ' Rows appear ordered by the Description column.
        l_view.Sort = "Description"

        Return l_view

    End Function

    Protected Overrides Sub Print()

        Try

            Report = New rptTimeBlockTemplates

            ReportDataSource = TELLERA.Common.ReportData.CampusTimeBlockTemplates()
            ' The report's days come from a separate query and must be set before RunReport.
            CType(Report, rptTimeBlockTemplates).Days = TELLERA.Common.ReportData.CampusTimeBlockTemplateDays()

            RunReport()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Resetting the cursor in Finally restores it even when building or running the report
            ' throws.
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

#End Region

End Class
