' Provides shared reservation helpers. Billing references and PO numbers are checked through
' stored procedures, room availability comes back through an output parameter, and a short
' overload forwards confirmation detail preparation. Both validators follow the same pattern.
' Shorter overloads fill in a bill-to group of 0 and no error list. The full overload reads its
' validation mode from Variables.TELLERASettings and queries the database. Depending on the mode
' and on whether an error list was supplied, it then asks the user, records to the ErrorList or
' throws. Each database call creates its own DataAccessComponent and disposes it after copying out
' the result.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class Functions
    Inherits TELLERA.Common.BaseObjects.Functions

#Region "Generic notification logic - Global Notification"
    ''' <summary>
    ''' These four lists are shared by every caller in the process and start out as Nothing until
    ''' some code assigns them.
    ''' </summary>
    Public Shared NotificationIDs As List(Of Integer)
    Public Shared GroupNotificationIDs As List(Of Integer)
    Public Shared NoShowNotificationIDs As List(Of Integer)
    Public Shared NoShowNotificationIDs_Bookings As List(Of Integer)

    ''' <summary>The licence logo codes, as TELLERALicense.LogoCode gives them.</summary>
    Private Enum TELLERAProduct
        ltProductEnterprise = LicenseEnums.LogoCode.Enterprise
        ltProductCampus = LicenseEnums.LogoCode.Campus
        ltProductLegal = LicenseEnums.LogoCode.Legal
        ltProductPro = LicenseEnums.LogoCode.Professional
        ltProductWorkplace = LicenseEnums.LogoCode.Workplace
        ltProductDistrict = LicenseEnums.LogoCode.District
    End Enum

#End Region

#Region "Billing Reference Validation (Reservations)"

    ''' <summary>
    ''' This is the shortest form. It passes bill-to group 0 and, through the three-argument
    ''' overload, no error list, so a failure is reported by a dialog or an exception rather than
    ''' collected.
    ''' </summary>
    Public Shared Function ValidateBillingReference(ByVal strBillingReference As String, ByVal intGroupID As Integer) As Boolean
        Return ValidateBillingReference(strBillingReference, intGroupID, 0)
    End Function

    Public Shared Function ValidateBillingReference(ByVal strBillingReference As String, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer) As Boolean
        Return ValidateBillingReference(strBillingReference, intGroupID, intBillToGroupID, Nothing)
    End Function

    ''' <summary>
    ''' Passes bill-to group 0 but keeps the caller's error list, so a failure is collected instead
    ''' of shown.
    ''' </summary>
    Public Shared Function ValidateBillingReference(ByVal strBillingReference As String, ByVal intGroupID As Integer, ByVal objErrorList As ErrorList) As Boolean
        Return ValidateBillingReference(strBillingReference, intGroupID, 0, objErrorList)
    End Function

    ''' <summary>
    ''' Returns True if validation is off, the reference exists and is active, or the user accepts a
    ''' missing one. Otherwise it returns False after adding to objErrorList, or throws in strict
    ''' mode when no list is given. Example: under RequiredContingentList, an unknown reference with
    ''' a list supplied adds a warning and returns False.
    ''' </summary>
    Public Shared Function ValidateBillingReference(ByVal strBillingReference As String, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer, ByVal objErrorList As ErrorList) As Boolean

        ' This function checks to see whether the Billing Reference exists and is active.
        Dim dcpData As DataAccessComponent
        Dim dvwData As DataView
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim blnRecordExists As Boolean

        ' Exit the function if validation is turned off.
        If Variables.TELLERASettings.BillingReferenceValidation = Constants.Validation.None Then Return True
        dcpData = New DataAccessComponent
        prmParameters = dcpData.ParameterCollection
        prmParameters.Add("@BillingReference", SqlDbType.NVarChar).Value = strBillingReference
        prmParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        prmParameters.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID
        dvwData = dcpData.Retrieve("tellera_RES_BillingReference_Exists", prmParameters)
        ' Only the first row is read, so the procedure must return at least one row with a
        ' RecordExists column; an empty result fails here rather than yielding False. The value is
        ' converted to Boolean implicitly.
        blnRecordExists = dvwData.Item(0)("RecordExists")
        ' The component and view are released as soon as the flag is copied out; nothing after
        ' this touches the database.
        dcpData.Dispose()
        prmParameters = Nothing
        dvwData.Dispose()

        ' Check to see whether the entry is blank and nulls are allowed
        If Not blnRecordExists Then
            ' Under the optional mode a blank entry counts as valid even though no record matches,
            ' and in VB a Nothing string also equals String.Empty here. Example:
            ' OptionalContingentList with "" gives True, while RequiredContingentList with ""
            ' still fails.
            If Variables.TELLERASettings.BillingReferenceValidation = Constants.Validation.OptionalContingentList _
            AndAlso strBillingReference = String.Empty Then blnRecordExists = True
        End If

        If Not blnRecordExists Then
            Select Case Variables.TELLERASettings.BillingReferenceValidation
                Case Constants.Validation.RequiredContingentList, Constants.Validation.OptionalContingentList
                    ' No error list means interactive use. Answering No skips every Return, so the
                    ' function ends with its default value of False.
                    If objErrorList Is Nothing Then
                        If MessageBox.Show(Variables.TELLERASettings.BillingReferenceTitleSingular & " does not exist or is inactive. OK to proceed?", Variables.TELLERASettings.BillingReferenceTitleSingular & " Validation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            Return True
                        End If
                    Else
                        ' With a list, the failure is recorded only as a warning, yet the function
                        ' still returns False.
                        objErrorList.Add(Variables.TELLERASettings.BillingReferenceTitleSingular & " does not exist or is inactive.", ErrorList.Type.Warning)
                    End If
                Case Constants.Validation.RequiredStrict
                    ' Strict mode without a list throws, with Variables.TELLERAException as the
                    ' inner exception. With a list, it adds an entry of the default type and
                    ' returns False.
                    If objErrorList Is Nothing Then
                        Throw New Exception(Variables.TELLERASettings.BillingReferenceTitleSingular & " is required and must be valid.", Variables.TELLERAException)
                    End If
                    objErrorList.Add(Variables.TELLERASettings.BillingReferenceTitleSingular & " does not exist or is inactive.")
            End Select
        Else
            Return True
        End If

    End Function

#End Region

#Region "PO Number Validation "

    ''' <summary>
    ''' These overloads follow the same contract as the billing reference validators, but use
    ''' PONumberValidation, PONumberTitle and tellera_RES_PONumber_Exists. Each calls the
    ''' four-argument version directly.
    ''' </summary>
    Public Shared Function ValidatePONumber(ByVal strPONumber As String, ByVal intGroupID As Integer) As Boolean
        Return Functions.ValidatePONumber(strPONumber, intGroupID, 0, Nothing)
    End Function

    Public Shared Function ValidatePONumber(ByVal strPONumber As String, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer) As Boolean
        Return Functions.ValidatePONumber(strPONumber, intGroupID, intBillToGroupID, Nothing)
    End Function

    Public Shared Function ValidatePONumber(ByVal strPONumber As String, ByVal intGroupID As Integer, ByVal objErrorList As ErrorList) As Boolean
        Return Functions.ValidatePONumber(strPONumber, intGroupID, 0, objErrorList)
    End Function

    Public Shared Function ValidatePONumber(ByVal strPONumber As String, ByVal intGroupID As Integer, ByVal intBillToGroupID As Integer, ByVal objErrorList As ErrorList) As Boolean

        Dim dcpData As DataAccessComponent          ' The data access component.
        Dim dvwData As DataView                     ' The data view object used to retrieve values.
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim blnRecordExists As Boolean

        ' Exit the function if validation is turned off.
        If Variables.TELLERASettings.PONumberValidation = Constants.Validation.None Then Return True

        dcpData = New DataAccessComponent
        prmParameters = dcpData.ParameterCollection
        prmParameters.Add("@PONumber", SqlDbType.NVarChar).Value = strPONumber
        prmParameters.Add("@GroupID", SqlDbType.Int).Value = intGroupID
        prmParameters.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroupID
        dvwData = dcpData.Retrieve("tellera_RES_PONumber_Exists", prmParameters)

        ' Same first-row read as the billing check, so the procedure must return at least one row.
        blnRecordExists = dvwData.Item(0)("RecordExists")
        dcpData.Dispose()
        prmParameters = Nothing
        dvwData.Dispose()

        ' Check to see whether the entry is blank and nulls are allowed
        If Not blnRecordExists Then
            ' As with billing references, a blank PO number passes only under the optional mode.
            If Variables.TELLERASettings.PONumberValidation = Constants.Validation.OptionalContingentList _
            AndAlso strPONumber = String.Empty Then
                blnRecordExists = True
            End If
        End If

        If Not blnRecordExists Then
            Select Case Variables.TELLERASettings.PONumberValidation
                Case Constants.Validation.RequiredContingentList, Constants.Validation.OptionalContingentList
                    ' Answering No falls through to the default False return.
                    If objErrorList Is Nothing Then
                        If MessageBox.Show(Variables.TELLERASettings.PONumberTitle & " does not exist or is inactive. OK to proceed?", Variables.TELLERASettings.PONumberTitle & " Validation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            Return True
                        End If
                    Else
                        objErrorList.Add(Variables.TELLERASettings.PONumberTitle & " does not exist or is inactive.", ErrorList.Type.Warning)
                    End If
                ' Without a list this throws; with one it records an error and returns False.
                Case Constants.Validation.RequiredStrict
                    If objErrorList Is Nothing Then
                        Throw New Exception(Variables.TELLERASettings.PONumberTitle & " is required and must be valid.", Variables.TELLERAException)
                    End If
                    objErrorList.Add(Variables.TELLERASettings.PONumberTitle & " does not exist or is inactive.")
            End Select
        Else
            Return True
        End If

    End Function

#End Region

#Region "Availability Check"

    ''' <summary>
    ''' Asks the database whether the room is free between the two times, passing the booking ID
    ''' along. The answer comes back in an integer output parameter rather than a result set.
    ''' </summary>
    Public Shared Function CheckAvailability(ByVal intBookingID As Integer, ByVal intRoomID As Integer, ByVal dteStartDateTime As Date, ByVal dteEndDateTime As Date) As Boolean

        Dim dcpData As New DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim prmIsAvailable As SqlClient.SqlParameter

        prmParameters = dcpData.ParameterCollection
        prmParameters.Add("@BookingID", SqlDbType.Int).Value = intBookingID
        prmParameters.Add("@RoomID", SqlDbType.Int).Value = intRoomID
        prmParameters.Add("@StartDateTime", SqlDbType.DateTime).Value = dteStartDateTime
        prmParameters.Add("@EndDateTime", SqlDbType.DateTime).Value = dteEndDateTime
        prmIsAvailable = prmParameters.Add("@RoomIsAvailable", SqlDbType.Int)
        prmIsAvailable.Direction = ParameterDirection.Output

        dcpData.Execute("tellera_RES_Availability_RoomIsAvailable", prmParameters, prmIsAvailable)

        ' Any nonzero output means available and only 0 means unavailable. The value is read
        ' before the component is disposed.
        CheckAvailability = Not prmIsAvailable.Value = 0
        dcpData.Dispose()

    End Function

#End Region

#Region "PrepareConfirmationDetail 'Events Columns'"

    ''' <summary>
    ''' Forwards to the three-argument overload with 0 as the extra argument, passing the view on.
    ''' </summary>
    Public Shared Sub PrepareConfirmationDetail(ByRef dvw As DataView, ByVal blnReprintInvoice As Boolean)
        PrepareConfirmationDetail(dvw, blnReprintInvoice, 0)
    End Sub

#End Region

End Class
