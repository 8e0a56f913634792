''' <summary>
''' A tick on the book's time header, or an hour divider in its body, carrying the time it
''' stands for. The book finds the tick under the mouse and reads DateTime; BookLabel places
''' itself and measures its width from it.
''' </summary>
Public Class BookIntervalTick
    Inherits System.Windows.Forms.Label

#Region " Class Variables "
    Private dteDateTime As Date
    Private blnMatched As Boolean
    Private blnMonthlyView As Boolean

#End Region

#Region " Class Properties "

    Public Property DateTime() As Date
        Get
            Return dteDateTime
        End Get
        Set(ByVal Value As Date)
            dteDateTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by the book when this tick is the one a booking's start falls on.
    ''' </summary>
    Public Property Matched() As Boolean
        Get
            Return blnMatched
        End Get
        Set(ByVal Value As Boolean)
            blnMatched = Value
        End Set
    End Property

    ''' <summary>
    ''' Set by the book when the tick was matched in the month view, where one tick covers
    ''' several hours.
    ''' </summary>
    Public Property MonthlyView() As Boolean
        Get
            Return blnMonthlyView
        End Get
        Set(ByVal Value As Boolean)
            blnMonthlyView = Value
        End Set
    End Property

#End Region

End Class
