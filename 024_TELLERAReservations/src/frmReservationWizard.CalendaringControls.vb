' Declares label, panel and radio button fields for part of a partial form class deriving from
' GenericForm; WithEvents lets methods in the class handle their events through Handles clauses.
Partial Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, not only the form.
    ''' </summary>
    Friend WithEvents lblLoadingTemplates As TELLERA.Common.Controls.Label
    Friend WithEvents pnlCalendaring As System.Windows.Forms.Panel
    Friend WithEvents Label30 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoCalendarExchange As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoCalendarStandard As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents Label28 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblEstimatedCount As TELLERA.Common.Controls.Label
End Class
