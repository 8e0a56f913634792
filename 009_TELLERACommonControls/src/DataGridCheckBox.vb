Option Explicit On
Option Strict On

Imports TELLERA.Common.Globals

''' <summary>
''' Boolean column that stores the strings "1" and "0" and does not allow null.
''' </summary>
Public Class DataGridCheckBox
    Inherits DataGridBoolColumn
    Private components As System.ComponentModel.IContainer

    Private xMargin As Integer = 2
    Private yMargin As Integer = 1

#Region " Constructors "
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' MyClass.New runs this class's own constructor, so the "1"/"0" values are set before
        ' the column is added to the container.
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub
#End Region

#Region " Component Designer generated code "

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer.
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        AllowNull = False
        FalseValue = "0"
        TrueValue = "1"
    End Sub

#End Region

    Protected Overrides Sub Edit(ByVal Source As CurrencyManager, ByVal Rownum As Integer, ByVal Bounds As Rectangle, ByVal [ReadOnly] As Boolean, ByVal InstantText As String, ByVal CellIsVisible As Boolean)
        Try
            ' The column's ReadOnly stops the base edit, so the check box cannot toggle even
            ' when the grid passes [ReadOnly] as False.
            If Me.ReadOnly Then Exit Sub
            MyBase.Edit(Source, Rownum, Bounds, [ReadOnly], InstantText, CellIsVisible)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
