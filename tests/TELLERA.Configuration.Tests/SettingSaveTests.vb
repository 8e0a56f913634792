Imports System.Reflection
Imports TELLERA.Configuration

''' <summary>
''' A drop-down setting (Registry types ComboBox and ComboBoxFromString) keeps the value picked for
''' a web template or a kiosk profile. The setting is read and written through the data layer, here a loopback App
''' Facade host that answers the setting's row and records what Save sends.
''' </summary>
Public Class SettingSaveTests

    Public Sub New()
        TestGlobals.SetUp()
        ' Log-in sets the window settings that a form's Load reads.
        TELLERA.Common.Globals.Variables.TELLERAWindowSettings = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(TELLERA.Common.Globals.WindowSettings)), TELLERA.Common.Globals.WindowSettings)
    End Sub

    ''' <summary>The host's reply: a setting row of the given type holding 3 (its saved value), and success for a save.</summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        If Not strRequest.Contains("tellera_ADM_Registry_Edit") Then Return Nothing
        If strRequest.Contains("""@Text""") Then Return AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":1}")
        Dim blnFromString As Boolean = strRequest.Contains("""Value"":""TestList""")
        Return AppFacadeHost.Table(
            {"KeyValue:System.String", "Description:System.String", "Type:System.Int32", "Text:System.String", "Number:System.Int32",
             "Date:System.DateTime", "DoubleValue:System.Double", "Memo:System.String", "DisplayValue:System.String", "Value:System.String",
             "ValueExists:System.Boolean", "DateAdded:System.DateTime", "AddedBy:System.String", "DateChanged:System.DateTime",
             "ChangedBy:System.String", "ComboBoxValues:System.String"},
            "{""KeyValue"":""" & If(blnFromString, "TestList", "RoomDisplay") & """,""Description"":""Setting"",""Type"":" & If(blnFromString, 9, 6) &
            ",""Text"":"""",""Number"":3,""DoubleValue"":0,""Memo"":"""",""DisplayValue"":""Three"",""Value"":""3"",""ValueExists"":true," &
            """AddedBy"":"""",""ChangedBy"":"""",""Date"":null,""DateAdded"":null,""DateChanged"":null,""ComboBoxValues"":""3;Three;5;Five;7;Seven""}")
    End Function

    Private Shared Function EditedParameters(ByVal strKey As String) As DataView
        Dim dtb As New DataTable
        dtb.Columns.Add("KeyValue", GetType(String))
        dtb.Columns.Add("UseGlobal", GetType(Integer))
        dtb.Columns.Add("Value", GetType(String))
        dtb.Columns.Add("ActualValue", GetType(String))
        dtb.Columns.Add("Edited", GetType(Integer))
        dtb.Rows.Add(strKey, 0, "Seven", "7", 1)
        Return New DataView(dtb)
    End Function

    <Fact>
    Public Sub WebTemplate_SaveParameters_SendsThePickedValueOfEachDropDownSetting()
        Using host As New AppFacadeHost(AddressOf Reply)
            Using New MessageWatcher()
                Dim objTemplate As New WebTemplate()
                objTemplate.TemplateID = 12
                GetType(WebTemplate).GetField("dac", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(objTemplate, New TELLERA.Common.DataAccessComponent(True))
                host.Requests.Clear()

                ' One setting a call: after its save Registry reloads the settings, which read
                ' lists this host does not hold, and that stops the call.
                For Each strKey As String In {"RoomDisplay", "TestList"}
                    objTemplate.Parameters = EditedParameters(strKey)
                    Try
                        GetType(WebTemplate).GetMethod("SaveParameters", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(objTemplate, Nothing)
                    Catch ex As TargetInvocationException
                    End Try
                Next
            End Using

            Dim astrSaves() As String = host.Requests.Where(Function(s) s.Contains("""@Text""")).ToArray()
            Assert.Equal(2, astrSaves.Length)
            For Each strSave As String In astrSaves
                Assert.Contains("""ParameterName"":""@Number"",""Value"":7", strSave)
                Assert.Contains("""ParameterName"":""@ParentRegistryValue"",""Value"":7", strSave)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A kiosk profile's setting that overrides the global one (UseGlobal 0, value 5) opens in its
    ''' editor with the profile's value, and the value picked there (7) goes back into the
    ''' profile's parameter list, which the profile saves.
    ''' </summary>
    <Fact>
    Public Sub KioskProfile_EditRegistry_OpensADropDownSettingWithTheProfilesValueAndKeepsThePick()
        Using New AppFacadeHost(AddressOf Reply)
            Using New MessageWatcher()
                ' A new KioskProfile reads its images from the data layer; only its ID is used here.
                Dim objProfile As KioskProfile = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(KioskProfile)), KioskProfile)
                objProfile.ID = 5
                Using frm As New frmKioskProfileEdit(objProfile)
                    Dim dtb As New DataTable
                    For Each strColumn As String In {"KeyValue", "Description", "Area", "Value", "ActualValue", "Source"}
                        dtb.Columns.Add(strColumn, GetType(String))
                    Next
                    dtb.Columns.Add("UseGlobal", GetType(Integer))
                    dtb.Columns.Add("Edited", GetType(Integer))
                    dtb.Rows.Add("TestList", "Setting", "General", "Five", "5", String.Empty, 0, 0)
                    Dim dvw As New DataView(dtb)
                    GetType(frmKioskProfileEdit).GetField("dvwRegistry", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, dvw)
                    Dim dgv As DataGridView = CType(frm.Controls.Find("dgvParameters", True)(0), DataGridView)
                    CType(dgv.Parent.Parent, TabControl).SelectedTab = CType(dgv.Parent, TabPage)
                    dgv.DataSource = dvw
                    dgv.Rows(0).Selected = True

                    ' The editor opens as a dialog: note the value it shows, pick 7 and press OK.
                    Dim objShown As Object = Nothing
                    Dim tmr As New Timer With {.Interval = 200}
                    AddHandler tmr.Tick,
                        Sub()
                            Dim frmEdit As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "frmRegistryEdit" AndAlso f.Visible)
                            If frmEdit Is Nothing Then Return
                            tmr.Stop()
                            ' Xvfb has no window manager to activate the dialog, and activation
                            ' is where the form starts to watch its fields for changes.
                            GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frmEdit, {EventArgs.Empty})
                            Dim cbo As ComboBox = CType(frmEdit.Controls.Find("cboComboBox", True)(0), ComboBox)
                            objShown = cbo.SelectedValue
                            cbo.SelectedValue = 7
                            CType(frmEdit.Controls.Find("btnOK", True)(0), Button).PerformClick()
                        End Sub
                    tmr.Start()
                    GetType(frmKioskProfileEdit).GetMethod("EditRegistry", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
                    tmr.Stop()

                    Assert.Equal(5, CInt(objShown))
                    Assert.Equal("7", CStr(dtb.Rows(0)("ActualValue")))
                    Assert.Equal("Seven", CStr(dtb.Rows(0)("Value")))
                End Using
            End Using
        End Using
    End Sub

End Class
