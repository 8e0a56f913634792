' The partial frmBrowse form sets which menu items, grid context menu and details panel are
' available. The choice depends on the browse type selected in mcbBrowse, the number of grid rows
' selected and the filter's OpenInNavigator setting. SetControls first turns everything off, then
' each branch turns on only what applies, and it ends by calling EnableOpenButton. EditFilter
' looks up the selected filter row as a BrowseField and passes it to SetAdvancedFieldFilter.
' Exceptions in both go to Functions.ErrorHandler.
Imports TELLERA.Client.Controls.SchedulingControls
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Serialization
Imports System.Web.Services.Protocols
Imports TELLERA.Common.Data
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Reservations.Constants.ServiceOrderStateConstants
Imports TELLERA.Reservations.Constants.ReservationBookingStateConstants

Partial Public Class frmBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Enums "

    ''' <summary>
    ''' Values start at 1, so a zero or default value of this enum matches neither member.
    ''' </summary>
    Public Enum BrowseFilterMode
        QuickMode = 1
        Standard = 2
    End Enum

#End Region

#Region " Delegates "

    Public Delegate Sub ResultsUpdatedEventHandler(ByVal blnResetMonth As Boolean)
    Public Delegate Sub AdvancedFilterUpdatedEventHandler()

#End Region

#Region " Fields "

#Region " Controls "

    ' VS 2005 - this control now declared protected for access from derived classes

#End Region

#End Region

#Region " Properties "


#End Region

#Region " Methods "

#Region " Event Handlers "

    ''' <summary>
    ''' Enables or disables the desired menu items based on the current browse type
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overridable Sub SetControls(ByVal dv As DevExpress.XtraGrid.Views.Grid.GridView)
        ' Resetting first means menu state from an earlier selection never carries over; later
        ' branches only ever turn items back on.
        Try
            'Disable the following menus in every case, enable them only if browse type ...
            Me.mnuOutlook.Enabled = False
            Me.mnuEmail.Enabled = False

            Me.mnuReview.Enabled = False
            Me.mnuChangeState.Enabled = False
            ' The grid has no right-click menu unless a service order branch below assigns
            ' ctxServiceOrderReview.
            dgvResults.ContextMenuStrip = Nothing

            ' Zero rows is grouped with many rows. Both checks inside also require more than one
            ' row, so with nothing selected every menu stays disabled and the details panel is
            ' collapsed.
            If dv.SelectedRowsCount > 1 OrElse dv.SelectedRowsCount = 0 Then
                'multiple rows selected
                'If we are in reservation or request mode then enable the multiple select 
                '   options
                splResults.Panel2Collapsed = True
                If CType(mcbBrowse.SelectedValue, TELLERA.Common.Constants.BrowseType) = TELLERA.Common.Constants.BrowseType.Reservation OrElse CType(mcbBrowse.SelectedValue, TELLERA.Common.Constants.BrowseType) = TELLERA.Common.Constants.BrowseType.Request Then
                    ' Email needs email turned on in the settings plus one of three user setups:
                    ' global settings while the email mode is not Global, Lotus Notes, or no
                    ' Outlook with a non-empty SMTP server.
                    If dv.SelectedRowsCount > 1 Then Me.mnuEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso ((Variables.TELLERAUser.UseGlobalEmailSettings AndAlso Variables.TELLERASettings.EmailMode <> TELLERA.Common.Constants.EmailMode.Global) OrElse Variables.TELLERAUser.UseLotusNotes OrElse (Not Variables.TELLERAUser.UseOutlook AndAlso Variables.TELLERAUser.SMTPServer <> String.Empty))
                End If

                If CType(mcbBrowse.SelectedValue, TELLERA.Common.Constants.BrowseType) = TELLERA.Common.Constants.BrowseType.ServiceOrder AndAlso dv.SelectedRowsCount > 1 Then
                    Me.mnuReview.Enabled = True
                    Me.mnuChangeState.Enabled = True
                    dgvResults.ContextMenuStrip = ctxServiceOrderReview
                End If

            Else

                'single row selected
                Select Case CType(Me.mcbBrowse.SelectedValue, TELLERA.Common.Constants.BrowseType)

                    Case TELLERA.Common.Constants.BrowseType.Reservation, TELLERA.Common.Constants.BrowseType.Request
                        splResults.Panel2Collapsed = True
                        ' Same email rule as the multi-row case, applied to a single reservation
                        ' or request row.
                        Me.mnuEmail.Enabled = Variables.TELLERASettings.UseEmail AndAlso ((Variables.TELLERAUser.UseGlobalEmailSettings AndAlso Variables.TELLERASettings.EmailMode <> TELLERA.Common.Constants.EmailMode.Global) OrElse Variables.TELLERAUser.UseLotusNotes OrElse (Not Variables.TELLERAUser.UseOutlook AndAlso Variables.TELLERAUser.SMTPServer <> String.Empty))

                    Case TELLERA.Common.Constants.BrowseType.Calendar
                        splResults.Panel2Collapsed = True
                        ' Adding to the personal calendar needs both the setting allowing it and
                        ' an Outlook version other than None.
                        Me.mnuOutlook.Enabled = Variables.TELLERASettings.AllowAddToPersonalCalendar AndAlso Variables.TELLERASettings.OutlookVersion <> TELLERA.Common.Constants.OutlookVersion.None

                    Case Else
                        ' Case Else covers ServiceOrder and every other browse type, but only
                        ' ServiceOrder gets the review menus and the optional details panel.
                        If CType(Me.mcbBrowse.SelectedValue, TELLERA.Common.Constants.BrowseType) = TELLERA.Common.Constants.BrowseType.ServiceOrder Then
                            Me.mnuReview.Enabled = True
                            Me.mnuChangeState.Enabled = True
                            dgvResults.ContextMenuStrip = ctxServiceOrderReview
                            ' The details panel is shown and filled by SetServiceOrderDetails only
                            ' while mnuShowServiceOrderItems is checked; otherwise it stays
                            ' collapsed.
                            If Me.mnuShowServiceOrderItems.Checked Then
                                SetServiceOrderDetails()
                            Else
                                splResults.Panel2Collapsed = True
                            End If
                        Else
                            splResults.Panel2Collapsed = True
                        End If

                        ' The filter can enable the Outlook item (Booking) or the service order
                        ' menus (ServiceOrder) on its own, even when the browse type is not
                        ' ServiceOrder.
                        Select Case Me.objFilter.OpenInNavigator
                            Case TELLERA.Reservations.BrowseFilter.OpenNavigatorMode.Booking
                                Me.mnuOutlook.Enabled = Variables.TELLERASettings.AllowAddToPersonalCalendar AndAlso Variables.TELLERASettings.OutlookVersion <> TELLERA.Common.Constants.OutlookVersion.None
                            Case TELLERA.Reservations.BrowseFilter.OpenNavigatorMode.ServiceOrder
                                Me.mnuReview.Enabled = True
                                Me.mnuChangeState.Enabled = True
                                dgvResults.ContextMenuStrip = ctxServiceOrderReview
                        End Select

                End Select
            End If
            'Handles when open buttons should be enabled, and when they should not
            'be.
            EnableOpenButton()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Edits the selected filter.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EditFilter()
        Try
            ' With no filter row selected this is Nothing and EditFilter does nothing.
            Dim dgr As System.Windows.Forms.DataGridViewRow = dgvFilter.RowSelected
            If Not dgr Is Nothing Then
                ' Cells are read by position: cell 0 as text, cell 1 as an integer cast to
                ' BrowseFieldType, cells 2 and 3 as Booleans. The filter grid's column order must
                ' match this.
                Dim bf As BrowseField = objFilter.FindField(CType(CInt(dgr.Cells(1).Value), TELLERA.Common.Constants.BrowseFieldType), CBool(dgr.Cells(2).Value), dgr.Cells(0).Value.ToString, False, CBool(dgr.Cells(3).Value))
                ' UDF fields pass their id, description, field type and multi-select flag as well.
                ' Both calls end with the same True flag.
                If bf.UDF Then
                    Me.SetAdvancedFieldFilter(bf.Field, bf.UDFID, bf.UDFDescription, bf.UDFFieldType, bf.MultiSelectUDF, True)
                Else
                    Me.SetAdvancedFieldFilter(bf.Field, True)
                End If
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Ancillary "

    ''' <summary>
    ''' An empty overridable hook; derived forms may override it to recolor calendar day counts.
    ''' </summary>
    Protected Overridable Sub ChangeCalendarDayCountColor()
        'do nothing
    End Sub


    ''' <summary>
    ''' The dialog is seeded with the given color. For example, passing Red and cancelling returns
    ''' Red unchanged, while OK returns the picked color.
    ''' </summary>
    Protected Function GetColor(ByVal clr As System.Drawing.Color) As System.Drawing.Color
        dlgColor.Color = clr
        If dlgColor.ShowDialog(Me.MdiParent) = DialogResult.OK Then
            Return dlgColor.Color
        Else
            Return clr
        End If
    End Function

#End Region

#End Region

End Class
