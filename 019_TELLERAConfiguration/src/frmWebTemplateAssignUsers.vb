Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Assigns everyday users to a template. Opened without a template (process template browse), it
''' offers the process templates and adds the chosen one to each checked user's templates; opened
''' with a web security template's ID and description, it makes that the checked users' security
''' template. Each user is loaded and saved through WebUser, so its own checks apply.
''' </summary>
Public Class frmWebTemplateAssignUsers
    Inherits TELLERA.Common.BaseObjects.OKCancelForm

    Private intSecurityTemplateID As Integer = -9999
    Private lblTemplate As New System.Windows.Forms.Label
    Private cboTemplate As New System.Windows.Forms.ComboBox
    Private lblUsers As New System.Windows.Forms.Label
    Private lstUsers As New System.Windows.Forms.CheckedListBox

    Public Sub New()
        MyBase.New()
        lblTemplate.Text = "Process Template:"
        AddControls()
    End Sub

    Public Sub New(ByVal intTemplateID As Integer, ByVal strTemplate As String)
        MyBase.New()
        intSecurityTemplateID = intTemplateID
        lblTemplate.Text = "Security Template: " & strTemplate
        AddControls()
    End Sub

    Private Sub AddControls()
        Me.Text = "Assign Everyday Users"
        lblTemplate.SetBounds(8, 8, 150, 20)
        cboTemplate.SetBounds(160, 6, 255, 21)
        cboTemplate.DropDownStyle = ComboBoxStyle.DropDownList
        cboTemplate.Visible = (intSecurityTemplateID = -9999)
        If Not cboTemplate.Visible Then lblTemplate.Width = 405
        lblUsers.Text = "Everyday Users:"
        lblUsers.SetBounds(8, 36, 150, 20)
        lstUsers.SetBounds(8, 58, 407, 170)
        lstUsers.CheckOnClick = True
        Me.Controls.AddRange(New Control() {lblTemplate, cboTemplate, lblUsers, lstUsers})
    End Sub

    Private Sub frmWebTemplateAssignUsers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            If cboTemplate.Visible Then
                cboTemplate.DisplayMember = "Description"
                cboTemplate.ValueMember = "ID"
                cboTemplate.DataSource = List.WebTemplates(False)
            End If
            lstUsers.DisplayMember = "User Name"
            lstUsers.ValueMember = "ID"
            lstUsers.DataSource = List.WebUsers(Constants.WebUserStatus.Active, String.Empty, String.Empty, Variables.TELLERAUser.WebUserNumberOfRecords)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Saves the template to every checked user and closes; with no user checked, or no process
    ''' template chosen, it says so and stays open.
    ''' </summary>
    Public Overrides Sub OKClick()
        Try
            If lstUsers.CheckedItems.Count = 0 Then Throw New Exception("Select one or more Everyday Users.", Variables.TELLERAException)
            If cboTemplate.Visible AndAlso cboTemplate.SelectedValue Is Nothing Then Throw New Exception("Select a Process Template.", Variables.TELLERAException)

            Cursor = Cursors.WaitCursor
            For Each drvUser As DataRowView In lstUsers.CheckedItems
                Dim objWebUser As New WebUser
                objWebUser.Load(CInt(drvUser("ID")))
                If cboTemplate.Visible Then
                    objWebUser.Templates.RowFilter = "ID = " & CInt(cboTemplate.SelectedValue)
                    For Each drvTemplate As DataRowView In objWebUser.Templates
                        drvTemplate("Selected") = 1
                    Next
                    objWebUser.Templates.RowFilter = String.Empty
                Else
                    objWebUser.TemplateID = intSecurityTemplateID
                End If
                If Not objWebUser.Save() Then Exit Sub
            Next
            MyBase.OKClick()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

End Class
