Imports System.Threading

''' <summary>
''' Runs a configuration program's forms on their own STA thread. A timer answers what the
''' program opens modally: message boxes are recorded and confirmed (Yes, else OK), and each
''' other dialog is handed to the next queued handler.
''' </summary>
Friend NotInheritable Class Ui

    Public Shared ReadOnly Messages As New List(Of String)
    Private Shared ReadOnly Dialogs As New Queue(Of Action(Of Form))
    Private Shared ReadOnly Handled As New HashSet(Of Form)

    Public Shared Sub Run(ByVal body As Action, ParamArray dialogHandlers() As Action(Of Form))
        Messages.Clear()
        Dialogs.Clear()
        Handled.Clear()
        For Each h As Action(Of Form) In dialogHandlers
            Dialogs.Enqueue(h)
        Next

        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
                                AddHandler tmr.Tick, AddressOf Tick
                                tmr.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    tmr.Dispose()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The program's forms did not finish.")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Private Shared Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
                Messages.Add(If(text, f.Text).ToString())
                Dim buttons = AllControls(f).OfType(Of Button)().ToList()
                Dim answer = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes"), buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK"))
                If answer IsNot Nothing Then answer.PerformClick() Else f.Close()
            ElseIf Dialogs.Count > 0 Then
                Dialogs.Dequeue()(f)
            End If
        Next
    End Sub

    Private Shared Iterator Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each child In AllControls(c)
                Yield child
            Next
        Next
    End Function

    ''' <summary>The control of that name anywhere on the form.</summary>
    Public Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The program's settings file, which it keeps beside its own assembly (CodeBase, not a shadow copy).</summary>
    Public Shared Function SettingsFile(ByVal program As Type, ByVal fileName As String) As String
        Return IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(program.Assembly.CodeBase).LocalPath), fileName)
    End Function

    ''' <summary>
    ''' Saves the SMTP mode Authenticated (Specific) with a server, user and password through the
    ''' program's form, starts it again and saves again: the mode the new start shows, whether its
    ''' user name and password can be entered, and the mode that the file holds at the end.
    ''' </summary>
    Public Shared Function SmtpModeAfterRestart(ByVal newForm As Func(Of Form), ByVal file As String) As String()
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim shown As New List(Of String)
        Run(Sub()
                Dim frm As Form = newForm()
                frm.Show()
                Ctl(Of ComboBox)(frm, "cboSMTPMode").SelectedIndex = 0   ' Authenticated (Specific)
                Ctl(Of TextBox)(frm, "txtSMTPServer").Text = "mail.example.org"
                Ctl(Of TextBox)(frm, "txtSMTPUserName").Text = "notices"
                Ctl(Of TextBox)(frm, "txtSMTPPassword").Text = "s3cret"
                Ctl(Of Button)(frm, "btnOK").PerformClick()

                Dim again As Form = newForm()
                again.Show()
                shown.Add(Ctl(Of ComboBox)(again, "cboSMTPMode").Text)
                shown.Add(Ctl(Of Panel)(again, "pnlSMTPSpecific").Enabled.ToString())
                Ctl(Of Button)(again, "btnOK").PerformClick()
                again.Dispose()
            End Sub)
        Using dst As New DataSet()
            dst.ReadXml(file)
            shown.Add(dst.Tables(0).Rows(0)("SMTPMode").ToString())
        End Using
        Return shown.ToArray()
    End Function

    Public Shared Function Rows(ByVal lvw As ListView) As List(Of String)
        Return lvw.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "/" & i.SubItems(1).Text).ToList()
    End Function

    Public Shared Sub SelectRow(ByVal lvw As ListView, ByVal server As String)
        For Each i As ListViewItem In lvw.Items
            i.Selected = (i.Text = server)
        Next
    End Sub

End Class
