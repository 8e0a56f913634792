''' <summary>
''' A ComboBox whose list is filled by SearchFunction from the text typed so far, so a long list
''' (the groups) need not be loaded in full. Without a SearchFunction it acts as the ComboBox.
''' </summary>
Public Class AutoCompleteComboBox
    Inherits ComboBox

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub

    Private fnSearch As Func(Of String, DataView)
    Private strLastSearch As String = String.Empty

    ''' <summary>
    ''' Given the typed text, returns the rows to list, with the same DisplayMember and
    ''' ValueMember columns as the first list.
    ''' </summary>
    Public Property SearchFunction() As Func(Of String, DataView)
        Get
            Return fnSearch
        End Get
        Set(ByVal value As Func(Of String, DataView))
            fnSearch = value
        End Set
    End Property

    ''' <summary>
    ''' Typed text that starts no listed item fetches a new list before the ComboBox completes
    ''' it, and opens the list so matches that only contain the text can be seen.
    ''' </summary>
    Protected Overrides Sub OnKeyUp(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Dim strTyped As String = Me.Text
            If Me.SelectionLength > 0 AndAlso Me.SelectionStart < strTyped.Length Then strTyped = strTyped.Substring(0, Me.SelectionStart)
            If fnSearch IsNot Nothing AndAlso Not Me.DesignMode AndAlso strTyped.Length > 0 AndAlso _
               strTyped <> strLastSearch AndAlso Me.FindString(strTyped) = -1 Then
                strLastSearch = strTyped
                Dim dvwFound As DataView = fnSearch(strTyped)
                If dvwFound IsNot Nothing Then
                    Me.DataSource = dvwFound
                    Me.SelectedIndex = -1
                    Me.Text = strTyped
                    Me.Select(strTyped.Length, 0)
                    If dvwFound.Count > 0 AndAlso Not Me.PreventDropDown Then
                        Me.DroppedDown = True
                        Me.Text = strTyped
                        Me.Select(strTyped.Length, 0)
                    End If
                End If
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
        MyBase.OnKeyUp(e)
    End Sub

End Class
