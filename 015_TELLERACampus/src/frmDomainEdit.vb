' Edits a campus Domain passed to the constructor, whose overrides of the base edit form all work
' on that one object through TELLERAObject. FillForm copies the domain's description, cancel
' status and reason, rooms and subjects into the controls. GetFieldValues writes the same fields
' back. SetLabels names the form and tabs from TELLERASettings, and SetFieldDataSources fills the
' two cancel combos.
Imports TELLERA.Common.List
Imports TELLERA.Common.Globals
Public Class frmDomainEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    ''' <summary>
    ''' The window title follows the description as it is typed, and errors go to
    ''' Functions.ErrorHandler instead of propagating.
    ''' </summary>
    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            Me.Text = txtDescription.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Sub New(ByVal objCampusDomain As TELLERA.Campus.Domain)
        MyBase.New(objCampusDomain)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            MyBase.ShowInActiveCheckBox = False
            txtDescription.Text = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Description
            cboCancelStatus.SelectedValue = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).CancelStatusID
            cboCancelReason.SelectedValue = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).CancelReasonID
            ' The room panel gets the domain's ID as its parent. If Rooms is Nothing, the panel's
            ' existing room list is left as it is.
            rpRooms.ParentID = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).ID
            If CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Rooms IsNot Nothing Then
                rpRooms.Rooms = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Rooms
            End If
            If CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Subjects IsNot Nothing Then
                pikSubjects.Items = CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Subjects
            Else
                ' With no subjects on the domain, the picker is loaded from Subjects for the
                ' Domain parent type with ID 0.
                pikSubjects.Items = Subjects(TELLERA.Common.Constants.CampusSubjectParentType.Domain, 0)
            End If
            MyBase.AddSpellCheckControls(txtDescription)
            tabItem.SelectedTab = tabDescription
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        Me.Text = Variables.TELLERASettings.DomainTitleSingular
        tabDescription.Text = Variables.TELLERASettings.DomainTitleSingular
        tabRooms.Text = Variables.TELLERASettings.RoomTitlePlural
        tabSubjects.Text = Variables.TELLERASettings.SubjectTitlePlural
    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Description = txtDescription.Text
        ' There is no Try here, so a failed Integer conversion of a combo value reaches the
        ' caller.
        CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).CancelReasonID = CType(cboCancelReason.CheckValueSelected(), Integer)
        CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).CancelStatusID = CType(cboCancelStatus.CheckValueSelected(), Integer)
        CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Rooms = rpRooms.Rooms
        CType(MyBase.TELLERAObject, TELLERA.Campus.Domain).Subjects = pikSubjects.Items
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        ' WinForms only matches SelectedValue against items already in the DataSource, so these
        ' lists must be loaded before FillForm sets the selections.
        cboCancelStatus.DataSource = Statuses(False, True, False, False, False, False, True, -9999, Variables.TELLERAUser.ID, False, True)
        cboCancelReason.DataSource = CancelReasons(True)
    End Sub

End Class
