' Displays one change-history entry: callers push the date, user, field, and old and new values
' into text boxes through write-only properties, and the Close button dismisses the form.
Option Strict On
Public Class frmHistoryView
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The text boxes filled by the properties below are created in InitializeComponent, so set the
    ''' properties only after construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#Region "Properties"


    ''' <summary>
    ''' Each property just copies its value into a text box and keeps no field of its own, so
    ''' nothing can be read back through it.
    ''' </summary>
    Public WriteOnly Property DateChanged() As String
        Set(ByVal Value As String)
            Me.txtDateChanged.Text = Value
        End Set
    End Property
    Public WriteOnly Property ChangedBy() As String
        Set(ByVal Value As String)
            Me.txtChangedBy.Text = Value
        End Set
    End Property
    Public WriteOnly Property Field() As String
        Set(ByVal Value As String)
            Me.txtField.Text = Value
        End Set
    End Property
    Public WriteOnly Property OldValue() As String
        Set(ByVal Value As String)
            Me.txtOldValue.Text = Value
        End Set
    End Property
    Public WriteOnly Property NewValue() As String
        Set(ByVal Value As String)
            Me.txtNewValue.Text = Value
        End Set
    End Property

#End Region
End Class
