Imports TELLERA.Common.Data
Imports TELLERA.AppFacadeTranslator.Reservations
Imports TELLERA.QueryRequestDtos.Reservations

Partial Public Class EmailNode
    Inherits NavigatorNode

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.ForeColor = Common.Globals.Variables.NavigatorOptionsTreeNodeColor
        Me.ImageIndex = 31
        Me.SelectedImageIndex = 31
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Private intReservationID As Integer

    Private dvwEmail As DataView

    Public Property ReservationID() As Integer
        Get
            Return intReservationID
        End Get
        Set(ByVal ReservationID As Integer)
            intReservationID = ReservationID
        End Set
    End Property

    Public Function GetEmails() As DataView
        SetEmails()

        Return dvwEmail
    End Function

    Public Sub SetEmails()

        ' The view is loaded on first use and then reused until Refresh is set, so repeated calls
        ' do not query again.
        If dvwEmail Is Nothing OrElse Refresh Then

            If DataAccessComponent.UseAppFacadeUrl Then

                Dim request As New EmailHistoryRequestDto With {
                    .ReservationID = intReservationID
                }
                DataAccessComponent.SetTempConnectionString(request, Nothing)

                dvwEmail = EmailHistory.GetEmails(request)

                ' convert dates to TELLERA Server time 
                For Each r As DataRowView In dvwEmail
                    ' Remote rows are first shifted by the server offset before audit conversion,
                    ' e.g. an offset of -300 turns 15:00 into 10:00. A null date makes CDate
                    ' throw.
                    r("Date Sent") = Common.Globals.Functions.ConvertAuditDate(CDate(r("Date Sent")).AddMinutes(Common.Globals.Variables.TELLERASettings.ServerTimeZoneOffsetMinutes))
                Next

            Else

                Dim myDataAccessComponent As New DataAccessComponent
                Dim param As SqlClient.SqlParameterCollection
                param = myDataAccessComponent.ParameterCollection
                param.Add("@ReservationID", SqlDbType.Int).Value = intReservationID

                ' The database path names the column DateSent, while the remote path names it
                ' "Date Sent", so callers see different column names depending on the source.
                dvwEmail = myDataAccessComponent.Retrieve("tellera_RES_EmailHistory", "DateSent DESC", param)

                For Each r As DataRowView In dvwEmail
                    r("DateSent") = Common.Globals.Functions.ConvertAuditDate(CDate(r("DateSent")))
                Next

            End If

        End If

    End Sub

End Class
