''' <summary>
''' The final exam sessions of a term: each session's description beside its rooms
''' (rptFinalExamSessionRooms, the Rooms rows whose SessionID is the session's ID), in the
''' layout of rptTimeBlockTemplates.
''' </summary>
Public Class rptFinalExamSessions
    Inherits rptTimeBlockTemplates

    Public Sub New()
        MyBase.New()
        strReportName = "Final Exam Sessions"
        strDaysKey = "SessionID"
        Me.Label1.Text = "Rooms"
        Me.Label2.Visible = False
        Me.Label3.Visible = False
    End Sub

    ''' <summary>
    ''' Set the dataview that holds the rooms to be displayed in this report.
    ''' </summary>
    Public WriteOnly Property Rooms() As DataView
        Set(ByVal Value As DataView)
            Me.Days = Value
        End Set
    End Property

    Protected Overrides Function NewDaysReport() As DataDynamics.ActiveReports.ActiveReport
        Return New rptFinalExamSessionRooms
    End Function

End Class
