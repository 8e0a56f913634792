' Binds a confirmation report's department name, address lines and phone to the given view's
' columns, then shows the logo on the left or right from the first row, or hides both logo
' pictures.
Imports TELLERA.Common.Globals
Public Class rptDXConfirmationDepartment
    Public Sub New(ByVal dvw As DataView)
        InitializeComponent()
        txtDepartment.DataBindings.Add("Text", dvw, "Department")
        txtAddress1.DataBindings.Add("Text", dvw, "Address1")
        txtAddress2.DataBindings.Add("Text", dvw, "Address2")
        txtAddress3.DataBindings.Add("Text", dvw, "Address3")
        txtAddress4.DataBindings.Add("Text", dvw, "Address4")
        txtPhone.DataBindings.Add("Text", dvw, "Phone")
        ' Reads the first row only, so the view needs at least one row; a null or zero-length logo
        ' hides both pictures.
        If IsNull(dvw(0)("Logo")) OrElse DirectCast(dvw(0)("Logo"), Array).Length = 0 Then
            picLogoLeft.Visible = False
            picLogoRight.Visible = False
        Else
            ' Only one picture gets the Image binding; the other stays unbound.
            If CBool(dvw(0)("PageAlignRight")) Then
                picLogoRight.DataBindings.Add("Image", dvw, "Logo")
            Else
                picLogoLeft.DataBindings.Add("Image", dvw, "Logo")
            End If
        End If
    End Sub
End Class
