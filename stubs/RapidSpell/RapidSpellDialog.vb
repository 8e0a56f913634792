' Stands in for Keyoti RapidSpell's RapidSpellDialog: walks the misspelt words of its text boxes one by
' one in a dialog (ignore, ignore all, add, change, change all) and raises SpellCheckFinished at the end.
Namespace Keyoti.RapidSpell

    Public Class RapidSpellDialog
        Inherits SpellCheckerBase

        Private aBoxes As TextBoxBase()
        Private intBox As Integer
        Private intPosition As Integer
        Private dctChangeAll As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private WithEvents frmDialog As SpellDialogForm
        Private intWordStart As Integer
        Private strWord As String

        Public Event SpellCheckFinished(ByVal sender As Object, ByVal e As Keyoti.RapidSpell.Event.SpellCheckEventArgs)

        ''' <summary>
        ''' Leaves out the text inside &lt;...&gt;.
        ''' </summary>
        Public Property IgnoreXML As Boolean
        ''' <summary>
        ''' True: Check shows the dialog modally and returns when the check ends.
        ''' </summary>
        Public Property Modal As Boolean = True
        Public Property ModalOwner As Form
        ''' <summary>
        ''' Tells the user in a message box when the check has ended.
        ''' </summary>
        Public Property ShowFinishedBoxAtEnd As Boolean = True
        ''' <summary>
        ''' The boxes checked, in order; TextBoxBaseToCheck is used when this is empty.
        ''' </summary>
        Public Property TextBoxBasesToCheck As TextBoxBase()
        Public Property TextBoxBaseToCheck As TextBoxBase
        ''' <summary>
        ''' Kept; only text boxes are checked here.
        ''' </summary>
        Public Property ThirdPartyTextComponentToCheck As Object

        ''' <summary>
        ''' Starts a check at the start of the first box.
        ''' </summary>
        Public Sub Check()
            If TextBoxBasesToCheck IsNot Nothing AndAlso TextBoxBasesToCheck.Length > 0 Then
                aBoxes = TextBoxBasesToCheck.Where(Function(b) b IsNot Nothing).ToArray
            ElseIf TextBoxBaseToCheck IsNot Nothing Then
                aBoxes = New TextBoxBase() {TextBoxBaseToCheck}
            Else
                aBoxes = New TextBoxBase() {}
            End If
            intBox = 0
            intPosition = 0
            dctChangeAll.Clear()
            NextWord()
        End Sub

        ''' <summary>
        ''' Moves to the next misspelt word from the current place, changing words marked Change All on
        ''' the way, and shows it; ends the check when there is none.
        ''' </summary>
        Private Sub NextWord()
            Do While intBox < aBoxes.Length
                Dim box As TextBoxBase = aBoxes(intBox)
                Dim kvpFound As KeyValuePair(Of Integer, Integer) = Nothing
                Dim blnFound As Boolean = False
                For Each kvp As KeyValuePair(Of Integer, Integer) In Misspellings(box.Text, IgnoreXML)
                    If kvp.Key >= intPosition Then kvpFound = kvp : blnFound = True : Exit For
                Next
                If Not blnFound Then
                    intBox += 1
                    intPosition = 0
                    Continue Do
                End If

                strWord = box.Text.Substring(kvpFound.Key, kvpFound.Value)
                intWordStart = kvpFound.Key
                If dctChangeAll.ContainsKey(strWord) Then
                    ReplaceWord(dctChangeAll(strWord))
                    Continue Do
                End If

                box.Select(intWordStart, strWord.Length)
                box.ScrollToCaret()
                ShowWord()
                Exit Sub
            Loop
            Finish()
        End Sub

        Private Sub ShowWord()
            Dim blnNew As Boolean = frmDialog Is Nothing
            If blnNew Then frmDialog = New SpellDialogForm
            frmDialog.ShowWord(strWord, Suggestions(strWord))
            If blnNew Then
                If Modal Then
                    frmDialog.ShowDialog(ModalOwner)
                Else
                    frmDialog.Show(ModalOwner)
                End If
            End If
        End Sub

        Private Sub ReplaceWord(ByVal strNew As String)
            Dim box As TextBoxBase = aBoxes(intBox)
            box.Select(intWordStart, strWord.Length)
            box.SelectedText = strNew
            intPosition = intWordStart + strNew.Length
        End Sub

        Private Sub Finish()
            If frmDialog IsNot Nothing Then
                Dim frm As SpellDialogForm = frmDialog
                frmDialog = Nothing
                frm.Close()
                frm.Dispose()
            End If
            If ShowFinishedBoxAtEnd Then MessageBox.Show("The spelling check is complete.", "Spell Check", MessageBoxButtons.OK, MessageBoxIcon.Information)
            RaiseEvent SpellCheckFinished(Me, New Keyoti.RapidSpell.Event.SpellCheckEventArgs)
        End Sub

        Private Sub frmDialog_Choice(ByVal strChoice As String, ByVal strChangeTo As String) Handles frmDialog.Choice
            Select Case strChoice
                Case "Ignore"
                    intPosition = intWordStart + strWord.Length
                Case "IgnoreAll"
                    IgnoredWords.Add(strWord)
                Case "Add"
                    AddWord(strWord)
                Case "Change"
                    ReplaceWord(strChangeTo)
                Case "ChangeAll"
                    dctChangeAll(strWord) = strChangeTo
                    ReplaceWord(strChangeTo)
                Case Else
                    intBox = aBoxes.Length
            End Select
            NextWord()
        End Sub

        ''' <summary>
        ''' The dialog closed by the user (not by the check) ends the check.
        ''' </summary>
        Private Sub frmDialog_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles frmDialog.FormClosed
            If frmDialog IsNot Nothing Then
                frmDialog = Nothing
                intBox = If(aBoxes Is Nothing, 0, aBoxes.Length)
                Finish()
            End If
        End Sub

    End Class

    ''' <summary>
    ''' The dialog: the word not found, a box for its replacement, the suggestions and the buttons.
    ''' </summary>
    Friend Class SpellDialogForm
        Inherits Form

        Friend Event Choice(ByVal strChoice As String, ByVal strChangeTo As String)

        Private txtWord As New TextBox With {.ReadOnly = True, .Location = New Point(12, 28), .Width = 220}
        Private txtChangeTo As New TextBox With {.Location = New Point(12, 74), .Width = 220}
        Private lstSuggestions As New ListBox With {.Location = New Point(12, 120), .Size = New Size(220, 110)}

        Friend Sub New()
            Text = "Spell Check"
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(360, 245)
            Controls.Add(New Label With {.Text = "Not in dictionary:", .Location = New Point(12, 10), .AutoSize = True})
            Controls.Add(txtWord)
            Controls.Add(New Label With {.Text = "Change to:", .Location = New Point(12, 56), .AutoSize = True})
            Controls.Add(txtChangeTo)
            Controls.Add(New Label With {.Text = "Suggestions:", .Location = New Point(12, 102), .AutoSize = True})
            Controls.Add(lstSuggestions)
            Dim intTop As Integer = 26
            For Each kvp As KeyValuePair(Of String, String) In New Dictionary(Of String, String) From {
                    {"Ignore", "&Ignore"}, {"IgnoreAll", "I&gnore All"}, {"Add", "&Add"},
                    {"Change", "&Change"}, {"ChangeAll", "Change A&ll"}, {"Cancel", "Cancel"}}
                Dim strChoice As String = kvp.Key
                Dim btn As New Button With {.Text = kvp.Value, .Location = New Point(248, intTop), .Width = 100}
                AddHandler btn.Click, Sub() RaiseEvent Choice(strChoice, txtChangeTo.Text)
                Controls.Add(btn)
                If strChoice = "Cancel" Then CancelButton = btn
                intTop += 34
            Next
            AddHandler lstSuggestions.SelectedIndexChanged, Sub()
                                                                If lstSuggestions.SelectedItem IsNot Nothing Then txtChangeTo.Text = CStr(lstSuggestions.SelectedItem)
                                                            End Sub
            AddHandler lstSuggestions.DoubleClick, Sub()
                                                       If lstSuggestions.SelectedItem IsNot Nothing Then RaiseEvent Choice("Change", txtChangeTo.Text)
                                                   End Sub
        End Sub

        Friend Sub ShowWord(ByVal strWord As String, ByVal lst As List(Of String))
            txtWord.Text = strWord
            lstSuggestions.Items.Clear()
            For Each s As String In lst
                lstSuggestions.Items.Add(s)
            Next
            txtChangeTo.Text = If(lst.Count > 0, lst(0), strWord)
            If lst.Count > 0 Then lstSuggestions.SelectedIndex = 0
        End Sub

    End Class

End Namespace
