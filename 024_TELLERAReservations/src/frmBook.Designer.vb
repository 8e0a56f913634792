Partial Class frmBook
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Friend WithEvents bkBook As Book

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bkBook = New TELLERA.Reservations.Book
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'bkBook
        '
        Me.bkBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bkBook.EndDate = New Date(CType(0, Long))
        Me.bkBook.Location = New System.Drawing.Point(0, 0)
        Me.bkBook.Name = "bkBook"
        Me.bkBook.Size = New System.Drawing.Size(784, 414)
        Me.bkBook.StartDate = New Date(CType(0, Long))
        Me.bkBook.TabIndex = 0
        '
        'frmBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(784, 414)
        Me.Controls.Add(Me.bkBook)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(792, 448)
        Me.Name = "frmBook"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reservation Book"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
