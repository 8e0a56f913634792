' Checks that Settings.Load maps each tblRegistry row to the right property. The loopback host
' answers requests naming tblRegistry with KeyValue, Number, Text and Memo rows. Every other
' request gets an empty Description/Selected table. The expected IDs for the two drop-down
' settings are read from LocalList by description rather than written as fixed numbers.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The settings as the log-in loads them from tblRegistry (here a loopback App Facade host), each
''' System Administration parameter under the key and in the column that its editor saves it to.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub Load_GivesEachParameterTheValueItsEditorSaved()
        ' Finds the row with the given description and returns its ID; First throws if no row has
        ' that description.
        Dim fnID As Func(Of DataView, String, Integer) = Function(dvw, strDescription) CInt(dvw.Cast(Of DataRowView).First(Function(r) CStr(r("Description")) = strDescription)("ID"))
        Dim intEndTime As Integer = fnID(LocalList.ServiceOrderEndTimes(), "Event Time")
        Dim intTimesAndCount As Integer = fnID(LocalList.DefaultSOTimesAndCount(), "Reserved Time")
        ' Drop-downs, flags and counts are saved in Number, the title in Text.
        Dim fnRow As Func(Of String, Integer, String, String) = Function(strKey, intNumber, strText) "{""KeyValue"":""" & strKey & """,""Number"":" & intNumber & ",""Text"":""" & strText & """,""Memo"":""""}"
        ' Flags saved as 1 load as True, so AllowExRefChg 1 becomes True and BookingLock 30
        ' becomes BookingLockDays 30.
        Dim strRegistry As String = AppFacadeHost.Table({"KeyValue:System.String", "Number:System.Int32", "Text:System.String", "Memo:System.String"},
                                                        fnRow("AllowExRefChg", 1, ""), fnRow("UpdateBillingInfoOnGroupChg", 1, ""), fnRow("BillingReferenceTitle", 0, "Cost Centre"),
                                                        fnRow("BookingLock", 30, ""), fnRow("DefaultSOTimeandCount", intTimesAndCount, ""), fnRow("SOFormsNoteCategoryID", 14, ""),
                                                        fnRow("BillBySOCtl", intEndTime, ""), fnRow("CurrencyTrailingSymbol", 1, ""),
                                                        fnRow("BillingReferenceValidation", Constants.Validation.ValidOnly, ""), fnRow("PONumberValidation", Constants.Validation.WarningForInvalidBlanksOK, ""))
        Dim settings As New Settings
        Using host As New AppFacadeHost(Function(strRequest) If(strRequest.Contains("tblRegistry"), strRegistry, AppFacadeHost.Table({"Description:System.String", "Selected:System.Int32"})))
            settings.Load()
        End Using

        ' Both arrays are compared element by element. The validation settings are expected as
        ' Integer, so the enum values are converted with CInt.
        Assert.Equal(New Object() {True, True, "Cost Centre", 30, intTimesAndCount, 14, intEndTime, True, CInt(Constants.Validation.ValidOnly), CInt(Constants.Validation.WarningForInvalidBlanksOK)},
                     New Object() {settings.AllowExternalReferenceChange, settings.UpdateBillingInfoOnGroupChange, settings.BillingReferenceTitleSingular, settings.BookingLockDays, settings.DefaultServiceOrderTimesAndCount,
                                   settings.ServiceOrderNotesCategoryID, settings.ServiceOrderEndTimeIfNone, settings.CurrencyTrailingSymbol, settings.BillingReferenceValidation, settings.PONumberValidation})
    End Sub

End Class
