' Edits a ServiceOrder on a form built on the shared EditForm base, which supplies the order as
' TELLERAObject and calls the overridden FillForm, SetFieldDataSources, FormActivated and
' GetFieldValues. FillForm copies the order into the controls and hides panels by category type
' and licence. GetFieldValues writes the controls back, following the same category cases. On the
' first activation a one-shot timer enables and focuses the service combo.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmServiceOrderEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    Public Sub New(ByVal objServiceOrder As ServiceOrder)
        MyBase.New(objServiceOrder)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

    End Sub


#End Region


#Region " Properties "

    ''' <summary>
    ''' These properties read the live control values, not the values stored on the order.
    ''' </summary>
    Public ReadOnly Property StartTime() As Date
        Get
            StartTime = Me.timStartTime.TimeSelected
        End Get
    End Property
    Public ReadOnly Property EndTime() As Date
        Get
            EndTime = Me.timEndTime.TimeSelected
        End Get
    End Property
    Public ReadOnly Property Service() As String
        Get
            Service = Me.cboService.Text
        End Get
    End Property
    Public ReadOnly Property State() As String
        Get
            State = Me.cboState.Text
        End Get
    End Property

#End Region

#Region " Form Methods "


    Private Sub tmrEnableService_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEnableService.Tick
        Try
            ' The timer switches itself off first so this tick runs only once per start.
            tmrEnableService.Enabled = False
            Me.cboService.Enabled = True
            Me.cboService.Focus()
        Catch ex As Exception
            ' Errors go to the shared handler instead of propagating out of the tick.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region


#Region " Field Level Validations "

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            ' The order's category text serves as both the window caption and the tab heading.
            Me.Text = CType(TELLERAObject, ServiceOrder).Category
            Me.tabDescription.Text = CType(TELLERAObject, ServiceOrder).Category

            'Time
            Me.timStartTime.TimeFormat = Variables.TELLERAUser.FormatTime
            Me.timEndTime.TimeFormat = Variables.TELLERAUser.FormatTime

            Me.chkReviewed.Checked = CType(TELLERAObject, ServiceOrder).Reviewed
            ' Setting SelectedValue depends on the lists bound in SetFieldDataSources, and the
            ' same holds for cboService below.
            Me.cboState.SelectedValue = CType(TELLERAObject, ServiceOrder).StateID

            ' Catering fills service, times and the three counts. Service fills service and times
            ' and hides the count panel. Setup hides the service, time and count panels. Any other
            ' type leaves the controls as they are.
            Select Case CType(TELLERAObject, ServiceOrder).CategoryType

                Case CategoryType.Catering
                    Me.cboService.SelectedValue = CType(TELLERAObject, ServiceOrder).ServeTypeID
                    Me.timStartTime.TimeSelected = CType(TELLERAObject, ServiceOrder).TimeStart
                    Me.timEndTime.TimeSelected = CType(TELLERAObject, ServiceOrder).TimeEnd
                    Me.txtEstimatedCount.Value = CType(TELLERAObject, ServiceOrder).EstimatedCount
                    Me.txtGuaranteedCount.Value = CType(TELLERAObject, ServiceOrder).GuaranteedCount
                    Me.txtActualCount.Value = CType(TELLERAObject, ServiceOrder).ActualCount

                Case CategoryType.Service

                    Me.cboService.SelectedValue = CType(TELLERAObject, ServiceOrder).ServeTypeID
                    Me.timStartTime.TimeSelected = CType(TELLERAObject, ServiceOrder).TimeStart
                    Me.timEndTime.TimeSelected = CType(TELLERAObject, ServiceOrder).TimeEnd
                    Me.pnlCount.Visible = False

                Case CategoryType.Setup
                    Me.pnlService.Visible = False
                    Me.pnlTime.Visible = False
                    Me.pnlCount.Visible = False

            End Select

            ' The reviewed panel needs the MeetingsAndEvents licence key. The state panel also
            ' needs the order's UseStates flag.
            Me.pnlReviewed.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.MeetingsAndEvents)
            Me.pnlState.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.MeetingsAndEvents) AndAlso CType(TELLERAObject, ServiceOrder).UseStates

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        ' Both lists are keyed by the order's category, and the service list is also given the
        ' order's current ServeTypeID.
        Me.cboService.DataSource = List.CategoryServices(CType(TELLERAObject, ServiceOrder).CategoryID, False, CType(TELLERAObject, ServiceOrder).ServeTypeID)
        Me.cboState.DataSource = List.CategoryStates(CType(TELLERAObject, ServiceOrder).CategoryID, True)

    End Sub

    ''' <summary>
    ''' Once this flag is set, later activations, such as returning to this form, do not restart the
    ''' timer.
    ''' </summary>
    Dim blnFirstActivationDone As Boolean
    Protected Overrides Sub FormActivated()
        MyBase.FormActivated()
        Try
            If Not blnFirstActivationDone Then Me.tmrEnableService.Enabled = True

            blnFirstActivationDone = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        ' This mirrors FillForm. Setup orders write no service, time or count fields, so those
        ' keep their stored values.
        Select Case CType(TELLERAObject, ServiceOrder).CategoryType
            Case CategoryType.Catering
                CType(TELLERAObject, ServiceOrder).ServeTypeID = CInt(Me.cboService.CheckValueSelected())
                CType(TELLERAObject, ServiceOrder).TimeStart = Me.timStartTime.TimeSelected
                CType(TELLERAObject, ServiceOrder).TimeEnd = Me.timEndTime.TimeSelected
                CType(TELLERAObject, ServiceOrder).EstimatedCount = CType(Me.txtEstimatedCount.Value, Integer)
                CType(TELLERAObject, ServiceOrder).GuaranteedCount = CType(Me.txtGuaranteedCount.Value, Integer)
                CType(TELLERAObject, ServiceOrder).ActualCount = CType(Me.txtActualCount.Value, Integer)
            Case CategoryType.Service
                CType(TELLERAObject, ServiceOrder).ServeTypeID = CInt(Me.cboService.CheckValueSelected())
                CType(TELLERAObject, ServiceOrder).TimeStart = Me.timStartTime.TimeSelected
                CType(TELLERAObject, ServiceOrder).TimeEnd = Me.timEndTime.TimeSelected
        End Select

        ' Reviewed and StateID are written for every category, even when their panels are hidden,
        ' so the hidden controls' values are saved too.
        CType(TELLERAObject, ServiceOrder).Reviewed = Me.chkReviewed.Checked
        CType(TELLERAObject, ServiceOrder).StateID = CInt(Me.cboState.CheckValueSelected())

    End Sub
#End Region

End Class
