Partial Class frmWebTranslationBrowse

  Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    InitializeComponent()

  End Sub

  'Form overrides dispose to clean up the component list.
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
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    '
    'frmWebTranslationBrowse
    '
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWebTranslationBrowse))
    Me.chkActive.Name = "chkActive"
    Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.btnPrint.ImageList = Nothing
    Me.btnPrint.Location = New System.Drawing.Point(272, 83)
    Me.btnPrint.Name = "btnPrint"
    Me.chkInactive.Name = "chkInactive"
    Me.btnNew.Location = New System.Drawing.Point(272, 8)
    Me.btnNew.Name = "btnNew"
    Me.btnClose.Location = New System.Drawing.Point(272, 322)
    Me.btnClose.Name = "btnClose"
    Me.gbShow.Location = New System.Drawing.Point(272, 120)
    Me.gbShow.Name = "gbShow"
    Me.btnEdit.Location = New System.Drawing.Point(272, 33)
    Me.btnEdit.Name = "btnEdit"
    Me.dgvBrowse.Name = "dgvBrowse"
    Me.dgvBrowse.Size = New System.Drawing.Size(256, 337)
    Me.btnDelete.Location = New System.Drawing.Point(272, 58)
    Me.btnDelete.Name = "btnDelete"
    Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(352, 350)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(360, 384)
    Me.Name = "frmWebTranslationBrowse"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "WebTranslations"

  End Sub

#End Region

End Class
