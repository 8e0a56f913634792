' Narrows the rows shown in the results grid and clears the filter inputs. SetFilter sets the
' RowFilter of the DataView bound to grdResults, combining the form's stored strFilter with a LIKE
' condition built from the quick-search box. ResetFilter blanks the group and contact filter
' fields and the search box, hides the count label and switches to the filter tab. Errors in
' either method go to Functions.ErrorHandler, so a failed step leaves the current filter in place.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmGroupBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Private Methods "

    Private Sub SetFilter()

        Try
            ' Any grid source other than a DataView throws here, and the filter is not changed.
            Dim fltrTemp As DataView = CType(grdResults.DataSource, DataView)

            If txtSearch.Text <> String.Empty Then
                If strFilter = String.Empty Then
                    ' The group column is named by the configured singular group title, so it is
                    ' bracketed in case it has spaces.
                    If GetSearchMethod() = GroupSearchMethod.GROUP_AND_CONTACT_NAME Then
                        ' Quotes are doubled to keep the DataView literal intact and * splits the
                        ' text, so "O'Ne*l" gives LIKE '%O''Ne%' AND ... LIKE '%l%'.
                        fltrTemp.RowFilter = LikeFilter("[" & Variables.TELLERASettings.GroupTitleSingular & "]", txtSearch.Text) + " OR " + _
                            LikeFilter("[Contact Name]", txtSearch.Text)
                    Else
                        fltrTemp.RowFilter = LikeFilter("[" & Variables.TELLERASettings.GroupTitleSingular & "]", txtSearch.Text)
                    End If

                Else
                    If GetSearchMethod() = GroupSearchMethod.GROUP_AND_CONTACT_NAME Then
                        ' Parentheses keep the AND applying to both terms: strFilter "A=1" gives
                        ' (A=1) AND (title OR contact) rather than A=1 AND title OR contact.
                        fltrTemp.RowFilter = "(" & strFilter & ") AND (" + _
                                LikeFilter("[" & Variables.TELLERASettings.GroupTitleSingular & "]", txtSearch.Text) + " OR " + _
                                LikeFilter("[Contact Name]", txtSearch.Text) + ")"
                    Else
                        fltrTemp.RowFilter = "(" & strFilter & ") AND " + _
                                LikeFilter("[" & Variables.TELLERASettings.GroupTitleSingular & "]", txtSearch.Text)
                    End If

                End If
            Else
                ' With no search text only the stored filter applies, and an empty strFilter shows
                ' every row.
                fltrTemp.RowFilter = strFilter
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ResetFilter()

        Try
            txtGroupName.Text = String.Empty
            txtGroupEmailAddress.Text = String.Empty
            txtGroupExternalReference.Text = String.Empty
            ' Combos are reset by setting their value to -1 rather than by clearing text.
            cboGroupType.SelectedValue = -1
            txtGroupCity.Text = String.Empty
            txtGroupState.Text = String.Empty
            txtGroupPhone.Text = String.Empty
            cboSalesperson.SelectedValue = -1
            cboEventCoordinator.SelectedValue = -1
            txtContactName.Text = String.Empty
            txtContactEmailAddress.Text = String.Empty
            txtContactCity.Text = String.Empty
            txtContactState.Text = String.Empty
            txtContactPhone.Text = String.Empty
            txtSearch.Text = String.Empty
            lblCount.Visible = False
            tabGroupsBase.SelectedTab = tabFilter
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
