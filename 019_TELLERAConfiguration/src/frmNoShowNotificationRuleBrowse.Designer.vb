<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoShowNotificationRuleBrowse
    Inherits TELLERA.Configuration.frmGroupNotificationRuleBrowse

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Designer를 위해 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoShowNotificationRuleBrowse))
        Me.gbShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConfirmation
        '
        Me.btnConfirmation.Location = New System.Drawing.Point(264, 141)
        Me.btnConfirmation.Visible = False
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(264, 112)
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(264, 8)
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(264, 33)
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(264, 58)
        '
        'imgBrowse
        '
        Me.imgBrowse.ImageStream = CType(resources.GetObject("imgBrowse.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgBrowse.Images.SetKeyName(0, "")
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(264, 83)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(264, 318)
        '
        'gbShow
        '
        Me.gbShow.Location = New System.Drawing.Point(264, 187)
        '
        'frmNoShowNotificationRuleBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(344, 348)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmNoShowNotificationRuleBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "frmGroupNotificationRuleBrowse_NoShow"
        Me.gbShow.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
