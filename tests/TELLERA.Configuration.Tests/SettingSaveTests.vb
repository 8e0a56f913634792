Imports System.Reflection
Imports TELLERA.Configuration

''' <summary>
''' A drop-down setting (Registry types ComboBox and ComboBoxFromString) saves the value picked for
''' a web template. The setting is read and written through the data layer, here a loopback App
''' Facade host that answers the setting's row and records what Save sends.
''' </summary>
Public Class SettingSaveTests

    Public Sub New()
        TestGlobals.SetUp()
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
            """AddedBy"":"""",""ChangedBy"":"""",""Date"":null,""DateAdded"":null,""DateChanged"":null,""ComboBoxValues"":""3;Three;7;Seven""}")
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
            Using watcher As New MessageWatcher()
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

End Class
