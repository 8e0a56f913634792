Imports TELLERA.Common.BaseObjects

Partial Class frmBase
  Inherits BaseForm

#Region "Component Designer generated code "

  Friend WithEvents tbnCCProcessing16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnBTActivity32 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnBTActivity16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnTELLERAGlance32 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnTELLERAGlance16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnPolycomActivity32 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnPolycomActivity16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnBookingCheckIn32 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnBookingCheckIn16 As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbnCustomReports32 As System.Windows.Forms.ToolStripButton

#End Region

End Class
