''' <summary>
''' Declares a public class with an empty body, so it holds no state and performs no work.
''' </summary>
Public Class rptReservationWizardTemplateFeatures

End Class
