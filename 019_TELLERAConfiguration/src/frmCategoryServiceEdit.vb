''' <summary>
''' Edit form for a CategoryService object that the constructor hands to the base EditForm, with the
''' window titled from the category name. FillForm copies the object's description, sequence and
''' web-availability flag into the controls, and GetFieldValues copies them back. Each override runs
''' the base version first so the common fields are handled before these three.
''' </summary>
Public Class frmCategoryServiceEdit
	Inherits Common.BaseObjects.EditForm

#Region "Constructors"

	Public Sub New(ByVal objCategoryService As CategoryService, ByVal strCategory As String)
		MyBase.New(objCategoryService)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call.
		Me.Text = strCategory & " Service"
	End Sub

#End Region

#Region "Methods"

	'------------------------------------------
	Protected Overrides Sub FillForm()
		'------------------------------------------
		Try
			Me.Cursor = Cursors.WaitCursor

			'Fill controls
			MyBase.FillForm()

			txtDescription.Text = CType(TELLERAObject, CategoryService).Description
			' Setting a NumericUpDown Value outside its Minimum/Maximum throws, so a stored
			' sequence out of range goes to ErrorHandler and leaves the web checkbox unset.
			numSequence.Value = CType(TELLERAObject, CategoryService).Sequence
			chkAvailableOnWeb.Checked = CType(TELLERAObject, CategoryService).AvailableOnWeb

		Catch ex As Exception
			Call Common.Globals.Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Sub

	'-------------------------------------
	Protected Overrides Sub GetFieldValues()
		'-------------------------------------

		'Fill common fields
		MyBase.GetFieldValues()

		CType(TELLERAObject, CategoryService).Description = txtDescription.Text
		' The control holds a Decimal, and CInt rounds to the nearest even integer, so 2.5 becomes
		' 2.
		CType(TELLERAObject, CategoryService).Sequence = CInt(numSequence.Value)
		CType(TELLERAObject, CategoryService).AvailableOnWeb = chkAvailableOnWeb.Checked

	End Sub

#End Region

End Class
