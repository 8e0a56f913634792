Imports TELLERA.Common.Globals

''' <summary>
''' Asks for the description, public flag and, for administrators, the owner of a memorized report
''' setup. The list of memorized setups passed in is used to refuse a description another setup
''' already has.
''' </summary>
Public Class frmReportSetupMemorize

    Private dvwMemorizedSetups As DataView
    Private intID As Integer

    Public Sub New(ByVal dvwSetups As DataView)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        dvwMemorizedSetups = dvwSetups
    End Sub

#Region " Properties "

    Public Property Description() As String
        Get
            Return txtDescription.Text.Trim
        End Get
        Set(ByVal Value As String)
            txtDescription.Text = Value
        End Set
    End Property

    Public Property PublicRecord() As Boolean
        Get
            Return chkPublicRecord.Checked
        End Get
        Set(ByVal Value As Boolean)
            chkPublicRecord.Checked = Value
        End Set
    End Property

    ''' <summary>
    ''' The ID of the setup being edited; 0 for a new one.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return intID
        End Get
        Set(ByVal Value As Integer)
            intID = Value
        End Set
    End Property

    Public Property UserID() As Integer
        Get
            Return CInt(Functions.Nz(cboOwner.SelectedValue, Variables.TELLERAUser.ID))
        End Get
        Set(ByVal Value As Integer)
            If cboOwner.DataSource Is Nothing Then cboOwner.DataSource = TELLERA.Common.List.Users(False)
            cboOwner.SelectedValue = Value
        End Set
    End Property

    Public WriteOnly Property ShowOwner() As Boolean
        Set(ByVal Value As Boolean)
            lblOwner.Visible = Value
            cboOwner.Visible = Value
        End Set
    End Property

#End Region

    Private Sub frmReportSetupMemorize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Only users allowed to set the public bit may share a setup.
            chkPublicRecord.Enabled = Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[DefinePublicMemorizedReportSetups])
            txtDescription.Focus()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub OKClick()
        Try
            If Me.Description = String.Empty Then
                txtDescription.Focus()
                Throw New Exception("Description is required.", Variables.TELLERAException)
            End If

            If dvwMemorizedSetups IsNot Nothing Then
                For Each drv As DataRowView In dvwMemorizedSetups
                    If CInt(drv("ID")) <> intID AndAlso String.Compare(CStr(Functions.Nz(drv("Description"), String.Empty)).Trim, Me.Description, True) = 0 Then
                        txtDescription.Focus()
                        Throw New Exception("A memorized report setup named """ & Me.Description & """ already exists.", Variables.TELLERAException)
                    End If
                Next
            End If

            MyBase.OKClick()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
