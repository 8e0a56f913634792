' Edit form for one Account: FillForm copies its description and account code into the text boxes,
' and GetFieldValues copies them back, each after the base form handles its own fields.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmAccountEdit

	Public Sub New(ByVal objAccount As Account)

		MyBase.New(objAccount)

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Protected Overrides Sub FillForm()

		Try

			' The wait cursor is reset in Finally, and any error goes to the shared handler
			' instead of propagating.
			Me.Cursor = Cursors.WaitCursor

			MyBase.FillForm()

			txtDescription.Text = CType(TELLERAObject, Account).Description
            txtAccount.Text = CType(TELLERAObject, Account).AccountCode

		Catch ex As Exception
			Functions.ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Sub

	Protected Overrides Sub GetFieldValues()
		MyBase.GetFieldValues()
		CType(TELLERAObject, Account).Description = txtDescription.Text
        CType(TELLERAObject, Account).AccountCode = txtAccount.Text
	End Sub

End Class
