' Edit form for one Subject, which the constructor passes to the base form. FillForm copies the
' code, description, campus code and primary academic unit into the controls. SetFieldDataSources
' loads the unit combo with units from the subject's domain, so the unit selected in FillForm can
' only match once that list is loaded. GetFieldValues writes back only the primary academic unit.
' The window caption follows the description text.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmSubjectEdit

  Public Sub New(ByVal objCampusSubject As Subject)

    MyBase.New(objCampusSubject)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  Private Sub txtSubjectDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubjectDescription.TextChanged
    Try
      ' The caption also changes when FillForm assigns the description.
      Me.Text = Me.txtSubjectDescription.Text
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Protected Overrides Sub FillForm()

    Try

      ' The Finally block restores the default cursor even when filling fails.
      Me.Cursor = Cursors.WaitCursor

      MyBase.FillForm()

      Me.ShowInActiveCheckBox = False

      Me.txtSubjectCode.Text = CType(MyBase.TELLERAObject, Subject).SubjectCode
      Me.txtSubjectDescription.Text = CType(MyBase.TELLERAObject, Subject).SubjectDescription
      Me.txtCampusCode.Text = CType(MyBase.TELLERAObject, Subject).CampusCode
      Me.cboPrimaryAcademicUnit.SelectedValue = CType(MyBase.TELLERAObject, Subject).PrimaryAcademicUnitID

    Catch e As Exception
      ErrorHandler(e)
    Finally
      Me.Cursor = Cursors.Default
    End Try

  End Sub

  Protected Overrides Sub SetLabels()

    MyBase.SetLabels()

    Me.lblSubjectCode.Text = TELLERASettings.SubjectTitleSingular & " Code:"
    Me.lblSubjectDescription.Text = TELLERASettings.SubjectTitleSingular & " Description:"
    Me.lblPrimaryAcademicUnit.Text = "Primary " & TELLERASettings.AcademicUnitTitleSingular & ":"

    ' This caption is replaced whenever the description text changes.
    Me.Text = "TELLERA Campus " & TELLERASettings.SubjectTitleSingular
    Me.tabDescription.Text = "TELLERA Campus " & TELLERASettings.SubjectTitleSingular

  End Sub

  Protected Overrides Sub SetFieldDataSources()

    MyBase.SetFieldDataSources()

    cboPrimaryAcademicUnit.DataSource = List.CampusUnits(CType(MyBase.TELLERAObject, Subject).DomainID, True, False)

  End Sub

  Protected Overrides Sub GetFieldValues()

    MyBase.GetFieldValues()

    ' The selected value from CheckValueSelected is converted with CInt before it is stored on the
    ' Subject.
    CType(MyBase.TELLERAObject, Subject).PrimaryAcademicUnitID = CInt(cboPrimaryAcademicUnit.CheckValueSelected)

  End Sub

End Class
