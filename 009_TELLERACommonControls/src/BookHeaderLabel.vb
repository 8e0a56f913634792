''' <summary>
''' A LinkLabel used as a calendar header. An empty LinkArea means no text acts as a link, and
''' all link colours are green so its colour never changes with link state.
''' </summary>
Public Class BookHeaderLabel

#Region " VB.NET Generated Code "

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        Me.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    'NOTE: The following procedure is not needed but does not allow the Designer to open a form properly
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.LinkArea = New LinkArea(0, 0)
        ' All three colours are the same, so normal, visited and active states look alike.
        Me.LinkColor = System.Drawing.Color.Green
        Me.VisitedLinkColor = System.Drawing.Color.Green
        Me.ActiveLinkColor = System.Drawing.Color.Green
    End Sub

#End Region

#Region " Class Variables "
    Private dteDateTime As Date
    ''' <summary>
    ''' These labels are only referenced here. Dispose does not dispose them.
    ''' </summary>
    Private lblTick As BookHeaderLabel
    Private lblAssociatedLabel As BookHeaderLabel
    Private blnHoliday As Boolean
    Private blnMonthHeader As Boolean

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

    Public ReadOnly Property TickLabel() As BookHeaderLabel
        Get
            Return lblTick
        End Get
    End Property

    Public ReadOnly Property AssociatedLabel() As BookHeaderLabel
        Get
            Return lblAssociatedLabel
        End Get
    End Property
    Public Property Holiday() As Boolean
        Get
            Return blnHoliday
        End Get
        Set(ByVal Value As Boolean)
            blnHoliday = Value
        End Set
    End Property

    Public Property MonthHeader() As Boolean
        Get
            Return blnMonthHeader
        End Get
        Set(ByVal Value As Boolean)
            blnMonthHeader = Value
        End Set
    End Property

#End Region

#Region " Class Methods "

    ''' <summary>
    ''' Only stores the reference. The label passed in keeps its own lifetime.
    ''' </summary>
    Public Sub SetTickLabel(ByRef lbl As BookHeaderLabel)
        lblTick = lbl
    End Sub

    Public Sub SetAssociatedLabel(ByRef lbl As BookHeaderLabel)
        lblAssociatedLabel = lbl
    End Sub

#End Region

End Class
