' Edit form for one category grouping. The constructor hands the grouping to the base form and
' titles the window with the category description. FillForm copies the grouping's description and
' web sequence into the controls, and GetFieldValues writes them back after the base call.
Imports TELLERA.Common.Globals

Public Class frmCategoryGroupEdit

#Region " Constructors and Destructors "

    Public Sub New(ByVal objCategoryGroup As CategoryGroup,
                   ByVal strCategory As String)

        MyBase.New(objCategoryGroup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Text = strCategory & " Grouping"

    End Sub

#End Region

#Region " Private Methods "

#End Region

#Region " Protected Overridable Methods "

    Protected Overrides Sub FillForm()

        Try

            Cursor = Cursors.WaitCursor
            ' The base FillForm runs inside the Try, so its errors also reach ErrorHandler and the
            ' wait cursor is still reset.
            MyBase.FillForm()

            'fill the controls
            txtDescription.Text = CType(TELLERAObject, CategoryGroup).Description
            txtWebSequence.Value = CType(TELLERAObject, CategoryGroup).WebSequence

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

#End Region

#Region " Protected Overrides Methods "

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(TELLERAObject, CategoryGroup).Description = txtDescription.Text
        CType(TELLERAObject, CategoryGroup).WebSequence = CInt(txtWebSequence.Value)

    End Sub

#End Region

End Class
