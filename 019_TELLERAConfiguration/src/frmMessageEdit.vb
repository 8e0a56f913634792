' Edits a Message's description, text and HTML body, keeping an HTML editor and a plain-text box
' that both hold the same HTML body. FillForm loads both boxes from the object, and the radio
' buttons choose which box is visible. Leaving either box copies its content into the other; the
' plain-text copy happens only when DataChanged is set. GetFieldValues writes the body back from
' the box that rdoHTML selects.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Public Class frmMessageEdit
    Inherits EditForm

#Region " Constructors "

    Public Sub New(ByVal objMessage As Message)
        MyBase.New(objMessage)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Custom Methods "

    Private Sub rdoHTML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoPlainText.CheckedChanged, rdoHTML.CheckedChanged
        Try
            ' Both buttons fire on each switch, and rdoPlainText fires whether it is being checked
            ' or unchecked, so the plain-text box is refreshed from the HTML editor on every
            ' switch.
            If sender Is rdoPlainText Then
                SetHTMLText()
            End If
            ' Only the newly checked button swaps the visible box, so the swap runs once per
            ' switch.
            If CType(sender, RadioButton).Checked Then
                SetHTMLControl()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtHTML_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHTML.Leave
        SetHTMLText()
    End Sub

    Private Sub txtPlainText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPlainText.Leave
        Try
            ' Without this check, merely tabbing through the plain-text box would overwrite the
            ' HTML editor.
            If Me.DataChanged Then
                txtHTML.BodyHtml = txtPlainText.Text
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overloads Overrides Sub FillForm()
        Try
            MyBase.FillForm()

            Me.Cursor = Cursors.WaitCursor

            SetHTMLEditorControl(txtHTML)

            Me.txtDescription.Text = DirectCast(Me.TELLERAObject, Message).Description
            Me.txtMessage.Text = DirectCast(Me.TELLERAObject, Message).Message
            txtHTML.BodyHtml = DirectCast(Me.TELLERAObject, Message).HTMLMessage
            txtPlainText.Text = DirectCast(Me.TELLERAObject, Message).HTMLMessage

            AddSpellCheckControls(txtDescription, txtMessage)

            ' With no accept button, pressing Enter in the editors does not trigger a default
            ' button.
            Me.AcceptButton = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The cursor is restored even when loading fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overloads Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        DirectCast(Me.TELLERAObject, Message).Description = txtDescription.Text
        DirectCast(Me.TELLERAObject, Message).Message = txtMessage.Text
        ' The hidden box may be out of date, so the body is read only from the selected one.
        If rdoHTML.Checked Then
            DirectCast(Me.TELLERAObject, Message).HTMLMessage = txtHTML.BodyHtml
        Else
            DirectCast(Me.TELLERAObject, Message).HTMLMessage = txtPlainText.Text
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
            ' An editor holding only an empty paragraph counts as empty, so the plain-text box
            ' gets an empty string instead of that markup.
            If txtHTML.BodyHtml = "<P>&nbsp;</P>" Then
                txtHTML.BodyHtml = String.Empty
            End If
            txtPlainText.Text = txtHTML.BodyHtml
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
