' Drives the setting editor form and the profile setting object through their fill, read, save and
' validation steps without a database. KeyedSetting builds a ProfileSetting whose key, value type
' and value are set directly. SettingEditor exposes the form's FillForm and GetFieldValues steps.
' Edit uses both to fill the value panel, let a test read or change a control, and copy the
' controls back into the setting. Each editor test then checks what the panel showed and what
' Value and ValueDisplay hold afterwards.
Imports TELLERA.Glance

''' <summary>
''' The setting rules that need no database: the value panels of the setting editor, the profile
''' setting's save and the field the validation points at.
''' </summary>
Public Class SettingTests

    ''' <summary>A profile setting whose key can be set without loading it from the database.</summary>
    Private Class KeyedSetting
        Inherits ProfileSetting

        Public Sub New(ByVal strSetting As String, ByVal intType As Globals.SettingValueType, ByVal strValue As String)
            MyBase.New(7)
            _Setting = strSetting
            ValueType = intType
            Value = strValue
            ' The schema is known, so validation reads nothing from the database.
            Columns = New DataTable
        End Sub

        Public Sub Report(ByVal strFieldName As String)
            ' Exposes SetSelectedField so the last test can report field names one at a time and
            ' watch which one is kept.
            SetSelectedField(strFieldName)
        End Sub
    End Class

    ''' <summary>The setting editor with its fill and read steps reachable.</summary>
    Private Class SettingEditor
        Inherits frmSettingEdit

        Public Sub New(ByVal objSetting As Setting)
            MyBase.New(objSetting)
        End Sub

        Public Sub FillValues()
            FillForm()
        End Sub

        Public Sub ReadValues()
            GetFieldValues()
        End Sub

        Public Function Field(Of T As Control)(ByVal strName As String) As T
            Return CType(Controls.Find(strName, True)(0), T)
        End Function
    End Class

    ''' <summary>
    ''' The order is fixed. FillValues runs first so the controls hold the stored value before the
    ''' action reads them. ReadValues runs last so the setting takes whatever the action left in the
    ''' controls. The form is disposed before the setting is returned, so the assertions read the
    ''' setting, never the form.
    ''' </summary>
    Private Shared Function Edit(ByVal objSetting As Setting, ByVal change As Action(Of SettingEditor)) As Setting
        Using frm As New SettingEditor(objSetting)
            frm.FillValues()
            change(frm)
            frm.ReadValues()
        End Using
        Return objSetting
    End Function

    <Fact>
    Public Sub SettingEdit_PasswordIsKeptPlainAndShownAsOneStarPerCharacter()
        Dim s = Edit(New KeyedSetting("DevicePassword", Globals.SettingValueType.Password, "old"),
                     Sub(f) f.Field(Of TextBox)("txtPasswordValue").Text = "abc123")

        Assert.Equal("abc123", s.Value)
        ' Six typed characters give six stars. The display hides the text but keeps its length,
        ' while Value keeps the typed text unmasked.
        Assert.Equal("******", s.ValueDisplay)
    End Sub

    <Fact>
    Public Sub SettingEdit_YesNoShowsTheStoredChoiceAndStoresTheNewOne()
        Dim shownYes As Boolean
        Dim s = Edit(New KeyedSetting("ShowClock", Globals.SettingValueType.YesNo, "True"),
                     Sub(f)
                         ' Read before the change, so it records the panel exactly as FillForm set
                         ' it from the stored "True".
                         shownYes = f.Field(Of RadioButton)("rdoYes").Checked
                         f.Field(Of RadioButton)("rdoNo").Checked = True
                     End Sub)

        Assert.True(shownYes)
        ' After choosing No, CBool of the stored value must give False and the display must read
        ' No.
        Assert.False(CBool(s.Value))
        Assert.Equal("No", s.ValueDisplay)
    End Sub

    <Fact>
    Public Sub SettingEdit_ColorRoundTripsAsAnArgbNumber()
        Dim shown As Integer
        Dim s = Edit(New KeyedSetting("BackColor", Globals.SettingValueType.Color, CStr(Color.Red.ToArgb)),
                     Sub(f) shown = f.Field(Of Label)("lblColorValue").BackColor.ToArgb)

        Assert.Equal(Color.Red.ToArgb, shown)
        ' Color.Red.ToArgb is -65536: alpha and red are 255 and green and blue are 0, read as a
        ' signed Int32. Both Value and ValueDisplay keep that number as text.
        Assert.Equal("-65536", s.Value)
        Assert.Equal("-65536", s.ValueDisplay)
    End Sub

    <Fact>
    Public Sub SettingEdit_ComboBoxOffersTheSettingsChoicesAndStoresTheChosenID()
        Dim setting As New KeyedSetting("Orientation", Globals.SettingValueType.ComboBox, "2")
        ' The choices alternate ID and caption, separated by semicolons. The stored value 2 must
        ' select the Portrait caption, and the ID, not the caption, goes back into Value.
        setting.ComboBoxValues = "1;Landscape;2;Portrait"
        Dim shown As String = Nothing

        Dim s = Edit(setting, Sub(f) shown = f.Field(Of ComboBox)("cboValue").Text)

        Assert.Equal("Portrait", shown)
        Assert.Equal("2", s.Value)
        Assert.Equal("Portrait", s.ValueDisplay)
    End Sub

    <Fact>
    Public Sub SettingEdit_OnlyThePollingIntervalTakesFractions()
        Dim intervalPlaces, otherPlaces As Integer
        Edit(New KeyedSetting("DevicePollingInterval", Globals.SettingValueType.Number, "5"),
             Sub(f) intervalPlaces = f.Field(Of TELLERA.Common.Controls.NumericTextBox)("numValue").DecimalPlaces)
        Edit(New KeyedSetting("DeviceTimeout", Globals.SettingValueType.Number, "5"),
             Sub(f) otherPlaces = f.Field(Of TELLERA.Common.Controls.NumericTextBox)("numValue").DecimalPlaces)

        ' Both settings are Number settings, but only the polling interval's key gives the box two
        ' decimal places. The timeout gets none.
        Assert.Equal(2, intervalPlaces)
        Assert.Equal(0, otherPlaces)
    End Sub

    <Fact>
    Public Sub ProfileSettingSave_ValidatesAfreshAndWritesNothing()
        Dim s As New KeyedSetting("ShowClock", Globals.SettingValueType.YesNo, "True")
        s.ErrorList.Add("Left from an earlier run.")

        ' Save returns True and the error left from before is gone, so the validation starts from
        ' an empty list. Delete with the same 7 returns False.
        Assert.True(s.Save())
        Assert.False(s.ErrorList.ErrorsExist)
        Assert.False(s.Delete(7))
    End Sub

    <Fact>
    Public Sub SetSelectedField_KeepsTheFirstFieldReportedWhileErrorsExist()
        Dim s As New KeyedSetting("ShowClock", Globals.SettingValueType.YesNo, "True")

        ' With no errors recorded, the reported field is not kept, so SelectedFieldName stays
        ' empty.
        s.Report("Setting")
        Assert.True(String.IsNullOrEmpty(s.SelectedFieldName))

        s.ErrorList.Add("Value is required.")
        s.Report("Value")
        ' Once errors exist, a second report does not replace the first, so Value stays the
        ' selected field.
        s.Report("ValueDisplay")
        Assert.Equal("Value", s.SelectedFieldName)
    End Sub

End Class
