''' <summary>
''' Browse form listing comment types, with filtering done by the Active and Inactive checkboxes
''' that are passed to both the list query and the report query. SetObjects points the base
''' BrowseForm at a CommentType, the Configuration project and the "Comment Types" title. Editing
''' and creating both open frmCommentTypeEdit on a new CommentType object.
''' </summary>
Public Class frmCommentTypeBrowse
	Inherits Common.BaseObjects.BrowseForm

#Region "Constructors"

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.

	End Sub

#End Region

#Region "Methods"

	'------------------------------
	Protected Overrides Sub SetObjects()
		'------------------------------

		MyBase.SetObjects()

		TELLERAObject = New CommentType
		Project = Common.BaseObjects.BrowseForm.BrowseProject.Configuration
		ListType = "Comment Types"

	End Sub

	'--------------------------------------
	Protected Overrides Function EditItem() As Boolean
		'--------------------------------------

		TELLERAObject = New CommentType
		' The fresh CommentType is given to the base first, and the editor opens only when the
		' base call returns True.
		If MyBase.EditItem() Then
			OpenItem(New frmCommentTypeEdit(CType(TELLERAObject, CommentType)))
		End If

	End Function

	'------------------------------
	Protected Overrides Sub NewItem()
		'------------------------------

		TELLERAObject = New CommentType
		' Unlike EditItem, no base call runs here, so the editor always opens on a blank object.
		OpenItem(New frmCommentTypeEdit(CType(TELLERAObject, CommentType)))

	End Sub

	'---------------------------------------------
	Protected Overrides Function GetListData() As DataView
		'---------------------------------------------

		Return Common.List.CommentTypes(False, False, chkActive.Checked, chkInactive.Checked)

	End Function

	'------------------------------------------------
	Protected Overrides Function GetReportData() As DataView
		'------------------------------------------------

		Return Common.ReportData.CommentTypes(chkActive.Checked, chkInactive.Checked)

	End Function

#End Region

End Class
