' Edit form that shows a ReservationSource's Description in txtDescription and writes the text
' back to the object, each time after the matching base EditForm method has run.
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class frmReservationSourceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal objReservationSource As ReservationSource)
        MyBase.New(objReservationSource)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Protected Overrides Sub FillForm()
        Try
            ' The Finally block restores the default cursor even when loading fails and
            ' ErrorHandler reports the exception.
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            txtDescription.Text = CType(TELLERAObject, ReservationSource).Description
        Catch Excep As Exception
            ErrorHandler(Excep)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, ReservationSource).Description = txtDescription.Text
    End Sub

End Class
