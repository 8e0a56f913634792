' Edits a ProductionArea that the constructor hands to the base EditForm, which exposes it as
' TELLERAObject. FillForm copies the description into the text box and registers it for spell
' checking, GetFieldValues writes it back, and typing a description renames the window.
#Region " Imports "

Imports System.Windows.Forms
Imports TELLERA.Common.Globals

#End Region

Public Class frmProductionAreaEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Constructors "

    Public Sub New(ByVal objProductionArea As ProductionArea, ByVal strCategory As String)

        MyBase.New(objProductionArea)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Text = strCategory & " Production Area"

    End Sub

#End Region

#Region " Methods "

    'Private Methods

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged

        Try

            ' Loading in FillForm also fires this handler when the text changes, so the category
            ' caption set in the constructor is replaced by the description.
            Me.Text = txtDescription.Text

        Catch ex As Exception

            Functions.ErrorHandler(ex)
        End Try

    End Sub

    'Protected Methods

    Protected Overrides Sub FillForm()

        Try

            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            ' The cast only succeeds because the base object is the ProductionArea given to the
            ' constructor.
            txtDescription.Text = CType(MyBase.TELLERAObject, ProductionArea).Description

            AddSpellCheckControls(txtDescription)

        Catch ex As Exception

            Functions.ErrorHandler(ex)
        Finally
            ' Runs even when loading fails, so the wait cursor never sticks.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        ' Base fields are collected first, then the edited description is stored on the object.
        CType(MyBase.TELLERAObject, ProductionArea).Description = txtDescription.Text

    End Sub

#End Region

End Class
