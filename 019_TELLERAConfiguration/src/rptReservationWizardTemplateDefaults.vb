''' <summary>
''' Declares a public class whose body here is empty, adding no fields, methods or behavior.
''' </summary>
Public Class rptReservationWizardTemplateDefaults

End Class
