' Edits a payment type's description on the shared edit form: FillForm copies the object's
' Description into the text box, GetFieldValues copies the text back, and SetLabels titles the
' form, tab and label from the configured singular payment type title.
Imports TELLERA.Common.Globals.Functions

Public Class frmPaymentTypeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Public Sub New(ByVal objPaymentType As PaymentType)
        MyBase.New(objPaymentType)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

    End Sub
#Region "Base Class Methods"
    Protected Overrides Sub FillForm()
        Try
            ' The Finally block restores the default cursor even when filling fails and
            ' ErrorHandler handles the exception.
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            txtDescription.Text = CType(TELLERAObject, PaymentType).Description
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        Text = Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular
        tabDescription.Text = Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular
        lblPaymentType.Text = Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular & ":"
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, PaymentType).Description = txtDescription.Text
    End Sub

#End Region

End Class
