Imports TELLERA.Configuration

''' <summary>
''' The calendar style's Find Font button opens the font dialog on the style's font and colour.
''' Here the dialog is cancelled each time it shows, after noting what it was opened on.
''' </summary>
Public Class CalendarStyleEditTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub SearchFont_OpenedTwice_StartsFromTheStylesFontAndColourEachTime()
        Dim lstOpenedOn As New List(Of String)
        Using frm As New frmCalendarStyleEdit(New CalendarStyle()), tmr As New Timer With {.Interval = 50}
            Member(frm, "CalendarStyleFont").SetValue(frm, New Font(FontFamily.GenericMonospace, 12.0!))
            Member(frm, "FontColor").SetValue(frm, Color.Red)
            Dim dlg As FontDialog = CType(Member(frm, "_fntFont").GetValue(frm), FontDialog)
            AddHandler tmr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList()
                                         lstOpenedOn.Add(dlg.Font.Name & ", " & dlg.Color.Name)
                                         f.Close()
                                     Next
                                 End Sub
            tmr.Start()

            Invoke(frm, "btnSearchFont_Click", Nothing, EventArgs.Empty)
            Invoke(frm, "btnSearchFont_Click", Nothing, EventArgs.Empty)
        End Using

        Assert.Equal({FontFamily.GenericMonospace.Name & ", Red", FontFamily.GenericMonospace.Name & ", Red"}, lstOpenedOn)
    End Sub

End Class
