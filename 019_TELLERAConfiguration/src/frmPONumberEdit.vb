Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Public Class frmPONumberEdit
    Inherits EditForm

    Sub New(ByVal objPONumber As PONumber)
        MyBase.New(objPONumber)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs the base fill first, then copies the PO number, description and notes into their boxes.
    ''' The wait cursor is reset in Finally, so it clears even when ErrorHandler handles a failure.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor

            ' Call the base first
            MyBase.FillForm()

            With CType(TELLERAObject, PONumber)

                txtPONumber.Text = .PONumber

                ' Description
                txtDescription.Text = .Description
                txtNotes.Text = .Notes

            End With

            ' Register the text boxes for spell checking
            AddSpellCheckControls(txtDescription, txtNotes)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private blnFirstTime As Boolean

    Protected Overrides Sub FormActivated()
        Try
            ' The body runs only on the first activation, because the flag is set at once and
            ' never cleared.
            If Not blnFirstTime Then

                blnFirstTime = True

                'See if we need a new record
                If CType(TELLERAObject, PONumber).PONumber Is Nothing Then
                    ' A PO number of Nothing means the record was never loaded, so the new record
                    ' counts as changed before anything is typed.
                    MyBase.DataChanged = True
                End If

                tabItem.TabStop = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        Text = TELLERASettings.PONumberTitle
        ' The caption comes from settings, so the label, form title and tab all follow the
        ' configured PO number title.
        lblPONumber.Text = TELLERASettings.PONumberTitle + ":"
        tabDescription.Text = TELLERASettings.PONumberTitle
    End Sub

    Protected Overrides Sub GetFieldValues()

        ' Call the base to set all of the objects properties from the form
        MyBase.GetFieldValues()

        With CType(TELLERAObject, PONumber)
            ' TextBox.Text returns an empty string rather than Nothing, so after this call
            ' PONumber is never Nothing.
            .PONumber = txtPONumber.Text
            .Description = txtDescription.Text
            .Notes = txtNotes.Text
        End With
    End Sub

End Class
