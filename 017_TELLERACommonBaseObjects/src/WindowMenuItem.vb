Public Class WindowMenuItem
    Inherits System.Windows.Forms.ToolStripMenuItem

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' This runs InitializeComponent before the item joins the container.
        MyClass.new()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)

    End Sub

    Public Sub New()
        MyBase.new()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

#Region " New Code "

    ''' <summary>
    ''' WithEvents hooks TextChanged whenever a form is assigned and unhooks it from the previous
    ''' form on reassignment.
    ''' </summary>
    Private WithEvents frmForm As System.Windows.Forms.Form
    Public ReadOnly Property Form() As System.Windows.Forms.Form
        Get
            Return frmForm
        End Get
    End Property
    Private Sub frmForm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmForm.TextChanged
        Me.Text = frmForm.Text
    End Sub
    ''' <summary>
    ''' Passing Nothing throws at the next line when Text is read.
    ''' </summary>
    Friend Sub SetForm(ByRef frm As System.Windows.Forms.Form)
        frmForm = frm
        ' TextChanged fires only on later title changes, so the current title is copied once here.
        Me.Text = frmForm.Text
    End Sub
    Private Sub WindowMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        'make the form that is represented by the menu item 
        'the active form when clicked on
        If frmForm IsNot Nothing Then
            frmForm.Activate()
        End If
    End Sub
#End Region


End Class
