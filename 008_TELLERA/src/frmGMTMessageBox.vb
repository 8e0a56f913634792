''' <summary>
''' A message dialog: callers set its caption, message text and button mode through write-only
''' properties, then append lines to its list with AddItem.
''' </summary>
Public Class frmGMTMessageBox
    Inherits Common.BaseObjects.GenericForm

    Dim alvwItems As New ArrayList()
    Public WriteOnly Property Title() As String
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    Public WriteOnly Property Message() As String
        Set(ByVal Value As String)
            Me.lblMessage.Text = Value
        End Set
    End Property

    Public WriteOnly Property OKOnly() As Boolean
        Set(ByVal Value As Boolean)
            ' When True, btnCancel is relabelled "&OK" and btnOK is hidden, leaving one button;
            ' False changes nothing.
            If Value = True Then
                Me.btnCancel.Text = "&OK"
                Me.btnOK.Visible = False
            End If
        End Set
    End Property

    Sub AddItem(ByVal strItem As String)
        ' Any exception goes to the shared ErrorHandler, so the caller never sees it.
        Try
            Me.lvwMessage.Items.Add(strItem)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


End Class
