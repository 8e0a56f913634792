' Holds the booking details for one room label: room and building identifiers, codes and
' descriptions, capacities, access and header flags, building hours, setup and teardown times, and
' a recorded fore color and font. Each property only reads or writes its own backing field, with
' no validation and no value derived from another. So callers must keep related values consistent
' themselves. The container-taking constructor runs the parameterless one first, so
' InitializeComponent has already run when the instance joins the container. AssociatedLabels
' exposes one list, created with the instance, which callers share and change but cannot replace.
Imports TELLERA.Common
Imports TELLERA.Common.Data

Partial Public Class BookRoomLabel

    ''' <summary>
    ''' MyClass.New calls this class's own parameterless constructor even when a derived class
    ''' overrides construction, so component setup always happens before registration.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        ' Adding to the IContainer ties this instance's disposal to the container, so disposing
        ' the container also disposes the label.
        Container.Add(Me)
    End Sub

    Public Sub New()
        ' The base constructor must finish before InitializeComponent, so the values set there
        ' apply on top of the base defaults.
        MyBase.New()

        InitializeComponent()
    End Sub

    Private intRoomID As Integer
    Private intBuildingID As Integer
    Private intRoomCount As Integer
    Private intTimeZoneID As Integer
    Private blnRoomAccess As Boolean
    Private blnHeaderLabel As Boolean
    Private blnComboRoomComponent As Boolean
    Private intRoomType As Constants.RoomClassification
    ''' <summary>
    ''' DataView is a reference type, so this holds the caller's view itself; later changes to that
    ''' view's rows or filter show through BuildingHours.
    ''' </summary>
    Private dvwBuildingHours As DataView
    ''' <summary>
    ''' Setup and teardown are Doubles, so fractional hours such as 0.5 are kept exactly as given,
    ''' with no rounding here.
    ''' </summary>
    Private dblSetupHours As Double
    Private dblTeardownHours As Double
    ''' <summary>
    ''' The initial color and font are only stored; nothing in this class applies or restores them.
    ''' </summary>
    Private clrInitialForeColor As System.Drawing.Color
    Private fntInitialFont As System.Drawing.Font
    Private strBuilding As String
    ''' <summary>
    ''' The list is created when the instance is built, before either constructor body runs, and
    ''' this class never reassigns it, so AssociatedLabels is never Nothing.
    ''' </summary>
    Private gAssociatedLabels As New System.Collections.Generic.List(Of BookRoomLabel)

    Public Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
        Set(ByVal Value As Integer)
            intRoomID = Value
        End Set
    End Property

    ''' <summary>
    ''' Building, BuildingID, BuildingCode and BuildingDescription are separate fields; setting one
    ''' does not update the others.
    ''' </summary>
    Public Property Building() As String
        Get
            Return strBuilding
        End Get
        Set(ByVal Value As String)
            strBuilding = Value
        End Set
    End Property

    Public Property RoomType() As Constants.RoomClassification
        Get
            Return intRoomType
        End Get
        Set(ByVal Value As Constants.RoomClassification)
            intRoomType = Value
        End Set
    End Property

    Public Property RoomAccess() As Boolean
        Get
            Return blnRoomAccess
        End Get
        Set(ByVal Value As Boolean)
            blnRoomAccess = Value
        End Set
    End Property

    Public Property HeaderLabel() As Boolean
        Get
            Return blnHeaderLabel
        End Get
        Set(ByVal Value As Boolean)
            blnHeaderLabel = Value
        End Set
    End Property

    Public Property RoomCount() As Integer
        Get
            Return intRoomCount
        End Get
        Set(ByVal Value As Integer)
            intRoomCount = Value
        End Set
    End Property

    Public Property BuildingHours() As DataView
        Get
            Return dvwBuildingHours
        End Get
        Set(ByVal Value As DataView)
            dvwBuildingHours = Value
        End Set
    End Property

    Public Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
        Set(ByVal Value As Integer)
            intBuildingID = Value
        End Set
    End Property

    Public Property SetupHours() As Double
        Get
            Return dblSetupHours
        End Get
        Set(ByVal Value As Double)
            dblSetupHours = Value
        End Set
    End Property

    Public Property TeardownHours() As Double
        Get
            Return dblTeardownHours
        End Get
        Set(ByVal Value As Double)
            dblTeardownHours = Value
        End Set
    End Property

    Public Property ComboRoomComponent() As Boolean
        Get
            Return blnComboRoomComponent
        End Get
        Set(ByVal Value As Boolean)
            blnComboRoomComponent = Value
        End Set
    End Property

    Public Property InitialForeColor() As System.Drawing.Color
        Get
            Return clrInitialForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            clrInitialForeColor = Value
        End Set
    End Property

    Public Property InitialFont() As System.Drawing.Font
        Get
            Return fntInitialFont
        End Get
        Set(ByVal Value As System.Drawing.Font)
            fntInitialFont = Value
        End Set
    End Property

    Public Property TimeZoneID() As Integer
        Get
            Return intTimeZoneID
        End Get
        Set(ByVal Value As Integer)
            intTimeZoneID = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only only in the sense that the list reference cannot be swapped; callers add and
    ''' remove labels directly on the returned list.
    ''' </summary>
    Public ReadOnly Property AssociatedLabels() As System.Collections.Generic.List(Of BookRoomLabel)
        Get
            Return gAssociatedLabels
        End Get
    End Property

    ''' <summary>
    ''' String properties such as this one stay Nothing until set, so readers should handle Nothing
    ''' as well as an empty string.
    ''' </summary>
    Private _RoomCode As String
    Public Property RoomCode() As String
        Get
            Return _RoomCode
        End Get
        Set(ByVal value As String)
            _RoomCode = value
        End Set
    End Property

    Private _RoomDescription As String
    Public Property RoomDescription() As String
        Get
            Return _RoomDescription
        End Get
        Set(ByVal value As String)
            _RoomDescription = value
        End Set
    End Property

    Private _BuildingCode As String
    Public Property BuildingCode() As String
        Get
            Return _BuildingCode
        End Get
        Set(ByVal value As String)
            _BuildingCode = value
        End Set
    End Property

    Private _BuildingDescription As String
    Public Property BuildingDescription() As String
        Get
            Return _BuildingDescription
        End Get
        Set(ByVal value As String)
            _BuildingDescription = value
        End Set
    End Property

    ''' <summary>
    ''' MinCapacity and Capacity are stored independently with no range check, so values such as 50
    ''' and 20 are kept exactly as set.
    ''' </summary>
    Private _MinCapacity As Integer
    Public Property MinCapacity() As Integer
        Get
            Return _MinCapacity
        End Get
        Set(ByVal value As Integer)
            _MinCapacity = value
        End Set
    End Property

    Private _Capacity As Integer
    Public Property Capacity() As Integer
        Get
            Return _Capacity
        End Get
        Set(ByVal value As Integer)
            _Capacity = value
        End Set
    End Property

    Private _Alert As String
    Public Property Alert() As String
        Get
            Return _Alert
        End Get
        Set(ByVal value As String)
            _Alert = value
        End Set
    End Property

    Private _IsERIRoom As Boolean
    Public Property IsERIRoom() As Boolean
        Get
            Return _IsERIRoom
        End Get
        Set(ByVal value As Boolean)
            _IsERIRoom = value
        End Set
    End Property
End Class
