' Hosts a book control: it is initialised on load, and on each activation it is refreshed only if
' RefreshBook was set to True beforehand, then focused.
Imports TELLERA.Common.Functions, TELLERA.Common.Globals.Functions

Public Class frmAcademicBook

#Region "Properties"

#Region "Instance Variables"

	Private blnRefreshBook As Boolean

#End Region

#Region "Property Accessors"

	Public WriteOnly Property RefreshBook() As Boolean
		Set(ByVal Value As Boolean)
			blnRefreshBook = Value
		End Set
	End Property

#End Region

#End Region

#Region "Events"

#Region "Form Events"

	' Load Form
	Private Sub frmAcademicBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		bkBook.InitializeBook(GetTodayOffSet)

	End Sub

	' Activate Form
	Private Sub frmAcademicBook_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		Try
			If blnRefreshBook Then
				' Reset before refreshing so one request triggers one refresh, even if the refresh
				' throws.
				blnRefreshBook = False
				bkBook.RefreshBook()
			End If

			bkBook.FocusOnBook()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try   ' Try

	End Sub

#End Region

#End Region

End Class
