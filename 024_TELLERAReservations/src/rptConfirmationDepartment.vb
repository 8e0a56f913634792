' Lays out the confirmation report before it renders by stacking the four address boxes and the
' phone box so empty address lines leave no gap, and by choosing the logo picture side or
' collapsing both logo pictures when no logo data exists.
Imports TELLERA.Common.Globals

Public Class rptConfirmationDepartment

    Private Sub rptConfirmationDepartment_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Each box's Top is computed from the previous box's already adjusted Top, so these
            ' checks must run in order from Address1 down.
            If Functions.Nz(Me.Fields("Address1").Value, String.Empty) = String.Empty Then
                Me.txtAddress2.Top = Me.txtAddress1.Top
            End If
            If Functions.Nz(Me.Fields("Address2").Value, String.Empty) = String.Empty Then
                ' With Address2 and Address3 both empty, txtAddress3 and then txtAddress4 inherit
                ' txtAddress2's Top, so Address4 prints where Address2 would have.
                Me.txtAddress3.Top = Me.txtAddress2.Top
            Else
                Me.txtAddress3.Top = Me.txtAddress2.Top + Me.txtAddress2.Height
            End If
            If Functions.Nz(Me.Fields("Address3").Value, String.Empty) = String.Empty Then
                Me.txtAddress4.Top = Me.txtAddress3.Top
            Else
                Me.txtAddress4.Top = Me.txtAddress3.Top + Me.txtAddress3.Height
            End If
            If Functions.Nz(Me.Fields("Address4").Value, String.Empty) = String.Empty Then
                ' The phone line follows the last address box the same way.
                Me.txtPhone.Top = Me.txtAddress4.Top
            Else
                Me.txtPhone.Top = Me.txtAddress4.Top + Me.txtAddress4.Height
            End If

            ' OrElse skips the Array cast when the field is null.
            If (Functions.IsNull(Me.Fields("Logo").Value)) OrElse _
            (CType(Me.Fields("Logo").Value, Array).Length = 0) Then
                ' Logo does not exists 
                ' Hide Logo Field 
                Me.picLogoLeft.DataField = String.Empty
                Me.picLogoRight.DataField = String.Empty
                ' ReSize The Field 
                Me.picLogoLeft.Height = 2.0!
                Me.picLogoRight.Height = 2.0!
            Else
                ' Any non-zero PageAlignRight value picks the right-hand picture.
                If Me.Fields("PageAlignRight").Value = 0 Then
                    Me.picLogoLeft.Visible = True
                Else
                    Me.picLogoRight.Visible = True
                End If
            End If
        Catch ex As Exception
            ' A failure at any step skips the remaining layout changes.
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
