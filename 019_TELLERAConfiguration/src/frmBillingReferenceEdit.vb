''' <summary>
''' Loads a BillingReference held in the base edit form's TELLERAObject into three text boxes and
''' writes them back. FillForm copies the BillingReference, Description and Notes values into their
''' boxes and registers the description and notes boxes for spell checking. GetFieldValues copies
''' the box texts back onto the same object after the base class has gathered its own fields.
''' FormActivated runs its body only on the first activation, which blnFormActivated tracks. When
''' the reference is still Nothing, as for a new record, it sets DataChanged so the record counts as
''' modified even before any edit. SetLabels takes the form, label and tab captions from the
''' configured singular title.
''' </summary>
Public Class frmBillingReferenceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Private blnFormActivated As Boolean

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            txtBillingReference.Text = CType(TELLERAObject, BillingReference).BillingReference
            txtDescription.Text = CType(TELLERAObject, BillingReference).Description
            txtNotes.Text = CType(TELLERAObject, BillingReference).Notes


            AddSpellCheckControls(txtDescription, txtNotes)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Sub FormActivated()
        Try

            If blnFormActivated = False Then
                blnFormActivated = True

                If CType(TELLERAObject, BillingReference).BillingReference Is Nothing Then
                    DataChanged = True
                End If

                tabItem.TabStop = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular

        lblBillingReference.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular & ":"
        tabDescription.Text = Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(TELLERAObject, BillingReference).BillingReference = txtBillingReference.Text
        CType(TELLERAObject, BillingReference).Description = txtDescription.Text
        CType(TELLERAObject, BillingReference).Notes = txtNotes.Text

    End Sub

End Class
