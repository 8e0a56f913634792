' Holds the form's control references and its constructor, which passes the given User to the
' EditForm base constructor and then calls InitializeComponent. Every control is a Friend
' WithEvents field, so any procedure in this class that declares Handles on one of them is wired
' to whatever object the field currently refers to. Until the fields are assigned they hold
' Nothing, so no control should be touched before the constructor has finished its
' InitializeComponent call.
Partial Class frmUserNavigatorEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach these panels directly, not only this
    ''' form.
    ''' </summary>
    Friend WithEvents pnlNavigator As System.Windows.Forms.Panel
    Friend WithEvents pnlNavigatorList As System.Windows.Forms.Panel
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents pnlUser As System.Windows.Forms.Panel
    Friend WithEvents pnlJobInformation As System.Windows.Forms.Panel
    ''' <summary>
    ''' The fields mix TELLERA.Common.Controls types and plain System.Windows.Forms types; changing
    ''' a field's type means any Handles clause naming an event the new type lacks will no longer
    ''' compile.
    ''' </summary>
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNetworkID As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label26 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents txtInitials As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As TELLERA.Common.Controls.Label
    Friend WithEvents pnlPicker As System.Windows.Forms.Panel
    Friend WithEvents lblPicker As TELLERA.Common.Controls.Label
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoomPicker As System.Windows.Forms.Panel
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents lblSeparatorTreeV1 As TELLERA.Common.Controls.Label
    Friend WithEvents splNavigatorV As System.Windows.Forms.Splitter
    Friend WithEvents pnlNavigatorTree As System.Windows.Forms.Panel
    ''' <summary>
    ''' Assigning a new TreeView to a WithEvents field such as treNavigator detaches Handles-bound
    ''' handlers from the old object and attaches them to the new one; assigning Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents treNavigator As System.Windows.Forms.TreeView
    Friend WithEvents lblSeparatorTreeV As TELLERA.Common.Controls.Label
    Friend WithEvents timDefaultEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timDefaultStartTime As TELLERA.Common.Controls.TimeDropDown
#Region "Baseclass interface"
    ''' <summary>
    ''' MyBase.New must be the first statement in a Visual Basic constructor, so the base class
    ''' always receives objUser before InitializeComponent runs.
    ''' </summary>
    Public Sub New(ByVal objUser As User)
        MyBase.New(objUser)
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' These fields follow the region but behave like those above it; without initializers, their
    ''' position in the class has no effect on construction order.
    ''' </summary>
    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents pnlAcademicProperties As System.Windows.Forms.Panel
    Friend WithEvents pnlEventProperties As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each value label and its caption label are paired only by name; nothing in these
    ''' declarations links the two.
    ''' </summary>
    Friend WithEvents lblChangedByValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblChangedBy As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateChangedValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateChanged As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddedByValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblAddedBy As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateAddedValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateAdded As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkSalesperson As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkEventCoordinator As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblTemplate As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDefaultEventName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultStatus As TELLERA.Common.Controls.ComboBox
    ''' <summary>
    ''' Like every field here, this is only a reference; on-screen layout and tab order do not
    ''' follow declaration order.
    ''' </summary>
    Friend WithEvents lblDefaultBuilding As TELLERA.Common.Controls.Label
End Class
