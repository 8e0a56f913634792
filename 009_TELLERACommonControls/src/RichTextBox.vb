' Hosts a rich text control inside a TextBox-derived wrapper and passes work to it. On creation
' the inner box is docked borderless over the wrapper, and Text, Multiline and ScrollBars read or
' write the inner box. Focus entering the wrapper moves to the inner box, its text changes are
' re-raised as the wrapper's TextChanged, and ReadOnly is mirrored onto it.
Imports TELLERA.Common.Globals.Functions

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class RichTextBox
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' Adding itself to the container ties its disposal to the container's.
    ''' </summary>
    Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private WithEvents txtText As Keyoti.RapidSpell.AYTRichTextBox = New Keyoti.RapidSpell.AYTRichTextBox

    ''' <summary>
    ''' Raised from txtText_TextChanged with the wrapper as sender, so subscribers see the inner
    ''' box's edits.
    ''' </summary>
    Public Event TextChanged As EventHandler

    Public ReadOnly Property AYTTextBox() As System.Windows.Forms.RichTextBox
        Get
            Return Me.txtText
        End Get
    End Property

    Public Shadows Property ScrollBars() As System.Windows.Forms.RichTextBoxScrollBars
        Get
            Return Me.txtText.ScrollBars
        End Get
        Set(ByVal Value As System.Windows.Forms.RichTextBoxScrollBars)
            Me.txtText.ScrollBars = Value
        End Set
    End Property

    Public Shadows Property Multiline() As Boolean
        Get
            Return Me.txtText.Multiline
        End Get
        Set(ByVal Value As Boolean)
            Me.txtText.Multiline = Value
            ' The base value is kept in step because OnCreateControl copies MyBase.Multiline into
            ' the inner box; AcceptsReturn follows so Enter starts a new line when multiline.
            MyBase.Multiline = Value
            Me.AcceptsReturn = Value
        End Set
    End Property

    Public Shadows Property Text() As String
        Get
            Return Me.txtText.Text
        End Get
        Set(ByVal Value As String)
            Me.txtText.Text = Value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        Me.CreateControl()

        Me.txtText.BorderStyle = BorderStyle.None
        Me.txtText.Dock = DockStyle.Fill

        Me.txtText.Multiline = MyBase.Multiline

        Me.txtText.ShowCutCopyPasteContextMenuStrip = True

        ' Added and brought to front after docking, so it covers the whole base TextBox surface.
        Me.Controls.Add(Me.txtText)
        Me.txtText.BringToFront()

    End Sub

    Private Sub txtText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtText.TextChanged
        RaiseEvent TextChanged(Me, e)
    End Sub

    Private Sub RichTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Me.txtText.Focus()
    End Sub

    Private Sub RichTextBox_ReadOnlyChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReadOnlyChanged
        Me.txtText.ReadOnly = Me.ReadOnly
        If Me.ReadOnly Then
            Me.txtText.BackColor = System.Drawing.SystemColors.Control
        Else
            Me.txtText.BackColor = System.Drawing.SystemColors.Window
        End If
    End Sub

    Private Sub txtText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtText.Leave
        ' Leaving the inner box only starts the timer; the check runs on its Tick, after focus has
        ' settled.
        Me.tmrFocus.Enabled = True
    End Sub

    Private Sub tmrFocus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrFocus.Tick
        Try
            Me.tmrFocus.Enabled = False
            ' Shift+Tab is sent only if the wrapper itself is still the form's active control and
            ' the OS major version is below 6.
            If Not Me.FindForm Is Nothing AndAlso Me.FindForm.ActiveControl Is Me AndAlso System.Environment.OSVersion.Version.Major < 6 Then
                System.Windows.Forms.SendKeys.Send("+{TAB}")
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtText_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtText.LinkClicked
        Try
            ' The clicked link text is handed to the shell to open; failures go to ErrorHandler.
            System.Diagnostics.Process.Start(e.LinkText)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
