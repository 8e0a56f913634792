Public Class ContextMenuNonModalTests
    Inherits ControlTest

    ''' <summary>
    ''' The menu is built while its only item is hidden; the item is shown before the menu opens.
    ''' </summary>
    <Fact>
    Public Sub Show_AfterAHiddenItemBecomesVisible_ShowsItsRow()
        Using frm As New Form, ctx As New ContextMenu, mnuSource As New Controls.MenuItem
            Dim mnuOpen As New System.Windows.Forms.MenuItem("Open") With {.Visible = False}
            ctx.MenuItems.Add(mnuOpen)
            Dim mnu As New Controls.ContextMenuNonModal(mnuSource, ctx.MenuItems)
            frm.Show()

            mnuOpen.Visible = True
            mnu.Show(frm, 0, 0)

            Assert.Equal(1, mnu.Controls("pnlMenu").Controls.Count)
        End Using
    End Sub

End Class
