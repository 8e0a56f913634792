''' <summary>
''' Dialog that asks for a server name and a database name. On load it prefills both boxes from
''' DataAccessComponent: the user server and database when UseAppFacadeUrl is set, otherwise the
''' plain server and database. OK succeeds only when both boxes are non-empty; it then sets
''' DialogResult to OK and closes. The Server and Database properties read the current box text.
''' </summary>
Public Class frmPromptForServer

    Public ReadOnly Property Server() As String
        Get
            Return txtServer.Text
        End Get
    End Property

    Public ReadOnly Property Database() As String
        Get
            Return txtDatabase.Text
        End Get
    End Property

    Private Sub frmPromptForServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        btnCancel.Enabled = False
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The button stays disabled only while ValidateFields runs, so a failed check leaves it
        ' usable again.
        btnOK.Enabled = False
        ValidateFields()
        btnOK.Enabled = True

    End Sub

    Private Sub Field_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtServer.Enter, txtDatabase.Enter

        ' sender is an untyped Object, so SelectAll is resolved at run time. Each control wired to
        ' this handler needs a SelectAll method.
        sender.SelectAll()

    End Sub

    Private Sub FillForm()

        Try
            If DataAccessComponent.UseAppFacadeUrl Then
                Me.txtServer.Text = DataAccessComponent.UserServer
                Me.txtDatabase.Text = DataAccessComponent.UserDatabase
            Else
                Me.txtServer.Text = DataAccessComponent.Server
                Me.txtDatabase.Text = DataAccessComponent.Database
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ValidateFields()

        ' Serves as a marker: validation messages carry it as InnerException. The catch tests it
        ' by reference, showing expected input errors with an Information icon and anything else
        ' with an Error icon.
        Dim exit_exception As New Exception("TELLERAError")

        Try

            ' Only an empty string fails this check; spaces alone pass. Server is checked first,
            ' so when both boxes are empty only the server message appears.
            If Me.txtServer.Text = String.Empty Then
                Throw New Exception("Server Name is required.", exit_exception)
            ElseIf Me.txtDatabase.Text = String.Empty Then
                Throw New Exception("Database Name is required.", exit_exception)
            Else
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            If ex.InnerException IsNot exit_exception Then
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Finally
            exit_exception = Nothing
        End Try

    End Sub

End Class
