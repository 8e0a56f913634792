' Checks the reservation wizard's inputs and returns True only when no blocking problem is found.
' It reads the column schema of the tellera_RES_Reservation_Edit procedure and validates the form
' control behind each known column. It then applies the configured required-field list from the
' settings: fields not on the list get length checks only, and fields on the list must have a
' value. Next it checks required user defined fields. Every check adds to one ErrorList, and
' SetSelectedField is called after each check with the field's name. The billing reference and PO
' number business checks run only when all earlier checks pass.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.QueryRequestDtos

Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Global Variables "
#End Region

#Region " Form Controls "

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Runs in several passes that share one ErrorList: schema columns, optional fields, required
    ''' fields, then user defined fields. If any of these add an error, the list is shown and False
    ''' is returned. Otherwise a second pass runs the billing reference and PO number checks, which
    ''' can produce blocking errors or warnings.
    ''' </summary>
    Private Function ValidateFields() As Boolean

        Dim blnReturn As Boolean

        Try

            Dim ErrorList As New ErrorList
            Dim dac As New DataAccessComponent
            Dim dr As DataRow
            Dim dt As DataTable
            Dim p As SqlClient.SqlParameterCollection

            ' Cleared at the start so that the form state SetSelectedField works with holds
            ' nothing from an earlier run.
            strSelectedFieldName = Nothing
            ' Zero marks problems as blocking. The check near the end stops only for type 0, or
            ' for type 1 when warnings are not ignored.
            ErrorList.ErrorType = 0

            p = dac.ParameterCollection
            ' Only the result columns are read (ColumnName, AllowDBNull, ColumnSize), never data
            ' rows, so these parameter values only need to let the schema call run.
            p.Add("@EditType", SqlDbType.Int).Value = EditType.Any
            p.Add("@ID", SqlDbType.Int).Value = -9999
            dt = dac.GetSchemaTable("tellera_RES_Reservation_Edit", p)

            ' Columns are validated in the order the schema returns them. Columns with no matching
            ' Case get no check here.
            For Each dr In dt.Rows
                Select Case dr.Item("ColumnName").ToString

                    Case "EventName"
                        ' Event name is always required, and its length is capped by the
                        ' configured MaxEventNameLength.
                        Functions.ValidateFieldString(Me.txtEventName.Text, "Event Name", True, Common.Globals.Variables.TELLERASettings.MaxEventNameLength, ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "EventTypeID"
                        Functions.ValidateFieldComboBox(Me.cboEventType.CheckValueSelected, "Event Type", ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "EventCoordID"
                        Functions.ValidateFieldComboBox(Me.cboEventCoordinator.CheckValueSelected, Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle, ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "CalendarStyleID"
                        ' The calendar style combo is validated only when calendar styles are
                        ' turned on. Otherwise the column is skipped entirely.
                        If Common.Globals.Variables.TELLERASettings.UseCalendarStyles Then
                            Functions.ValidateFieldComboBox(Me.cboCalendarStyle.CheckValueSelected, "Calendar Style", ErrorList)
                            SetSelectedField(ErrorList, dr.Item("ColumnName"))
                        End If

                    Case "ReservationSourceID"
                        Functions.ValidateFieldComboBox(Me.cboReservationSource.CheckValueSelected, "Source", ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "GroupID"
                        ' With AutoFillGroupFields the group comes from the combo. Otherwise the
                        ' value already held in intGroupID is used, and 0 or -9999 both count as
                        ' missing.
                        If Common.Globals.Variables.TELLERASettings.AutoFillGroupFields Then
                            Functions.ValidateFieldComboBox(Me.cboGroup.CheckValueSelected, Common.Globals.Variables.TELLERASettings.GroupTitleSingular, ErrorList)
                        Else
                            If intGroupID = 0 Or intGroupID = -9999 Then
                                ErrorList.Add(Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " is required.")
                            End If
                        End If
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "ContactID"

                        ' The first contact combo value picks the rule. -9999 goes to the normal
                        ' combo check, and -1 is an error only when blnContactRequired is set. For
                        ' 0, the temporary contact text is required, up to 50 characters, and the
                        ' selected field becomes "TempContact". Any other value passes with no
                        ' check.
                        Select Case CType(Me.cboFirstContact.CheckValueSelected, Int32)

                            Case -9999
                                Functions.ValidateFieldComboBox(Me.cboFirstContact.CheckValueSelected, Common.Globals.Variables.TELLERASettings.FirstContactTitle, ErrorList)
                                SetSelectedField(ErrorList, dr.Item("ColumnName"))

                            Case -1
                                If blnContactRequired Then
                                    ErrorList.Add(Common.Globals.Variables.TELLERASettings.FirstContactTitle & " is required.")
                                End If
                                SetSelectedField(ErrorList, dr.Item("ColumnName"))

                            Case 0
                                Functions.ValidateFieldString(Me.txtFirstContactTemp.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Temp Contact", True, 50, ErrorList)
                                SetSelectedField(ErrorList, "TempContact")

                        End Select


                    Case "AltContactID"
                        ' Any non-zero second contact value gets the combo check. A value of 0
                        ' means a temporary contact, whose text is then required, up to 50
                        ' characters.
                        If Not (Me.cboSecondContact.CheckValueSelected = 0) Then
                            Functions.ValidateFieldComboBox(Me.cboSecondContact.CheckValueSelected, Common.Globals.Variables.TELLERASettings.SecondContactTitle, ErrorList)
                            SetSelectedField(ErrorList, dr.Item("ColumnName"))

                        Else
                            Functions.ValidateFieldString(Me.txtSecondContactTemp.Text, Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Temp Contact", True, 50, ErrorList)
                            SetSelectedField(ErrorList, "AltTempContact")

                        End If


                    Case "AltPhone"
                        ' Whether the field is required and its maximum length come from the
                        ' schema. For example, a nullable column of size 30 makes the phone
                        ' optional and caps it at 30 characters.
                        Functions.ValidateFieldString(Me.txtSecondContactPhone.Text, Common.Globals.Variables.TELLERASettings.SecondContactTitle & " " & Me.lcbAltPhoneLabel.LabelText, Not dr.Item("AllowDBNull"), _
                           dr.Item("ColumnSize"), ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "AltFax"
                        Functions.ValidateFieldString(Me.txtSecondContactFax.Text, Common.Globals.Variables.TELLERASettings.SecondContactTitle & " " & Me.lcbAltFaxLabel.LabelText, Not dr.Item("AllowDBNull"), _
                           dr.Item("ColumnSize"), ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "AltEmailAddress"
                        Functions.ValidateFieldString(Me.txtSecondContactEmail.Text, Common.Globals.Variables.TELLERASettings.SecondContactTitle & " Email Address", Not dr.Item("AllowDBNull"), _
                           dr.Item("ColumnSize"), ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "RatePlanID"
                        Functions.ValidateFieldComboBox(Me.cboRatePlan.CheckValueSelected, "Pricing Plan", ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "BillingReference"
                        ' The billing reference is validated again in the optional/required passes
                        ' below and in the business check at the end.
                        Functions.ValidateFieldString(Me.txtBillingReference.Text, Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular, Not dr.Item("AllowDBNull"), dr.Item("ColumnSize"), ErrorList)

                    Case "SalesCategoryID"
                        Functions.ValidateFieldComboBox(Me.cboSalesCategory.CheckValueSelected, Common.Globals.Variables.TELLERASettings.SalesCategoryTitleSingular, ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "PayTypeID"
                        Functions.ValidateFieldComboBox(Me.cboPaymentType.CheckValueSelected, Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular, ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "SalesRepID"
                        Functions.ValidateFieldComboBox(Me.cboSalesPerson.CheckValueSelected, Common.Globals.Variables.TELLERASettings.SalespersonTitle, ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "WebTemplateID"
                        ' Web templates are validated only when web users are licensed. While
                        ' blnLoadingTemplates is set, -9999 is validated in place of the combo's
                        ' current value. IIf reads the combo either way.
                        If Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 Then
                            Functions.ValidateFieldComboBox(CType(IIf(blnLoadingTemplates = True, -9999, Me.cboWebTemplate.CheckValueSelected), Integer), "Web Template", ErrorList)
                            SetSelectedField(ErrorList, dr.Item("ColumnName"))
                        End If

                    Case "URL"
                        Functions.ValidateFieldString(Me.txtURL.Text, "URL", Not dr.Item("AllowDBNull"), dr.Item("ColumnSize"), ErrorList)
                        SetSelectedField(ErrorList, dr.Item("ColumnName"))

                    Case "VideoConference"
                        ' Host location matters only when video conference is checked and the
                        ' license includes VideoConferenceSupport. A value of 0 gets its own error
                        ' on top of the combo check.
                        If Me.chkVideoConference.Checked AndAlso Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.VideoConferenceSupport) Then
                            Functions.ValidateFieldComboBox(Me.cboHostLocation.CheckValueSelected, "Host Location", ErrorList)
                            If Me.cboHostLocation.CheckValueSelected = 0 Then
                                ErrorList.Add("Host Location is required.")
                            End If
                            SetSelectedField(ErrorList, dr.Item("ColumnName"))
                        End If

                End Select
            Next

            ' Each ID in this view marks a field the configuration makes required. Filtering by a
            ' single ID tells whether that field is on the list.
            Dim dv As DataView = Variables.TELLERASettings.ReservationWizardRequiredFields

            ' When a field is not on the required list (count 0), it is still length-checked with
            ' required set to False. The limits are 100 for PO number and billing reference, 50
            ' for phone and fax, and 75 for email.
            dv.RowFilter = "ID = " & ReservationRequiredFields.PONumber
            If dv.Count = 0 Then Functions.ValidateFieldString(Me.txtPONumber.Text, Common.Globals.Variables.TELLERASettings.PONumberTitle, False, 100, ErrorList)

            dv.RowFilter = "ID = " & ReservationRequiredFields.[BillingReference]
            If dv.Count = 0 Then Functions.ValidateFieldString(Me.txtBillingReference.Text, Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular, False, 100, ErrorList)

            dv.RowFilter = "ID = " & ReservationRequiredFields.Phone
            If dv.Count = 0 Then Functions.ValidateFieldString(Me.txtFirstContactPhone.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " " & Me.lcbPhoneLabel.LabelText, False, 50, ErrorList)

            dv.RowFilter = "ID = " & ReservationRequiredFields.EmailAddress
            If dv.Count = 0 Then Functions.ValidateFieldString(Me.txtFirstContactEmail.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Email Address", False, 75, ErrorList)

            dv.RowFilter = "ID = " & ReservationRequiredFields.Fax
            If dv.Count = 0 Then Functions.ValidateFieldString(Me.txtFirstContactFax.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " " & Me.lcbFaxLabel.LabelText, False, 50, ErrorList)

            ' A setup type that is not required still goes through the combo check.
            dv.RowFilter = "ID = " & ReservationRequiredFields.SetupType
            If dv.Count = 0 Then
                Functions.ValidateFieldComboBox(Me.cboRoomSetupType.CheckValueSelected, "Setup Type", ErrorList)
                SetSelectedField(ErrorList, "SetupTypeID")
            End If

            dv.RowFilter = "ID = " & ReservationRequiredFields.SetupCount
            If dv.Count = 0 Then
                ' A setup count that is not required may be 0 but must stay within 0 to 999999.
                Functions.ValidateFieldNumber(Me.txtSetupCount.Value, "Setup Count", 0, 999999, ErrorList)
                SetSelectedField(ErrorList, "SetupCount")
            End If

            ' The filter is cleared so the loop below sees every required-field row.
            dv.RowFilter = String.Empty

            ' For each configured required field, its presence is checked. Rows whose ID matches
            ' none of these cases are ignored.
            For Each drv As DataRowView In dv
                Select Case CType(drv("ID"), ReservationRequiredFields)
                    Case ReservationRequiredFields.EstimatedCount
                        If Me.numEstimatedCount.Value = 0 Then
                            ErrorList.Add("Estimated Event Attendance must be greater than 0.")
                            SetSelectedField(ErrorList, "EstimatedCount")
                        End If

                    Case ReservationRequiredFields.[EventCoordinator]
                        If Me.cboEventCoordinator.CheckValueSelected = 0 Then
                            ErrorList.Add(Common.Globals.Variables.TELLERASettings.EventCoordinatorTitle & " is required.")
                            SetSelectedField(ErrorList, "EventCoordID")
                        End If

                    Case ReservationRequiredFields.EventType
                        If Me.cboEventType.CheckValueSelected = 0 Then
                            ErrorList.Add("Event Type is required.")
                            SetSelectedField(ErrorList, "EventTypeID")
                        End If

                    Case ReservationRequiredFields.[PaymentType]
                        If Me.cboPaymentType.CheckValueSelected = 0 Then
                            ErrorList.Add(Common.Globals.Variables.TELLERASettings.PaymentTypeTitleSingular & " is required.")
                            SetSelectedField(ErrorList, "PayTypeID")
                        End If

                    Case ReservationRequiredFields.PONumber
                        ' Text fields on the required list are checked only when empty, with
                        ' required set to True so the standard "required" message is added.
                        If Me.txtPONumber.Text = String.Empty Then
                            Functions.ValidateFieldString(Me.txtPONumber.Text, Common.Globals.Variables.TELLERASettings.PONumberTitle, True, 100, ErrorList)
                            SetSelectedField(ErrorList, "PONumber")
                        End If

                    Case ReservationRequiredFields.[BillingReference]
                        If Me.txtBillingReference.Text = String.Empty Then
                            Functions.ValidateFieldString(Me.txtBillingReference.Text, Common.Globals.Variables.TELLERASettings.BillingReferenceTitleSingular, True, 100, ErrorList)
                            SetSelectedField(ErrorList, "BillingReference")
                        End If

                    Case ReservationRequiredFields.[PricingPlan]
                        If Me.cboRatePlan.CheckValueSelected = 0 Then
                            ErrorList.Add("Pricing Plan is required.")
                            SetSelectedField(ErrorList, "RatePlanID")
                        End If

                    Case ReservationRequiredFields.[ReservationSource]
                        If Me.cboReservationSource.CheckValueSelected = 0 Then
                            ErrorList.Add("Reservation Source is required.")
                            SetSelectedField(ErrorList, "ReservationSourceID")
                        End If

                    Case ReservationRequiredFields.[SalesCategory]
                        If Me.cboSalesCategory.CheckValueSelected = 0 Then
                            ErrorList.Add(Common.Globals.Variables.TELLERASettings.SalesCategoryTitleSingular & " is required.")
                            SetSelectedField(ErrorList, "SalesCategoryID")
                        End If

                    Case ReservationRequiredFields.SalesPerson
                        If Me.cboSalesPerson.CheckValueSelected = 0 Then
                            ErrorList.Add(Common.Globals.Variables.TELLERASettings.SalespersonTitle & " is required.")
                            SetSelectedField(ErrorList, "SalesRepID")
                        End If

                    Case ReservationRequiredFields.SetupCount
                        ' Values above 999999 go through the range check with a minimum of 1, and
                        ' 0 gets an explicit error. For example, 1500000 fails the range check, 0
                        ' adds "must be greater than 0", and 25 passes.
                        If Me.txtSetupCount.Value > 999999 Then
                            Functions.ValidateFieldNumber(Me.txtSetupCount.Value, "Setup Count", 1, 999999, ErrorList)
                        ElseIf Me.txtSetupCount.Value = 0 Then
                            ErrorList.Add("Setup Count must be greater than 0.")
                            SetSelectedField(ErrorList, "SetupCount")
                        End If

                    Case ReservationRequiredFields.SetupType
                        ' When the combo holds anything other than Constants.EMSIDNothing, 0 or
                        ' -10 counts as no setup type. EMSIDNothing itself is handed to the
                        ' standard combo check.
                        If Me.cboRoomSetupType.CheckValueSelected <> Constants.EMSIDNothing Then
                            If Me.cboRoomSetupType.CheckValueSelected = 0 OrElse _
                               Me.cboRoomSetupType.CheckValueSelected = -10 Then
                                ErrorList.Add("Setup Type is required.")
                                SetSelectedField(ErrorList, "SetupTypeID")
                            End If
                        Else
                            Functions.ValidateFieldComboBox(Me.cboRoomSetupType.CheckValueSelected, "Setup Type", ErrorList)
                        End If

                    Case ReservationRequiredFields.Phone
                        Functions.ValidateFieldString(Me.txtFirstContactPhone.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " " & Me.lcbPhoneLabel.LabelText, True, 50, ErrorList)
                        SetSelectedField(ErrorList, "Phone")

                    Case ReservationRequiredFields.EmailAddress
                        Functions.ValidateFieldString(Me.txtFirstContactEmail.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " Email Address", True, 75, ErrorList)
                        SetSelectedField(ErrorList, "EmailAddress")

                    Case ReservationRequiredFields.Fax
                        Functions.ValidateFieldString(Me.txtFirstContactFax.Text, Common.Globals.Variables.TELLERASettings.FirstContactTitle & " " & Me.lcbFaxLabel.LabelText, True, 50, ErrorList)
                        SetSelectedField(ErrorList, "Fax")

                    Case ReservationRequiredFields.OwnerID
                        ' The owner requirement is met by intWebUserID, not by a control on the
                        ' form. 0 means none has been set.
                        If Me.intWebUserID = 0 Then
                            ErrorList.Add("Everyday User is required.")
                            SetSelectedField(ErrorList, "WebUserID")
                        End If

                    Case ReservationRequiredFields.URL
                        If Me.txtURL.Text = String.Empty Then
                            Functions.ValidateFieldString(Me.txtURL.Text, "URL", True, 255, ErrorList)
                            SetSelectedField(ErrorList, "URL")
                        End If

                End Select

            Next

            ' The filter runs on a copy of the table, so dvwUDFs and its own filter stay
            ' untouched. A row fails when it is marked Required, is not hidden, and its
            ' ActualValue is null or an empty string. Any number of failures produces a single
            ' message.
            Dim dvwRequiredUDFs As New DataView(dvwUDFs.Table.Copy)
            dvwRequiredUDFs.RowFilter = "RequiredType = " & UserFieldRequired.Required & " AND (ActualValue Is Null OR ActualValue = '') AND Hidden = 0"
            If dvwRequiredUDFs.Count > 0 Then
                ErrorList.Add("One or more User Defined Fields are required.")
                SetSelectedField(ErrorList, "UDFs")
            End If

            ' Problems from the earlier passes stop validation here, so the billing reference and
            ' PO number checks run only on otherwise valid input.
            If ErrorList.ErrorsExist Then
                ErrorList.Show()
                Return False

            Else
                Dim blnContinue As Boolean = True
                Dim blnBillingRef As Boolean = True

                ' Both checks use intGroupID, so each is judged against the reservation's group.
                ' They may add errors or warnings and set ErrorType.
                Functions.ValidateBillingReference(Me.txtBillingReference.Text, intGroupID, ErrorList)
                SetSelectedField(ErrorList, "BillingReference")

                Functions.ValidatePONumber(Me.txtPONumber.Text, intGroupID, ErrorList)
                SetSelectedField(ErrorList, "PONumber")

                If ErrorList.ErrorsExist Then
                    ErrorList.Show()

                    ' ErrorType 0 always blocks, and type 1 blocks unless IgnoreWarnings is set.
                    ' For example, a type 1 warning with IgnoreWarnings True is still shown, but
                    ' the method returns True.
                    If ErrorList.ErrorType = 0 Or (ErrorList.ErrorType = 1 AndAlso Not ErrorList.IgnoreWarnings) Then
                        blnContinue = False
                        blnBillingRef = False
                    End If

                End If

                ErrorList = Nothing
                dr = Nothing

                ' Both flags are set together, so the result is True exactly when blnContinue
                ' stays True. IIf returns an Object that is converted to Boolean here.
                Return IIf(blnContinue, blnBillingRef, False)

            End If

        Catch ex As Exception
            ' After any exception is handled, control reaches the final Return with blnReturn
            ' never assigned, so the method returns False.
            Functions.ErrorHandler(ex)

        End Try

        Return blnReturn

    End Function

#End Region

End Class
