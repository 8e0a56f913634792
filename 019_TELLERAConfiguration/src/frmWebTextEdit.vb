' Edit form for a WebText object, whose text can be edited either in an HTML editor or in a
' plain-text box, with translations edited in a grid. FillForm loads the object into the controls.
' The radio buttons and the Leave handlers copy text between the two editors. GetFieldValues
' writes back from whichever editor is active. SaveAndClose puts both editors in step before the
' base save runs on a timer tick.
Imports TELLERA.Common.Data
Imports TELLERA.Common.List
Imports TELLERA.Common.Globals.Functions

Public Class frmWebTextEdit
#Region " Constructors "

    Public Sub New(ByVal objWebText As WebText)
        MyBase.New(objWebText)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Control Event Procedures "
    ''' <summary>
    ''' Row index -1 is the header row, so it is skipped. For data rows the Edited cell is set to 1
    ''' to flag that translation as changed.
    ''' </summary>
    Private Sub dgvTranslations_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTranslations.CellValueChanged
        Try
            If e.RowIndex >= 0 Then
                Me.DataChanged = True
                dgvTranslations.Rows(e.RowIndex).Cells("Edited").Value = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both radio buttons share this handler, and one toggle raises it twice: once for the button
    ''' being unchecked and once for the button being checked. The copy from HTML to plain text runs
    ''' only for the plain-text sender's event. The visibility swap runs only for the checked
    ''' sender, so it happens once per toggle.
    ''' </summary>
    Private Sub rdoHTML_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoHTML.CheckedChanged, rdoPlainText.CheckedChanged
        Try
            If sender Is rdoPlainText Then SetHTMLText()
            If DirectCast(sender, TELLERA.Common.Controls.RadioButton).Checked Then SetHTMLControl()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtHTML_Leave(sender As Object, e As EventArgs) Handles txtHTML.Leave
        SetHTMLText()
    End Sub

    Private Sub txtPlainText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlainText.Leave
        Try
            'Due to tab stops the rich text control gets a leave on tab and will fire the changed event
            'Only want to change the html control if the text is actual changed
            If Me.DataChanged Then
                Me.txtHTML.BodyHtml = txtPlainText.Text
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Events Procedures "

    ''' <summary>
    ''' Clearing AcceptButton on the description tab stops Enter there from triggering btnOK.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            If tabItem.SelectedTab Is tabDescription Then
                Me.AcceptButton = Nothing
            Else
                Me.AcceptButton = btnOK
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The timer is disabled first so the base save runs only once per SaveAndClose.
    ''' </summary>
    Private Sub tmrSaveAndClose_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSaveAndClose.Tick
        tmrSaveAndClose.Enabled = False
        MyBase.SaveAndClose()
    End Sub


#End Region


#Region " Methods "

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            Cursor = Cursors.WaitCursor
            SetHTMLEditorControl(txtHTML)
            dgvTranslations.ReadOnly = False
            dgvTranslations.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvTranslations.StandardTab = False
            txtDescription.Text = DirectCast(TELLERAObject, WebText).Description
            txtUsedOn.Text = DirectCast(TELLERAObject, WebText).UsedOn
            txtHTML.BodyHtml = DirectCast(TELLERAObject, WebText).Text

            txtPlainText.Text = DirectCast(TELLERAObject, WebText).Text
            ' If no translations are loaded, they are fetched with WebTextTranslations using the
            ' parent's ID and type before the grid is bound.
            If DirectCast(TELLERAObject, WebText).Translations Is Nothing Then
                DirectCast(TELLERAObject, WebText).Translations = WebTextTranslations(0, DirectCast(TELLERAObject, WebText).ParentID, DirectCast(TELLERAObject, WebText).ParentTypeID)
            End If
            dgvTranslations.DataSource = DirectCast(TELLERAObject, WebText).Translations
            dgvTranslations.Columns(0).ReadOnly = True
            SelectControl(txtHTML)
            Me.AcceptButton = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Focusing btnOK first fires any pending Leave, so plain-text edits reach the HTML editor.
    ''' Checking rdoHTML then makes GetFieldValues read BodyHtml. DoEvents lets those events finish
    ''' before the timer defers the base save to a later tick.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()
        'The only way that savevalues is called is from the Ok not checking anyhing so we are ok
        btnOK.Focus()
        rdoHTML.Checked = True
        Application.DoEvents()

        tmrSaveAndClose.Enabled = True
    End Sub
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        If rdoHTML.Checked Then
            DirectCast(TELLERAObject, WebText).Text = txtHTML.BodyHtml
        Else
            DirectCast(TELLERAObject, WebText).Text = txtPlainText.Text
        End If
        ' With ParentID 0, the grid's translations are not written back to the object.
        If DirectCast(TELLERAObject, WebText).ParentID <> 0 Then
            DirectCast(TELLERAObject, WebText).Translations = dgvTranslations.DataSource
        End If
    End Sub

    Private Sub SetHTMLControl()
        Try
            If rdoHTML.Checked Then
                txtHTML.Visible = True
                txtHTML.Focus()
                txtPlainText.Visible = False
            Else
                txtPlainText.Visible = True
                txtPlainText.Focus()
                txtHTML.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetHTMLText()
        Try
            ' The editor's empty-paragraph markup is turned into an empty string, so a blank HTML
            ' body leaves the plain-text box empty.
            If txtHTML.BodyHtml = "<P>&nbsp;</P>" Then txtHTML.BodyHtml = String.Empty
            txtPlainText.Text = txtHTML.BodyHtml
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region


End Class
