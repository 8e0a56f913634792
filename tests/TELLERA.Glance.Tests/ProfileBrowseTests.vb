Imports System.Reflection
Imports TELLERA.Common.Globals

''' <summary>
''' The profile browser opened as the Glance menu opens it. Its list comes from the database, which
''' does not answer here, so the browser opens empty and reports the connection error.
''' </summary>
Public Class ProfileBrowseTests

    ''' <summary>Runs the action while a timer closes every message box it shows, and returns their texts.</summary>
    Private Shared Function MessagesShown(ByVal action As Action) As List(Of String)
        Dim lstShown As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     If frm.GetType.Name.Contains("MessageBox") Then
                                         Dim strText As String = frm.Text
                                         For Each fld As FieldInfo In frm.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
                                             If fld.FieldType Is GetType(String) Then strText &= "|" & CStr(fld.GetValue(frm))
                                         Next
                                         lstShown.Add(strText)
                                         frm.Close()
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Return lstShown
    End Function

    <Fact>
    Public Sub ProfileBrowse_OpensEmptyAndReportsTheConnectionError()
        Dim objSaved As Settings = Variables.TELLERASettings
        Variables.TELLERASettings = New Settings
        Try
            Dim frm As frmProfileBrowse = frmProfileBrowse.Instance
            Dim lstShown = MessagesShown(Sub()
                                             frm.Show()
                                             Application.DoEvents()
                                         End Sub)
            Dim dgv = CType(frm.Controls.Find("dgvBrowse", True)(0), DataGridView)

            Assert.Equal("Profiles", frm.Text)
            Assert.Equal(0, dgv.Rows.Count)
            Assert.Contains(lstShown, Function(s) s.Contains("SNI") OrElse s.ToLower.Contains("server"))
            frm.Close()
        Finally
            Variables.TELLERASettings = objSaved
        End Try
    End Sub

End Class
