' Shows the licence details held in a Registration object passed in by the caller, and lets the
' user import a licence file, re-register, cancel or ask to change the database. On load, FillForm
' chooses whether the database button is offered and then calls SetLicense, which copies the
' Registration's fields into the controls. ImportLicense calls SetLicense again after the object
' has re-read itself from a file. After the form closes, the caller can read ChangeDatabase,
' RestartTELLERA and DialogResult to decide what to do next. The methods that act on the
' Registration catch exceptions and pass them to ErrorHandler.
Imports System.Globalization
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Friend Class frmRegistration
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' This is the object given to the constructor, and the form keeps acting on it. ImportLicense
	''' changes it through ReadRegistration and UpdateRegistration changes it through
	''' CreateRegistration.
	''' </summary>
	Dim objCurrentRegistration As Registration
	Dim strRegistrationData As String
    ''' <summary>
    ''' Set to True only by the Change Database button, and the form closes straight afterwards, so
    ''' the caller finds it set after the form has closed.
    ''' </summary>
    Private _ChangeDatabase As Boolean
    ''' <summary>
    ''' Set to True only after an imported licence has been read and shown. Cancel sets it back to
    ''' False, even if a licence was imported earlier while the form was open.
    ''' </summary>
    Private _RestartTELLERA As Boolean

	Public Sub New(ByRef objRegistration As Registration)
		MyBase.New()
        objCurrentRegistration = objRegistration
        InitializeComponent()
    End Sub

    Public Property ChangeDatabase() As Boolean
        Get
            Return _ChangeDatabase
        End Get
        Set(ByVal value As Boolean)
            _ChangeDatabase = value
        End Set
    End Property

    Public Property RestartTELLERA() As Boolean
        Get
            Return _RestartTELLERA
        End Get
        Set(ByVal value As Boolean)
            _RestartTELLERA = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The button stays disabled while UpdateRegistration runs, so a second click can't start
        ' another registration at the same time.
        btnOK.Enabled = False
        Me.UpdateRegistration()
        btnOK.Enabled = True
    End Sub
    Private Sub frmRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FillForm()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        btnCancel.Enabled = False
        Me.RestartTELLERA = False
        Me.Close()
    End Sub
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ImportLicense()
    End Sub
    Private Sub btnChangeDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDatabase.Click
        Me.ChangeDatabase = True
        Me.Close()
    End Sub
    Private Sub lblOBBEVO_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOBBEVO.LinkClicked
        Process.Start("http://www.vendor1.example")
    End Sub
    Private Sub FillForm()
        Try
            Dim blnUse As Boolean = DataAccessComponent.UseAppFacadeUrl()

            If blnUse Then
                btnChangeDatabase.Visible = False 'Don't allow customers to change the database if they are using AppFacade.
            Else
                btnChangeDatabase.Visible = True
            End If

            Me.SetLicense()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
    Private Sub SetLicense()
        Try
            txtCompanyName.Text = objCurrentRegistration.CompanyName
            txtAddress1.Text = objCurrentRegistration.Address1
            txtAddress2.Text = objCurrentRegistration.Address2
            txtAddress3.Text = objCurrentRegistration.Address3
            txtAddress4.Text = objCurrentRegistration.Address4

            txtEdition.Text = objCurrentRegistration.Edition
            ' Date.MinValue means the licence has no expiry date. Any other date is shown with the
            ' current culture's short date pattern.
            If objCurrentRegistration.ExpirationDate = Date.MinValue Then
                txtExpirationDate.Text = "No Expiration Date"
            Else
                txtExpirationDate.Text = Format(objCurrentRegistration.ExpirationDate, DateTimeFormatInfo.CurrentInfo.ShortDatePattern)
            End If
            ' Each limit goes through GetLicenseCount, so the special values are shown as words
            ' rather than numbers.
            txtUserLimit.Text = GetLicenseCount(objCurrentRegistration.UserLimit)
            txtBuildingLimit.Text = GetLicenseCount(objCurrentRegistration.BuildingLimit)
            txtTimeZoneLimit.Text = GetLicenseCount(objCurrentRegistration.TimeZoneLimit)
            txtCategoryByCategoryTypeLimit.Text = GetLicenseCount(objCurrentRegistration.CategoryByCategoryTypeLimit)
            txtWebProcessTemplateLimit.Text = GetLicenseCount(objCurrentRegistration.WebProcessTemplateLimit)
            txtWebUserLimit.Text = GetLicenseCount(objCurrentRegistration.WebUserLimit)
            txtKioskProfileLimit.Text = GetLicenseCount(objCurrentRegistration.KioskProfileLimit)
            txtDigitalRoomSignLimit.Text = GetLicenseCount(objCurrentRegistration.DigitalRoomSignLimit)
            txtExchangeRoomSyncLimit.Text = GetLicenseCount(objCurrentRegistration.ExchangeRoomSyncLimit)
            txtCustomIntegrationsLimit.Text = GetLicenseCount(objCurrentRegistration.CustomIntegrationsLimit)
            txtPartnerIntegrationsLimit.Text = GetLicenseCount(objCurrentRegistration.PartnerIntegrationsLimit)

            ' These three limits are hidden completely when they are zero, instead of being shown
            ' as "No Access" like the other limits.
            If objCurrentRegistration.ExchangeRoomSyncLimit = 0 Then
                lblExchangeRoomSyncLimit.Visible = False
                txtExchangeRoomSyncLimit.Visible = False
            Else
                lblExchangeRoomSyncLimit.Visible = True
                txtExchangeRoomSyncLimit.Visible = True
            End If

            If objCurrentRegistration.CustomIntegrationsLimit = 0 Then
                lblCustomIntegrationsLimit.Visible = False
                txtCustomIntegrationsLimit.Visible = False
            Else
                lblCustomIntegrationsLimit.Visible = True
                txtCustomIntegrationsLimit.Visible = True
            End If

            If objCurrentRegistration.PartnerIntegrationsLimit = 0 Then
                lblPartnerIntegrationsLimit.Visible = False
                txtPartnerIntegrationsLimit.Visible = False
            Else
                lblPartnerIntegrationsLimit.Visible = True
                txtPartnerIntegrationsLimit.Visible = True
            End If

            ' When campus options are on, the SIS connection limit and the student count are shown
            ' with CStr. This means 9999 or 0 appear as plain numbers here, not as "Unlimited" or
            ' "No Access".
            If objCurrentRegistration.ShowCampusOptions = False Then
                lblSISConnectionsLimit.Visible = False
                txtSISConnectionsLimit.Visible = False
                lblStudentCount.Visible = False
                txtStudentCount.Visible = False
            Else
                txtSISConnectionsLimit.Text = CStr(objCurrentRegistration.SISConnectionsLimit)
                txtStudentCount.Text = CStr(objCurrentRegistration.StudentCount)
                lblSISConnectionsLimit.Visible = True
                txtSISConnectionsLimit.Visible = True
                lblStudentCount.Visible = True
                txtStudentCount.Visible = True
            End If

            ' An empty LicenseData hides the licence panel and shows the no-licence panel instead.
            If objCurrentRegistration.LicenseData = String.Empty Then
                pnlLicense.Visible = False
                pnlNoLicense.Visible = True
            Else
                pnlLicense.Visible = True
                pnlNoLicense.Visible = False
            End If

            lvwPackages.DataSource = objCurrentRegistration.Packages
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
    ''' <summary>
    ''' The checks run in order. For example, 9999 gives "Unlimited", 0 gives "No Access", and 25
    ''' gives "25". Any other value, including a negative one, is returned as its number.
    ''' </summary>
    Private Function GetLicenseCount(ByVal intCount As Integer) As String
        If intCount = 9999 Then
            Return "Unlimited"
        Else
            If intCount = 0 Then
                Return "No Access"
            Else
                Return intCount.ToString
            End If
        End If
    End Function
    Private Sub ImportLicense()
        Try
            Dim dialogImport As OpenFileDialog
            Dim strFileText As String

            dialogImport = New OpenFileDialog
            dialogImport.Title = "Open File"
            dialogImport.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' The dialog opens in My Documents with License.lic already filled in, and only .lic
            ' files are listed.
            dialogImport.DefaultExt = ".lic"
            dialogImport.FileName = "License.lic"
            dialogImport.Filter = "License Files|*.lic"

            If dialogImport.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The whole file is read as text and given to ReadRegistration as it is; this form
                ' does no parsing of its own.
                strFileText = My.Computer.FileSystem.ReadAllText(dialogImport.FileName)
                ' If reading the file throws, ErrorHandler handles it and RestartTELLERA is left
                ' unchanged. The flag is set only after the new data has been read and shown.
                objCurrentRegistration.ReadRegistration(strFileText)
                Me.SetLicense()
                Me.RestartTELLERA = True
            End If

            dialogImport.Dispose()
            dialogImport = Nothing
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
    Private Sub UpdateRegistration()
        Try
            ' What happens next depends on the Registration after CreateRegistration. If Quit is
            ' True, the form closes with Cancel. Otherwise it closes with OK only when Validated
            ' is True. If neither holds, the form stays open so the user can try again.
            objCurrentRegistration.CreateRegistration()

            If objCurrentRegistration.Quit Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If

            If Not objCurrentRegistration.Validated Then Exit Sub
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub
End Class
