''' <summary>
''' Declares a public class whose body is empty, defining no members, data or logic of its own.
''' </summary>
Public Class rptReservationWizardTemplateUDFs

End Class
