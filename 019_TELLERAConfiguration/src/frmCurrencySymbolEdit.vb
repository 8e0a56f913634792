' Edit form for a currency symbol. FillForm copies the symbol's description, symbol text and
' trailing flag into the controls, and GetFieldValues copies them back, each after its base-class
' version runs. Any change to the symbol text or trailing checkbox redraws a sample amount.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Public Class frmCurrencySymbolEdit

#Region " Constructor "
    Public Sub New(ByVal objSymbol As CurrencySymbol)
        MyBase.New(objSymbol)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' One handler serves both the symbol text box and the trailing checkbox, so either edit
    ''' refreshes the sample.
    ''' </summary>
    Private Sub txtLeadingSymbol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSymbol.TextChanged, chkTrailingSymbol.CheckedChanged
        SetSample()
    End Sub

#Region "Display Functions"
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            'Call the inherited method first
            MyBase.FillForm()

            txtDescription.Text = CType(Me.TELLERAObject, CurrencySymbol).Description
            txtSymbol.Text = CType(Me.TELLERAObject, CurrencySymbol).Symbol
            chkTrailingSymbol.Checked = CType(Me.TELLERAObject, CurrencySymbol).TrailingSymbol

            SetSample()

            ' This runs after the base fill, so it overrides any enabling of the checkbox done
            ' there.
            If CType(Me.TELLERAObject, CurrencySymbol).ID = 1 Then
                'Don't allow 1 to be inactive
                chkInactive.Enabled = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "DatabaseFunctions"
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, CurrencySymbol).Description = txtDescription.Text
        CType(Me.TELLERAObject, CurrencySymbol).Symbol = txtSymbol.Text
        CType(Me.TELLERAObject, CurrencySymbol).TrailingSymbol = chkTrailingSymbol.Checked
    End Sub
#End Region

    ''' <summary>
    ''' The symbol becomes literal text in a format string, so a symbol of "$" shows "$100" when
    ''' leading and "100 $" when trailing.
    ''' </summary>
    Private Sub SetSample()
        Try
            If Not chkTrailingSymbol.Checked Then
                lblSample.Text = Format(100, txtSymbol.Text & "###")
            Else
                lblSample.Text = Format(100, "### " & txtSymbol.Text)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
