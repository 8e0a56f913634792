' Lists web language translations for the Configuration project, gives the list and report data
' views, and opens frmWebTranslationEdit for a new or an existing item. Both paths place a fresh
' WebTranslation in TELLERAObject before the edit form is created with it.
Imports TELLERA.Common

Public Class frmWebTranslationBrowse

  Protected Overrides Sub SetObjects()

    MyBase.SetObjects()
    Me.TELLERAObject = New WebTranslation
    Project = BrowseProject.Configuration
    ListType = "Language Translations"
    HideViewOptions = True

  End Sub


  Protected Overrides Function GetListData() As DataView
    Return List.WebTranslations
  End Function

  Protected Overrides Function GetReportData() As DataView
    Return ReportData.WebTranslations
  End Function


  Protected Overrides Function EditItem() As Boolean

    'This code is available in the base class
    'but we need to open form in this class.

    Me.TELLERAObject = New WebTranslation
    ' The edit form opens only when the base EditItem returns True.
    If MyBase.EditItem() Then
      OpenItem(New frmWebTranslationEdit(CType(Me.TELLERAObject, WebTranslation)))
    End If


  End Function

  Protected Overrides Sub NewItem()

    Me.TELLERAObject = New WebTranslation
    OpenItem(New frmWebTranslationEdit(CType(Me.TELLERAObject, WebTranslation)))    

  End Sub

End Class
