''' <summary>
''' Report setup form for room utilization by hour, built on a shared report-setup base form that
''' receives the setup object. The form keeps a timeframe window with start and end pickers, a
''' separate start and end time, and day-of-week checkboxes. SetForm fills default times. Editing
''' the timeframe start recomputes the end, and UnlockForm disables the end picker, so the end
''' always follows the start. ValidateFields adds its own checks to the base ones and then shows any
''' errors it has collected. ShowOptions only takes effect if it is set before the form's Load event
''' runs.
''' </summary>
Public Class frmReportSetupRoomUtilizationByHour

#Region " Member Variables "

    ''' <summary>
    ''' Read only in the Load handler, so changing it after the form has loaded does not add or
    ''' remove the Options tab.
    ''' </summary>
    Private blnShowOptions As Boolean = True

#End Region

#Region " Constructors / Destructors "

    Public Sub New(ByVal objSetup As Common.BaseObjects.ReportSetup)

        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Public WriteOnly Property ShowOptions() As Boolean
        Set(ByVal Value As Boolean)

            blnShowOptions = Value

        End Set
    End Property

    ''' <summary>
    ''' Acts on the checkbox at once, which works because InitializeComponent has already created it
    ''' in the constructor.
    ''' </summary>
    Public WriteOnly Property ShowDisplayChart() As Boolean
        Set(ByVal Value As Boolean)

            chkDisplayChart.Visible = Value

        End Set
    End Property

#Region " Event Handlers "

    Private Sub frmReportSetupRoomUtilizationByHour_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Removing and then re-adding the tab moves Options to the end of the tab strip when
            ' it is shown, and leaves it out when hidden. Nothing happens if the tab is already
            ' absent.
            If tabReportSetup.TabPages.Contains(tabOptions) Then
                tabReportSetup.TabPages.Remove(tabOptions)
                If blnShowOptions Then
                    tabReportSetup.TabPages.Add(tabOptions)
                End If
            End If

            ' The specific-times checkbox is hidden on this form every time it loads.
            chkUseSpecificTimes.Visible = False

        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

    Private Sub timTimeframeStart_Updated() Handles timTimeframeStart.Updated

        Try

            ' A cleared start falls back to six hours past the value from GetTodayOffSet, matching
            ' the default that SetForm uses.
            If timTimeframeStart.TimeSelected = Date.MinValue Then
                timTimeframeStart.TimeSelected = Common.Functions.GetTodayOffSet.AddHours(6)
            End If

            ' A start of 10:00 on 1/1/1900 plus 14 hours lands exactly on #1/2/1900#, so that one
            ' case sets the end from GetTodayOffSet plus 24 hours instead.
            If timTimeframeStart.TimeSelected.AddHours(14) = #1/2/1900# Then
                timTimeframeEnd.TimeSelected = Common.Functions.GetTodayOffSet().AddHours(24)
            Else
                ' Otherwise the end is always 14 hours after the start, for example 06:00 gives
                ' 20:00.
                timTimeframeEnd.TimeSelected = timTimeframeStart.TimeSelected.AddHours(14)
            End If

        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#Region " Custom Methods "

    Protected Overrides Sub SetForm()

        Try

            ' Guards against running before the designer controls exist.
            If Not timTimeframeStart Is Nothing Then

                timTimeframeStart.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime
                timTimeframeEnd.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime

                timTimeframeStart.TimeSelected = Common.Functions.GetTodayOffSet.AddHours(6)

                MyBase.SetForm()

                ' The end is computed after MyBase.SetForm, so it derives from whatever the start
                ' holds once the base has run.
                timTimeframeEnd.TimeSelected = timTimeframeStart.TimeSelected.AddHours(14)

            End If

        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when no errors exist. When errors exist, or an exception is caught, it
    ''' shows them and falls through to the default False.
    ''' </summary>
    Protected Overrides Function ValidateFields(ByRef objError As Common.Globals.ErrorList) As Boolean

        Try

            'Validate Base Report Setup Form Fields
            MyBase.ValidateBaseFields(objError)

            Dim blnTimeError As Boolean = False

            'Timeframe Start Missing Error
            If timTimeframeStart.TimeSelected = Date.MinValue Then
                objError.Add("Timeframe Start is required.")
                MyBase.SetSelectedField(tabDateRange, timTimeframeStart)
                blnTimeError = True
            End If

            'Timeframe End Missing Error
            If timTimeframeEnd.TimeSelected = Date.MinValue Then
                objError.Add("Timeframe End is required.")
                MyBase.SetSelectedField(tabDateRange, timTimeframeEnd)
                blnTimeError = True
            End If

            'Start Time Missing Error
            If timStart.TimeSelected = Date.MinValue Then
                objError.Add("Starting Time is required.")
                MyBase.SetSelectedField(tabDateRange, timStart)
                blnTimeError = True
            End If

            'Start/End Time within Timeframe Error
            If timTimeframeStart.TimeSelected <> Date.MinValue Then
                ' An end earlier than the start means the timeframe wraps past midnight. A time is
                ' then outside it only if it is both before the start and after the end. With
                ' 22:00–06:00, 03:00 passes and 12:00 fails.
                If timTimeframeEnd.TimeSelected < timTimeframeStart.TimeSelected Then
                    If timStart.TimeSelected < timTimeframeStart.TimeSelected AndAlso timStart.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Starting Time must be within Timeframe.")
                        MyBase.SetSelectedField(tabDateRange, timStart)
                        blnTimeError = True
                    End If
                    If timEnd.TimeSelected < timTimeframeStart.TimeSelected AndAlso timEnd.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Ending Time must be within Timeframe.")
                        MyBase.SetSelectedField(tabDateRange, timEnd)
                        blnTimeError = True
                    End If
                Else
                    ' In a normal timeframe, any time before the start or after the end is
                    ' rejected.
                    If timStart.TimeSelected < timTimeframeStart.TimeSelected OrElse timStart.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Starting Time must be within Timeframe.")
                        MyBase.SetSelectedField(tabDateRange, timStart)
                        blnTimeError = True
                    End If
                    If timEnd.TimeSelected < timTimeframeStart.TimeSelected OrElse timEnd.TimeSelected > timTimeframeEnd.TimeSelected Then
                        objError.Add("Ending Time must be within Timeframe.")
                        MyBase.SetSelectedField(tabDateRange, timEnd)
                        blnTimeError = True
                    End If
                End If
            End If

            'End Time Missing Error
            If timEnd.TimeSelected = Date.MinValue Then
                objError.Add("Ending Time is required.")
                ' Unlike the checks above, a missing end time moves the selection only when no
                ' earlier time error has already set it.
                If Not blnTimeError Then
                    MyBase.SetSelectedField(tabDateRange, timEnd)
                    blnTimeError = True
                End If
            End If

            If Not chkSunday.Checked AndAlso _
                Not chkMonday.Checked AndAlso _
                Not chkTuesday.Checked AndAlso _
                Not chkWednesday.Checked AndAlso _
                Not chkThursday.Checked AndAlso _
                Not chkFriday.Checked AndAlso _
                Not chkSaturday.Checked Then

                objError.Add("Day Of Week is required.")
                MyBase.SetSelectedField(tabOptions, chkMonday)
                blnTimeError = True

            End If

            ' ErrorsExist also covers errors added by ValidateBaseFields.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If

        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' Runs on every path, so the chosen field is selected even after an exception.
            MyBase.SelectField()
        End Try

    End Function

    Protected Overrides Sub UnlockForm()

        Try
            MyBase.UnlockForm()
            ' The timeframe end stays read-only after the base unlocks the form, because it is
            ' always derived from the start.
            timTimeframeEnd.Enabled = False
        Catch ex As Exception
            Global.TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region
End Class
