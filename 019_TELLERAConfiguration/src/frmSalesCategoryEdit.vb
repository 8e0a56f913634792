' Edit form for one SalesCategory, which the constructor hands to the base form. FillForm copies
' the object's Description into the text box, and GetFieldValues copies it back. SetLabels names
' the tab, label and window with the singular term from the settings.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmSalesCategoryEdit

    Public Sub New(ByVal objSalesCategory As SalesCategory)
        MyBase.New(objSalesCategory)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        '---End---
    End Sub

#Region "   Implementation"

    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            ' The base fill runs first, and only the Description field is specific to this form.
            txtDescription.Text = CType(MyBase.TELLERAObject, SalesCategory).Description
        Catch pException As Exception
            ' Any failure while filling goes to the shared ErrorHandler, and the Finally block
            ' restores the cursor either way.
            TELLERA.Common.Globals.Functions.ErrorHandler(pException)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        ' The base collects its own fields first, and then Description is taken from the text box.
        MyBase.GetFieldValues()
        CType(MyBase.TELLERAObject, SalesCategory).Description = txtDescription.Text
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        tabDescription.Text = Variables.TELLERASettings.SalesCategoryTitleSingular
        ' The same singular term as the tab is used, with a colon added for the field caption.
        lblSalesCategory.Text = Variables.TELLERASettings.SalesCategoryTitleSingular & ":"
        Me.Text = Variables.TELLERASettings.SalesCategoryTitleSingular

    End Sub
#End Region

End Class
