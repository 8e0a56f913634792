''' <summary>
''' One row of the Navigator's property list (its field and value) in a read-only window, so a long value can be read whole.
''' </summary>
Public Class frmPropertiesView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are created as the form is constructed, before the constructor body runs, so
    ''' the constructor only has to set their text, bounds and anchoring.
    ''' </summary>
    Private ReadOnly lblPropertyName As New System.Windows.Forms.Label
    Private ReadOnly txtPropertyName As New System.Windows.Forms.TextBox
    Private ReadOnly lblPropertyValue As New System.Windows.Forms.Label
    Private ReadOnly txtPropertyValue As New System.Windows.Forms.TextBox
    Private ReadOnly btnClose As New System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()
        Me.Text = "Property"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        ' The widths fit this size: a 12-pixel margin plus 396-pixel controls plus a 12-pixel
        ' margin gives 420.
        Me.ClientSize = New Size(420, 300)
        lblPropertyName.Text = "Field:"
        lblPropertyName.SetBounds(12, 12, 396, 16)
        txtPropertyName.ReadOnly = True
        txtPropertyName.SetBounds(12, 30, 396, 20)
        lblPropertyValue.Text = "Value:"
        lblPropertyValue.SetBounds(12, 58, 396, 16)
        txtPropertyValue.ReadOnly = True
        txtPropertyValue.Multiline = True
        txtPropertyValue.ScrollBars = ScrollBars.Vertical
        ' The value box runs from 76 to 252, above the button at 263, and anchoring it on all
        ' sides makes it grow with the window.
        txtPropertyValue.SetBounds(12, 76, 396, 176)
        txtPropertyValue.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        btnClose.Text = "Close"
        ' With CancelButton set as well, both Escape and Close end the dialog with Cancel, without
        ' a Click handler.
        btnClose.DialogResult = DialogResult.Cancel
        btnClose.SetBounds(333, 263, 75, 25)
        btnClose.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        Me.CancelButton = btnClose
        Me.Controls.AddRange(New Control() {lblPropertyName, txtPropertyName, lblPropertyValue, txtPropertyValue, btnClose})
    End Sub

    ''' <summary>
    ''' The text box holds the value itself, so setting this before showing the form fills the
    ''' field.
    ''' </summary>
    Public Property PropertyName() As String
        Get
            Return txtPropertyName.Text
        End Get
        Set(ByVal value As String)
            txtPropertyName.Text = value
        End Set
    End Property

    Public Property PropertyValue() As String
        Get
            Return txtPropertyValue.Text
        End Get
        Set(ByVal value As String)
            txtPropertyValue.Text = value
        End Set
    End Property
End Class
