' Builds the SQL definition of one browse field from its type code. SetField switches on intField,
' and nearly every branch passes an overload of SetVariables a level constant, a caption, a
' display expression, a filter expression, a data type, a default operator and some trailing
' flags; the BFGroup branch assigns those members one by one instead. Many branches also read the
' shared Filter object or test the runtime subclass of Me, and the room description and room code
' branches write Filter.FilterBySpecificRoom back. Every expression names fixed table aliases, so
' whatever query later embeds these strings must join those aliases under exactly those names.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants.BrowseFieldType
Imports BrowseOperator = TELLERA.Common.Constants.BrowseOperator

Partial Public MustInherit Class BrowseField

#Region " Fields "

    ''' <summary>
    ''' SetField maps intField to its record level, caption, display expression, filter expression,
    ''' data type and default operator. The Select Case has no Case Else, so an intField value with
    ''' no case leaves every member as it was. Captions and several SQL fragments read
    ''' Variables.TELLERASettings and Variables.TELLERAUser while this runs, and the result is a fixed
    ''' string. A setting changed later reaches this field only when SetField runs again.
    ''' </summary>
    Private Sub SetField()
        ' A few Case lines write the member as BrowseFieldType.X, and the rest use the bare names
        ' that the Imports of TELLERA.Common.Constants.BrowseFieldType brings into scope; both
        ' forms name the same enum members. Two Case lines list two members each: the invoice
        ' number pair and the campus day names with OccurFilter. Each member of such a pair gets
        ' the same caption, level and SQL, so changing that branch changes both fields at once.
        Select Case intField

            ' The display and filter expressions are the same column here, so what a row shows is
            ' exactly what a filter compares. Later cases split the two when the shown text
            ' differs from the stored key the filter must use, such as a lookup description
            ' against its ID, or a decoded label against a numeric code.
            Case BrowseFieldType.ReservationID
                ' ID fields are Numeric with EqualTo. Most free-text fields below default to
                ' Contains, and lookups to List with EqualTo.
                SetVariables(strReservation, "Reservation ID", "tblReservation.ID", "tblReservation.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            Case ReservationSource
                ' Source codes 0, 1 and 3 to 9 have labels here. Code 2 and any unlisted value
                ' fall to ELSE and show an empty string. Filtering compares the raw
                ' ReservationSource number, so a new source needs a new WHEN to be readable.
                SetVariables(strReservation, "TELLERA Reservation Source", _
                                            "CASE tblReservation.ReservationSource WHEN 0 THEN 'TELLERA Web Client' WHEN 1 THEN 'TELLERA Client' WHEN 3 THEN 'Virtual TELLERA' WHEN 4 THEN 'TELLERA for Outlook' WHEN 5 THEN 'TELLERA Campus' " & _
                                            "WHEN 6 THEN 'TELLERA Kiosk' WHEN 7 THEN 'Reservation Import Utility' WHEN 8 THEN 'Academic Import Utility' WHEN 9 THEN 'TELLERA Room Sign' ELSE '' END", "tblReservation.ReservationSource", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' If the query reaches tblContact through an outer join and finds no contact row,
            ' tblContact.ID is NULL rather than 0. NULL = 0 is not true, so the ELSE branch
            ' returns tblContact.Contact, which is NULL as well, and the typed-in TempContact is
            ' not shown. Only a joined contact row whose ID is exactly 0 switches to TempContact.
            Case ReservationFirstContact
                ' A contact ID of 0 means the typed-in TempContact is shown and searched instead
                ' of the linked contact's name. The same CASE is the filter, so Contains searches
                ' both kinds.
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle, _
                                "CASE WHEN tblContact.ID = 0 THEN tblReservation.TempContact ELSE tblContact.Contact END", _
                                  "CASE WHEN tblContact.ID = 0 THEN tblReservation.TempContact ELSE tblContact.Contact END", FieldDataType.Text, BrowseOperator.Contains)
            ' The caption is SecondContactTitle as it stood when SetField ran. The NULL reasoning
            ' of the first contact applies here too: a missing tblAltContact row makes the ID
            ' NULL, the test fails, and the field shows NULL instead of AltTempContact.
            Case ReservationSecondContact
                ' Second contact follows the same rule as the first: tblAltContact.ID 0 switches
                ' to AltTempContact.
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle, _
                                "CASE WHEN tblAltContact.ID = 0 THEN tblReservation.AltTempContact ELSE tblAltContact.Contact END", _
                                  "CASE WHEN tblAltContact.ID = 0 THEN tblReservation.AltTempContact ELSE tblAltContact.Contact END", FieldDataType.Text, BrowseOperator.Contains)

            ' Phone fields show and filter on the same column, so no conversion happens between
            ' what is displayed and what is compared. The caption puts FirstContactTitle in front,
            ' so with a title of 'Contact' it reads 'Contact Phone 1', although the column itself
            ' is named Phone.
            Case ReservationPhone
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Phone 1", "tblReservation.Phone", "tblReservation.Phone", FieldDataType.Text, BrowseOperator.Contains)
            ' The stored column is Fax, but the caption calls it Phone 2, matching the Phone 1
            ' naming of the previous case. The second-contact AltFax case further down uses the
            ' same Phone 2 naming, so a caption change here should be made there as well.
            Case ReservationFax
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Phone 2", "tblReservation.Fax", "tblReservation.Fax", FieldDataType.Text, BrowseOperator.Contains)

            ' The two label fields hold text stored beside each phone number on tblReservation.
            ' They are plain Text with Contains and carry the same FirstContactTitle prefix as the
            ' numbers they sit next to, for example 'Contact Phone 1 Label'.
            Case PhoneLabel
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Phone 1 Label", "tblReservation.PhoneLabel", "tblReservation.PhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
            Case FaxLabel
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Phone 2 Label", "tblReservation.FaxLabel", "tblReservation.FaxLabel", FieldDataType.Text, BrowseOperator.Contains)

            ' This is the reservation-level event name read from tblReservation. The booking-level
            ' BFEventName case reads tblBooking.EventName and is captioned 'Booking Event Name',
            ' so the two captions stay distinct when both are present in one list of fields.
            Case ReservationEventName
                SetVariables(strReservation, "Reservation Event Name", "tblReservation.EventName", "tblReservation.EventName", FieldDataType.Text, BrowseOperator.Contains)
            ' A NULL VIPEvent fails the = 0 test and falls to ELSE, so it displays 'Yes'; only a
            ' stored 0 displays blank. The trailing True after EqualTo is passed here as it is on
            ' the other List fields in this method.
            Case ReservationVIPEvent
                ' A flag of 0 displays as NULL, which shows blank, while the filter compares the
                ' raw column. The other 'Yes' flag fields below follow the same pattern.
                SetVariables(strReservation, "VIP Event", "CASE WHEN tblReservation.VIPEvent = 0 THEN NULL ELSE 'Yes' END", "tblReservation.VIPEvent", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' LEN ignores trailing spaces, so a ConferenceCode made only of spaces has length 0
            ' and is handled like NULL or empty text: it displays blank and its filter value is 0.
            ' Any code with a visible character displays 'Yes' and filters as 1.
            Case ConferenceCall
                ' NULL and empty ConferenceCode both count as no conference, through
                ' LEN(ISNULL(..., '')). The filter is the matching 0 or 1.
                SetVariables(strReservation, "Skype Meeting", "CASE WHEN LEN(ISNULL(tblReservation.ConferenceCode, '')) = 0 THEN NULL ELSE 'Yes' END", _
                                                         "CASE WHEN LEN(ISNULL(tblReservation.ConferenceCode, '')) = 0 THEN 0 ELSE 1 END", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Video Conference follows the VIP Event pattern. Because the filter is the raw
            ' column, a stored value other than 0 or 1 still displays 'Yes' but compares as that
            ' stored value rather than as 1, and a NULL displays 'Yes' as well.
            Case ReservationVideoConference
                SetVariables(strReservation, "Video Conference", "CASE WHEN tblReservation.VideoConference = 0 THEN NULL ELSE 'Yes' END", "tblReservation.VideoConference", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Same zero-or-'Yes' display on tblReservation.BillAtCompletion; the filter compares
            ' the stored flag itself, not the text 'Yes'.
            Case ReservationBillAtCompletion
                SetVariables(strReservation, "Bill At Completion", "CASE WHEN tblReservation.BillAtCompletion = 0 THEN NULL ELSE 'Yes' END", "tblReservation.BillAtCompletion", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Lookup fields display the joined description and filter on the joined table's ID, so
            ' the query must join tblEventTypeReservation for both parts to resolve. The
            ' booking-level Event Type case uses a separate tblEventTypeBooking alias, so the two
            ' event types never collide in one query.
            Case ReservationEventType
                SetVariables(strReservation, "Reservation Event Type", "tblEventTypeReservation.Description", "tblEventTypeReservation.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case EventCoordinator
                ' The caption comes from settings, so it follows the configured title.
                SetVariables(strReservation, Variables.TELLERASettings.EventCoordinatorTitle, "tblEventCoordinator.UserName", "tblEventCoordinator.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Displays the salesperson's UserName but filters on tblSalesperson.ID, so two
            ' salespeople who happen to share a user name still compare as different values. The
            ' caption is SalespersonTitle from settings, read when SetField runs.
            Case Salesperson
                SetVariables(strReservation, Variables.TELLERASettings.SalespersonTitle, "tblSalesperson.UserName", "tblSalesperson.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The reservation-level payment type filters on the lookup's own ID. The group-level
            ' GroupPaymentType case shows the same tblPaymentType.Description but filters on the
            ' foreign key tblGroup.PayTypeID instead.
            Case PaymentType
                SetVariables(strReservation, Variables.TELLERASettings.PaymentTypeTitleSingular, "tblPaymentType.Description", "tblPaymentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The key passed as the filter for tblWebTemplate is its TemplateID column, not an ID
            ' column as in the other lookups here; a query offering this field must join
            ' tblWebTemplate so both names resolve.
            Case ReservationEverydayProcessTemplate
                SetVariables(strReservation, "Everyday User Process Template", "tblWebTemplate.Description", "tblWebTemplate.TemplateID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BFGroupType

                ' With no Filter, the level follows the concrete subclass, so a BrowseFieldGroup
                ' instance is at group level. With a Filter, Filter.BrowseMode decides instead,
                ' whatever the subclass. The address, phone and other group cases below follow the
                ' same rule.
                If Filter Is Nothing Then
                    ' TypeOf ... Is tests the runtime class of Me, so any class derived from
                    ' BrowseFieldGroup also takes the group-level branch, and the caption stays
                    ' the same in both branches.
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, Variables.TELLERASettings.GroupTitleSingular & " Type", "tblGroupType.Description", "tblGroupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Type", "tblGroupType.Description", "tblGroupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                    End If
                Else
                    ' Only BrowseMode.Group selects the group level. Every other browse mode, not
                    ' just reservation mode, falls to the reservation-level branch, which carries
                    ' the same caption and columns.
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, Variables.TELLERASettings.GroupTitleSingular & " Type", "tblGroupType.Description", "tblGroupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Type", "tblGroupType.Description", "tblGroupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                    End If
                End If

            Case BillingReference
                ' When billing reference validation is not used the field is free text with
                ' Contains. Otherwise it is a Search field matched with EqualTo.
                If Variables.TELLERASettings.BillingReferenceValidation = Common.Constants.Validation.NotUsed Then
                    ' Both branches share the caption and both columns; only the data type and
                    ' operator change with the validation setting. The filter therefore reads
                    ' tblReservation.BillingReference either way, and only the kind of input and
                    ' the default comparison differ.
                    SetVariables(strReservation, Variables.TELLERASettings.BillingReferenceTitleSingular, "tblReservation.BillingReference", "tblReservation.BillingReference", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strReservation, Variables.TELLERASettings.BillingReferenceTitleSingular, "tblReservation.BillingReference", "tblReservation.BillingReference", FieldDataType.Search, BrowseOperator.EqualTo)
                End If
            ' The description and notes come from tblReservationBillingReference, so a query
            ' offering them must join that alias. They stay Text with Contains whatever the
            ' BillingReferenceValidation setting is, unlike the billing reference itself.
            Case ReservationBillingReferenceDescription
                SetVariables(strReservation, Variables.TELLERASettings.BillingReferenceTitleSingular & " Description", "tblReservationBillingReference.Description", "tblReservationBillingReference.Description", FieldDataType.Text, BrowseOperator.Contains)
            ' Notes read the same tblReservationBillingReference alias as the description above
            ' and carry the same settings-based caption prefix, followed by ' Notes'.
            Case ReservationBillingReferenceNotes
                SetVariables(strReservation, Variables.TELLERASettings.BillingReferenceTitleSingular & " Notes", "tblReservationBillingReference.Notes", "tblReservationBillingReference.Notes", FieldDataType.Text, BrowseOperator.Contains)

            Case PONumber
                ' PO number switches between free text and Search on its own validation setting,
                ' the same way billing reference does.
                If Variables.TELLERASettings.PONumberValidation = Common.Constants.Validation.NotUsed Then
                    ' As with billing reference, the caption comes from PONumberTitle and the
                    ' column is tblReservation.PONumber in both branches; only Text with Contains
                    ' against Search with EqualTo changes.
                    SetVariables(strReservation, Variables.TELLERASettings.PONumberTitle, "tblReservation.PONumber", "tblReservation.PONumber", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strReservation, Variables.TELLERASettings.PONumberTitle, "tblReservation.PONumber", "tblReservation.PONumber", FieldDataType.Search, BrowseOperator.EqualTo)
                End If
            ' PO number description and notes read tblReservationPONumber, another alias the query
            ' must join. They stay Text with Contains regardless of PONumberValidation, mirroring
            ' the billing reference description and notes.
            Case ReservationPONumberDescription
                SetVariables(strReservation, Variables.TELLERASettings.PONumberTitle & " Description", "tblReservationPONumber.Description", "tblReservationPONumber.Description", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationPONumberNotes
                SetVariables(strReservation, Variables.TELLERASettings.PONumberTitle & " Notes", "tblReservationPONumber.Notes", "tblReservationPONumber.Notes", FieldDataType.Text, BrowseOperator.Contains)

            ' The reservation-level pricing plan filters on tblRatePlan.ID. GroupPricingPlan shows
            ' the same tblRatePlan.Description but filters on tblGroup.RatePlanID, so the two
            ' fields compare different columns even when they point at the same plan.
            Case PricingPlan
                SetVariables(strReservation, "Pricing Plan", "tblRatePlan.Description", "tblRatePlan.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' This is distinct from ReservationSource near the top: it reads the
            ' tblReservationSource lookup table and filters by that table's ID, while
            ' ReservationSource decodes a number stored on the reservation row itself with a fixed
            ' CASE.
            Case Source
                SetVariables(strReservation, "Source", "tblReservationSource.Description", "tblReservationSource.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The caption is SalesCategoryTitleSingular from settings. The group-level
            ' GroupSalesCategory case shows the same description but filters on
            ' tblGroup.SalesCategoryID rather than tblSalesCategory.ID.
            Case SalesCategory
                SetVariables(strReservation, Variables.TELLERASettings.SalesCategoryTitleSingular, "tblSalesCategory.Description", "tblSalesCategory.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The reservation URL is free text on tblReservation; the room, building and group URL
            ' cases read their own tables' URL columns under their own captions.
            Case WebURL
                SetVariables(strReservation, "URL", "tblReservation.URL", "tblReservation.URL", FieldDataType.Text, BrowseOperator.Contains)
            ' Calendar style is a plain lookup: the tblCalendarStyle description is displayed and
            ' tblCalendarStyle.ID is what a filter compares.
            Case CalendarStyleID
                SetVariables(strReservation, "Calendar Style", "tblCalendarStyle.Description", "tblCalendarStyle.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The filter expression is the length itself, not a 0 or 1. An EqualTo value of 0
            ' selects reservations with no PAMID, while a reservation with a PAMID compares as the
            ' number of characters in it, so a value of 1 matches only one-character IDs.
            Case MeetingInvitation
                ' An empty or NULL PAMID displays as blank, and any value displays as 'Yes'.
                SetVariables(strReservation, "Meeting Invitation", "CASE WHEN LEN(ISNULL(tblReservation.PAMID, '')) = 0 THEN NULL ELSE 'Yes' END", "LEN(ISNULL(tblReservation.PAMID, ''))", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The three booleans False, True, True after EqualTo are the ones the other Date,
            ' DateTime and Time fields in this method pass, so a new date or time field should
            ' copy this trio.
            Case FirstBooking
                ' Correlated subquery over the reservation's bookings, so a reservation with no
                ' bookings shows NULL. It compares date only, because dbo.DateOnly is applied
                ' before MIN.
                SetVariables(strReservation, "First Booking Date", "(SELECT MIN(dbo.DateOnly(tblBooking.TimeBookingStart)) FROM dbo.tblBooking WHERE ReservationID = dbo.tblReservation.ID)", "(SELECT MIN(dbo.DateOnly(tblBooking.TimeBookingStart)) FROM dbo.tblBooking WHERE ReservationID = dbo.tblReservation.ID)", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case LastBooking
                ' The MAX counterpart of First Booking Date, with the same NULL result when there
                ' are no bookings.
                SetVariables(strReservation, "Last Booking Date", "(SELECT MAX(dbo.DateOnly(tblBooking.TimeBookingStart)) FROM dbo.tblBooking WHERE ReservationID = dbo.tblReservation.ID)", "(SELECT MAX(dbo.DateOnly(tblBooking.TimeBookingStart)) FROM dbo.tblBooking WHERE ReservationID = dbo.tblReservation.ID)", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            ' Date Added is typed DateTime, so its value keeps the time of day. First Booking Date
            ' above passes its value through dbo.DateOnly before typing it as Date, so the two
            ' date kinds are not interchangeable in a filter.
            Case ReservationDateAdded
                SetVariables(strReservation, "Date Added", "tblReservation.DateAdded", "tblReservation.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            ' The audit columns split the same way throughout this method: Added By and Changed By
            ' are Text with Contains, while Date Added and Date Changed are DateTime. The booking,
            ' service order, group, contact, campus and attachment audit fields repeat this split
            ' on their own tables.
            Case ReservationAddedBy
                SetVariables(strReservation, "Added By", "tblReservation.AddedBy", "tblReservation.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationDateChanged
                SetVariables(strReservation, "Date Changed", "tblReservation.DateChanged", "tblReservation.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationChangedBy
                SetVariables(strReservation, "Changed By", "tblReservation.ChangedBy", "tblReservation.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            ' Estimated and actual attendance are single tblReservation columns here. The Total
            ' Reservation attendance aggregates further down sum these same columns, tagging each
            ' with the reservation ID so that repeated rows are counted once.
            Case EstimatedCount
                SetVariables(strReservation, "Estimated Event Attendance", "tblReservation.EstimatedCount", "tblReservation.EstimatedCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case ActualCount
                SetVariables(strReservation, "Actual Event Attendance", "tblReservation.ActualCount", "tblReservation.ActualCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Reservation status reads tblStatusReservation; booking status uses a separate
            ' tblStatusBooking alias, so both statuses can appear side by side in one query.
            Case ReservationStatus
                SetVariables(strReservation, "Reservation Status", "tblStatusReservation.Description", "tblStatusReservation.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            Case BillTo
                ' BillTo is at transaction level for a BrowseFieldBilling instance with no Filter,
                ' or for reservation browse mode with a Filter. At that level a tblGroup.ID of 0
                ' falls back to tblReservationGroup.GroupName. Otherwise it is a reservation-level
                ' plain tblGroup.GroupName.
                If Filter Is Nothing Then
                    ' As with BrowseFieldGroup above, the TypeOf test also matches any class
                    ' derived from BrowseFieldBilling, so such a subclass gets the transaction
                    ' level and the CASE expression.
                    If TypeOf Me Is BrowseFieldBilling Then
                        SetVariables(strTransaction, Variables.TELLERASettings.GroupTitleSingular, "CASE tblGroup.ID WHEN 0 THEN tblReservationGroup.GroupName ELSE tblGroup.GroupName END", _
                                        "CASE tblGroup.ID WHEN 0 THEN tblReservationGroup.GroupName ELSE tblGroup.GroupName END", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular, "tblGroup.GroupName", "tblGroup.GroupName", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    ' BillTo reverses the usual test: Reservation mode, not Group mode, selects
                    ' the transaction-level form with the CASE. Group mode or any other browse
                    ' mode falls to the plain reservation-level tblGroup.GroupName with Contains.
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Reservation Then
                        SetVariables(strTransaction, Variables.TELLERASettings.GroupTitleSingular, "CASE tblGroup.ID WHEN 0 THEN tblReservationGroup.GroupName ELSE tblGroup.GroupName END", _
                                        "CASE tblGroup.ID WHEN 0 THEN tblReservationGroup.GroupName ELSE tblGroup.GroupName END", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular, "tblGroup.GroupName", "tblGroup.GroupName", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If

            ' BFGroup fills its members directly instead of calling SetVariables, because its data
            ' type depends on AutoFillGroupFields: List when auto-fill is on, Search otherwise.
            ' Only strLevel, strFieldName, strTableField, strTableFieldFilter, blnList,
            ' intFieldDataType and intOperator are assigned here.
            Case BFGroup
                ' This nested test only picks strLevel. The caption, expressions, list flag, data
                ' type and operator are assigned after it, and of those only the expressions and
                ' the data type vary with Filter or settings.
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        strLevel = strGroup
                    Else
                        strLevel = strReservation
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        strLevel = strGroup
                    Else
                        strLevel = strReservation
                    End If
                End If
                strFieldName = Variables.TELLERASettings.GroupTitleSingular
                ' In reservation mode a row whose tblGroup.ID is 0 shows tblReservationGroup's
                ' name, and filtering switches to tblReservationGroup.ID. This needs Filter to be
                ' non-null. With no Filter the tblGroup columns are used.
                If Not Filter Is Nothing AndAlso Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Reservation Then
                    ' A reservation-mode query must join tblReservationGroup as well as tblGroup
                    ' for this display expression and the tblReservationGroup.ID filter to
                    ' resolve.
                    strTableField = "CASE tblGroup.ID WHEN 0 THEN tblReservationGroup.GroupName ELSE tblGroup.GroupName END"
                    strTableFieldFilter = "tblReservationGroup.ID"
                Else
                    ' tblGroup.ID is the filter in group mode and whenever Filter is Nothing, even
                    ' for an instance that is not a BrowseFieldGroup and so sits at reservation
                    ' level.
                    strTableField = "tblGroup.GroupName"
                    strTableFieldFilter = "tblGroup.ID"
                End If
                ' blnList is set to True even when the data type becomes Search, which matches the
                ' trailing True passed by the Search branch of BillToGroup further down.
                blnList = True
                If Variables.TELLERASettings.AutoFillGroupFields Then
                    intFieldDataType = FieldDataType.List
                Else
                    intFieldDataType = FieldDataType.Search
                End If
                intOperator = BrowseOperator.EqualTo

            ' The everyday user fields read the sWebUser alias, so the query must join it for the
            ' reservation. The group-level GroupWebUser case reads a separately named GroupWebUser
            ' alias, so both user links can be joined in one query.
            Case ReservationEverydayUser
                SetVariables(strReservation, "Everyday User", "sWebUser.UserName", "sWebUser.UserName", FieldDataType.Text, BrowseOperator.Contains)

            ' Email address of the same sWebUser row, free text with Contains; it shares the alias
            ' and level of Everyday User above.
            Case ReservationEverydayUserEmailAddress
                SetVariables(strReservation, "Everyday User Email Address", "sWebUser.EmailAddress", "sWebUser.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)

            Case BookingID
                ' ID fields pass True, True where plain counts pass True, False. Keep that pattern
                ' when adding ID or count fields.
                SetVariables(strBooking, "Booking ID", "tblBooking.ID", "tblBooking.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)

            Case BookingDate
                ' blnBookingDateEnd switches both the caption and the filter column, while the
                ' display expression stays the same.
                If blnBookingDateEnd Then
                    SetVariables(strBooking, "Booking End Date", "dbo.DateOnly(tblBooking.TimeBookingStart)", "tblBooking.TimeBookingEnd", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                Else
                    SetVariables(strBooking, "Booking Date", "dbo.DateOnly(tblBooking.TimeBookingStart)", "tblBooking.TimeBookingStart", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                End If
            ' This case shows dbo.DateOnly of TimeBookingEnd and filters on the full
            ' TimeBookingEnd, so both the shown value and the compared value come from the end of
            ' the booking.
            Case BookingEnds
                SetVariables(strBooking, "Booking End Date", "dbo.DateOnly(tblBooking.TimeBookingEnd)", "tblBooking.TimeBookingEnd", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)

            Case RoomDescription
                ' With a booking filter that includes combo room components, this sets
                ' Filter.FilterBySpecificRoom as a side effect and filters on
                ' tblRoomDef.AssociatedRoomID instead of tblRoom.ID. Just building this field
                ' therefore changes the shared Filter.
                If Not Filter Is Nothing AndAlso Filter.FilterType = Common.Constants.BrowseMode.[Reservation] AndAlso Filter.IncludeComboRoomComponents Then
                    Filter.FilterBySpecificRoom = True
                    ' RoomType 3, labelled 'Override Description' in the Room Classification case,
                    ' shows the booking's TempRoomDescription instead of the room's own
                    ' description.
                    SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Description", _
                               "CASE tblRoom.RoomType WHEN 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Description END", _
                              "tblRoomDef.AssociatedRoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                Else
                    ' When Filter is Nothing, its type is not Reservation, or combo components are
                    ' not included, this branch filters on tblRoom.ID, the booked room itself, and
                    ' leaves Filter.FilterBySpecificRoom as it was.
                    SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Description", _
                               "CASE tblRoom.RoomType WHEN 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Description END", _
                              "tblRoom.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                End If
            Case RoomCode
                ' Same combo-component handling as Room Description, including the side effect on
                ' Filter.FilterBySpecificRoom.
                If Not Filter Is Nothing AndAlso Filter.FilterType = Common.Constants.BrowseMode.[Reservation] AndAlso Filter.IncludeComboRoomComponents Then
                    Filter.FilterBySpecificRoom = True
                    ' For RoomType 3 the code column also shows TempRoomDescription, so override
                    ' rows show the same text in the description and code columns.
                    SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Code", _
                             "CASE tblRoom.RoomType WHEN 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Room END", "tblRoomDef.AssociatedRoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                Else
                    ' The non-combo branch of Room Code filters on tblRoom.ID exactly as Room
                    ' Description does, so the two fields compare the same key and differ only in
                    ' the text they show.
                    SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Code", _
                             "CASE tblRoom.RoomType WHEN 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Room END", "tblRoom.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                End If
            ' Room account is a plain lookup reached through tblRoomAccount; the caption puts the
            ' configured room title in front of ' Account'.
            Case BookingRoomAccount
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Account", "tblRoomAccount.Description", "tblRoomAccount.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Filters by tblFeature.ID, so the query must join the room's features under the
            ' tblFeature alias for both the description and the key to resolve.
            Case BookingRoomFeature
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Feature", "tblFeature.Description", "tblFeature.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case RoomClassification
                strLevel = strBooking
                ' RoomType codes 1, 2 and 3 are labelled here. Any other value gives NULL because
                ' the CASE has no ELSE.
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Classification", "CASE tblRoom.RoomType WHEN 1 THEN 'Standard' WHEN 2" & _
                                                                                                      " THEN 'Combo' WHEN 3 THEN 'Override Description' END", _
                                                                                                      "tblRoom.RoomType", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' This is the room's default setup type, read through tblRoomDefaultSetupType. The
            ' booking's own setup type is the separate Setup Type case, which uses tblSetupType.
            Case RoomDefaultSetupType
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Default Setup Type", "tblRoomDefaultSetupType.Description", "tblRoomDefaultSetupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Setup and teardown hours are numeric tblRoom columns with the count-style flags
            ' True, False, and display and filter read the same column.
            Case RoomSetupHours
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Setup Hours", "tblRoom.SetupHours", "tblRoom.SetupHours", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case RoomTeardownHours
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Teardown Hours", "tblRoom.TeardownHours", "tblRoom.TeardownHours", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Notes, phone, URL, HVAC zone and external reference are plain tblRoom text columns
            ' with Contains, each captioned with the room title in front.
            Case RoomNotes
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Notes", "tblRoom.Notes", "tblRoom.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case RoomPhone
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Phone", "tblRoom.Phone", "tblRoom.Phone", FieldDataType.Text, BrowseOperator.Contains)
            Case RoomURL
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " URL", "tblRoom.URL", "tblRoom.URL", FieldDataType.Text, BrowseOperator.Contains)
            Case RoomHVACZone
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " HVAC Zone", "tblRoom.HVACZone", "tblRoom.HVACZone", FieldDataType.Text, BrowseOperator.Contains)
            Case RoomExternalReference
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " External Reference", "tblRoom.ExternalReference", "tblRoom.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
            ' Room size is numeric with count-style flags. The same tblRoom.RoomSize column is the
            ' third argument of dbo.ComputeRoomCost in Total Room Cost, so the two fields read one
            ' value.
            Case RoomSize
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Size", "tblRoom.RoomSize", "tblRoom.RoomSize", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Book sequence reads tblRoom.SeqNo under the caption '<room title> Book Sequence'.
            Case RoomBookSequence
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Book Sequence", "tblRoom.SeqNo", "tblRoom.SeqNo", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case RoomNumberOfCards
                ' The caption has the room title twice, for example 'Room No. Room Cards'.
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " No. " & Variables.TELLERASettings.RoomTitleSingular & " Cards", "tblRoom.RoomCards", "tblRoom.RoomCards", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Room flags use the zero-or-'Yes' display and filter on the raw column. A NULL flag
            ' fails the = 0 test and shows 'Yes', as for the reservation flags.
            Case RoomAcademic
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Academic", "CASE WHEN tblRoom.Academic = 0 THEN NULL ELSE 'Yes' END", "tblRoom.Academic", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case RoomDisplayToEverydayUsers
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Display to Everyday Users", "CASE WHEN tblRoom.DisplayOnWeb = 0 THEN NULL ELSE 'Yes' END", "tblRoom.DisplayOnWeb", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The caption joins two settings with ' Hide ' between them, for example 'Room Hide
            ' Group' when the room and group titles are 'Room' and 'Group'.
            Case RoomHideGroup
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Hide " & Variables.TELLERASettings.GroupTitleSingular, "CASE WHEN tblRoom.HideGroup = 0 THEN NULL ELSE 'Yes' END", "tblRoom.HideGroup", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case RoomActive
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Active", "CASE WHEN tblRoom.Active = 0 THEN NULL ELSE 'Yes' END", "tblRoom.Active", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' Room Type here reads tblRoomType. The campus Room Type cases read tblCategoryGroup
            ' through the room's GroupingID instead, so the two fields can show different
            ' descriptions for the same room.
            Case RoomType
                SetVariables(strBooking, Variables.TELLERASettings.RoomTitleSingular & " Type", "tblRoomType.Description", "tblRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The building lookup shows tblBuilding.Description and filters on tblBuilding.ID,
            ' with the caption taken from BuildingTitleSingular.
            Case Building
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular, "tblBuilding.Description", "tblBuilding.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Shows the building code but filters on tblBuilding.ID, the same key as the Building
            ' case, so a filter on either field selects the same rows for one building.
            Case BuildingCode
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " Code", "tblBuilding.BuildingCode", "tblBuilding.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BuildingNotes
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " Notes", "tblBuilding.Notes", "tblBuilding.Notes", FieldDataType.Text, BrowseOperator.Contains)
            ' Same zero-or-'Yes' flag display as the room flags, on
            ' tblBuilding.PrintNotesOnConfirmation.
            Case BuildingPrintNotesOnConfirmation
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " Print Notes On Confirmation", "CASE WHEN tblBuilding.PrintNotesOnConfirmation = 0 THEN NULL ELSE 'Yes' END", "tblBuilding.PrintNotesOnConfirmation", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BuildingURL
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " URL", "tblBuilding.URL", "tblBuilding.URL", FieldDataType.Text, BrowseOperator.Contains)
            Case BuildingExternalReference
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " External Reference", "tblBuilding.ExternalReference", "tblBuilding.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
            ' Time zone filters on zstblTimeZone.TimeZoneID. TimeZoneAbbreviation further down
            ' reads the same zstblTimeZone alias with an empty filter expression.
            Case BuildingTimeZone
                SetVariables(strBooking, Variables.TELLERASettings.BuildingTitleSingular & " Time Zone", "zstblTimeZone.TimeZone", "zstblTimeZone.TimeZoneID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Booking-level View reads tblView. The campus View requirement reads tblBookView rows
            ' with ViewType 0 instead, so the two are separate lookups.
            Case View
                SetVariables(strBooking, "View", "tblView.Description", "tblView.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The Area caption comes from AreaTitleSingular. The campus area requirement reads
            ' tblBookView rows with ViewType 1 rather than tblArea.
            Case Area
                SetVariables(strBooking, Variables.TELLERASettings.AreaTitleSingular, "tblArea.Description", "tblArea.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Floor is a plain lookup on tblFloor: the description is shown and tblFloor.ID is
            ' compared.
            Case Floor
                SetVariables(strBooking, "Floor", "tblFloor.Description", "tblFloor.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case StartTime
                ' Display keeps only the time of day through dbo.TimeOnly, while the filter
                ' compares the full TimeBookingStart.
                SetVariables(strBooking, "Reserved Start", "dbo.TimeOnly(tblBooking.TimeBookingStart)", "tblBooking.TimeBookingStart", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            ' Reserved End mirrors Reserved Start: the display keeps the time of day through
            ' dbo.TimeOnly, and the full TimeBookingEnd is used for filtering.
            Case EndTime
                SetVariables(strBooking, "Reserved End", "dbo.TimeOnly(tblBooking.TimeBookingEnd)", "tblBooking.TimeBookingEnd", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            Case BFStartTime
                ' Event times are separate from reserved times and read TimeEventStart and
                ' TimeEventEnd.
                SetVariables(strBooking, "Event Start", "dbo.TimeOnly(tblBooking.TimeEventStart)", "tblBooking.TimeEventStart", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            Case BFEndTime
                SetVariables(strBooking, "Event End", "dbo.TimeOnly(tblBooking.TimeEventEnd)", "tblBooking.TimeEventEnd", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            ' Booking Event Type reads tblEventTypeBooking, a second alias distinct from the
            ' reservation's tblEventTypeReservation, so both event types can be joined in one
            ' query.
            Case EventType
                SetVariables(strBooking, "Booking Event Type", "tblEventTypeBooking.Description", "tblEventTypeBooking.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Booking event name; the caption 'Booking Event Name' keeps it apart from
            ' 'Reservation Event Name' near the top, which reads tblReservation.EventName.
            Case BFEventName
                SetVariables(strBooking, "Booking Event Name", "tblBooking.EventName", "tblBooking.EventName", FieldDataType.Text, BrowseOperator.Contains)
            ' The booking's own setup type, filtered on tblSetupType.ID; the room's default setup
            ' type is a separate field above.
            Case SetupType
                SetVariables(strBooking, "Setup Type", "tblSetupType.Description", "tblSetupType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Setup count is numeric with count-style flags. Total Booking Setup Count sums this
            ' column once per booking with the tagged SUM DISTINCT.
            Case SetupCount
                SetVariables(strBooking, "Setup Count", "tblBooking.SetupCount", "tblBooking.SetupCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Booking status shows tblStatusBooking.Description and filters on its ID. The next
            ' two cases expose other columns of the same tblStatusBooking alias.
            Case BookingStatus
                SetVariables(strBooking, "Booking Status", "tblStatusBooking.Description", "tblStatusBooking.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' CommitInventory and StatusTypeID are raw tblStatusBooking columns: the caption is
            ' the column name, the type is Text, the operator is EqualTo, and display and filter
            ' read the same column.
            Case BookingCommitInventory
                SetVariables(strBooking, "CommitInventory", "tblStatusBooking.CommitInventory", "tblStatusBooking.CommitInventory", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case StatusTypeID
                SetVariables(strBooking, "StatusTypeID", "tblStatusBooking.StatusTypeID", "tblStatusBooking.StatusTypeID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            ' Booking actual attendance; Total Booking Actual Attendance sums this column once per
            ' booking with the tagged SUM DISTINCT.
            Case BookingActualAttendance
                SetVariables(strBooking, "Actual Attendance", "tblBooking.ActualAttendance", "tblBooking.ActualAttendance", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Same zero-or-'Yes' flag display on tblBooking.VCHost, with the raw column as the
            ' filter.
            Case BookingVCHost
                SetVariables(strBooking, "Video Conference Host", "CASE WHEN tblBooking.VCHost = 0 THEN NULL ELSE 'Yes' END", "tblBooking.VCHost", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Booking audit columns follow the same split as the reservation audit fields, Text
            ' with Contains for the user names and DateTime for the dates, on tblBooking.
            Case BookingDateAdded
                SetVariables(strBooking, "Date Added", "tblBooking.DateAdded", "tblBooking.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingAddedBy
                strLevel = strBooking
                SetVariables(strBooking, "Added By", "tblBooking.AddedBy", "tblBooking.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingDateChanged
                SetVariables(strBooking, "Date Changed", "tblBooking.DateChanged", "tblBooking.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingChangedBy
                SetVariables(strBooking, "Changed By", "tblBooking.ChangedBy", "tblBooking.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            ' Date Cancelled is DateTime like the audit dates, and Cancelled By is Text with
            ' Contains.
            Case CancelDate
                SetVariables(strBooking, "Date Cancelled", "tblBooking.CancelDate", "tblBooking.CancelDate", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CancelBy
                SetVariables(strBooking, "Cancelled By", "tblBooking.CancelBy", "tblBooking.CancelBy", FieldDataType.Text, BrowseOperator.Contains)
            ' Cancel Reason is a lookup through tblCancelReason, while Cancel Reason Notes, the
            ' next case, reads the free-text tblBooking.CancelReason column under a different
            ' caption.
            Case CancelReason
                SetVariables(strBooking, "Cancel Reason", "tblCancelReason.Description", "tblCancelReason.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CancelReasonText
                SetVariables(strBooking, "Cancel Reason Notes", "tblBooking.CancelReason", "tblBooking.CancelReason", FieldDataType.Text, BrowseOperator.Contains)

            ' Service order fields sit at the booking detail level and read tblServiceOrder; the
            ' ID uses the ID-style flags True, True.
            Case ServiceOrderID
                SetVariables(strBookingDetail, "Service Order ID", "tblServiceOrder.ID", "tblServiceOrder.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            ' Category lookup filtered on tblCategory.ID. The same tblCategory alias supplies
            ' UseStates, ResourceCategoryTypeCode and ExcludeFromServicesIndicator to other cases.
            Case Category
                SetVariables(strBookingDetail, "Category", "tblCategory.Description", "tblCategory.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Service is a ParentChildComboBox filtered on tblCategoryServe.ID.
            Case Service
                SetVariables(strBookingDetail, "Service", "tblCategoryServe.Description", "tblCategoryServe.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            Case BookingDetailState
                ' Categories with UseStates = 0 show an empty string. Categories that use states
                ' but have no state row show '(none)'.
                SetVariables(strBookingDetail, "State", "CASE WHEN tblCategory.UseStates <> 0 THEN ISNULL(tblCategoryState.Description, '(none)') ELSE '' END", "tblCategoryState.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            Case SODStateColor
                ' The highlight color defaults to 0 both when the category does not use states and
                ' when no state row matched.
                SetVariables(strBookingDetail, "StateColor", "CASE WHEN tblCategory.UseStates <> 0 THEN ISNULL(tblCategoryState.HighlightColor, 0) ELSE 0 END", "tblCategoryState.HighlightColor", FieldDataType.Text, BrowseOperator.EqualTo, True)
            ' Service order times are read straight from tblServiceOrder with no dbo.TimeOnly,
            ' unlike the booking reserved and event times, and display and filter use the same
            ' column.
            Case SODStartTime
                SetVariables(strBookingDetail, "Time Start", "tblServiceOrder.TimeStart", "tblServiceOrder.TimeStart", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            Case SODEndTime
                SetVariables(strBookingDetail, "Time End", "tblServiceOrder.TimeEnd", "tblServiceOrder.TimeEnd", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            ' Estimated, guaranteed and actual counts are tblServiceOrder columns with count-style
            ' flags. The Total Booking Detail count aggregates sum each of them once per service
            ' order.
            Case SODEstimatedCount
                SetVariables(strBookingDetail, "Estimated Count", "tblServiceOrder.EstimatedCount", "tblServiceOrder.EstimatedCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case ServiceOrderGuaranteedCount
                SetVariables(strBookingDetail, "Guaranteed Count", "tblServiceOrder.GuaranteedCount", "tblServiceOrder.GuaranteedCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case SODActualCount
                SetVariables(strBookingDetail, "Actual Count", "tblServiceOrder.ActualCount", "tblServiceOrder.ActualCount", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case BookingDetailReviewed
                ' Not reviewed shows an empty string here, where most flags show NULL.
                SetVariables(strBookingDetail, "Reviewed", "CASE WHEN tblServiceOrder.Reviewed = 0 THEN '' ELSE 'Yes' END", "tblServiceOrder.Reviewed", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Service order audit fields on tblServiceOrder, with the same Text and DateTime split
            ' as the other audit groups.
            Case SODDateAdded
                SetVariables(strBookingDetail, "Date Added", "tblServiceOrder.DateAdded", "tblServiceOrder.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODAddedBy
                SetVariables(strBookingDetail, "Added By", "tblServiceOrder.AddedBy", "tblServiceOrder.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODDateChanged
                SetVariables(strBookingDetail, "Date Changed", "tblServiceOrder.DateChanged", "tblServiceOrder.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODChangedBy
                SetVariables(strBookingDetail, "Changed By", "tblServiceOrder.ChangedBy", "tblServiceOrder.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            ' This overload takes no level argument and passes an empty filter expression. It
            ' gives the first booking start with its time, unlike First Booking Date, which strips
            ' the time.
            Case BookingFirstBooking
                SetVariables("First Booking", _
                             "(" & _
                                "SELECT MIN(A.TimeBookingStart) " & _
                                "FROM tblBooking AS A " & _
                                "WHERE tblReservation.ID = A.ReservationID" & _
                             ")", String.Empty)
            Case BookingLastBooking
                ' The MAX counterpart of First Booking, built with the same three-argument
                ' overload and an empty filter.
                SetVariables("Last Booking", _
                             "(" & _
                                "SELECT MAX(A.TimeBookingStart) " & _
                                "FROM tblBooking AS A " & _
                                "WHERE tblReservation.ID = A.ReservationID" & _
                             ")", String.Empty)
            Case TimeZoneAbbreviation
                ' Uses the three-argument overload with no level and an empty filter expression.
                SetVariables("Time Zone", "zstblTimeZone.Abbreviation", String.Empty)
            Case BFRoom
                ' Display swaps in TempRoomDescription for RoomType 3, but the filter expression
                ' is the room's own description.
                SetVariables(Variables.TELLERASettings.RoomTitleSingular, _
                             "CASE WHEN tblRoom.RoomType = 3 THEN tblBooking.TempRoomDescription ELSE tblRoom.Description END", _
                             "tblRoom.Description")
            Case ItemResource
                ' The order of the WHEN clauses matters. Any row whose category type code is 'ROM'
                ' shows '<room title> Charge', even if it has a resource. Rows with no resource,
                ' or with OverrideDesc set, then show TempResourceDescription. Only the rest show
                ' the resource's own description.
                SetVariables(strBookingDetailItem, "Resource", "CASE WHEN tblCategory.ResourceCategoryTypeCode = 'ROM' THEN '" & Variables.TELLERASettings.RoomTitleSingular & " Charge' " & _
                                                                    "WHEN tblResource.ID IS NULL THEN tblServiceOrderDetail.TempResourceDescription " & _
                                                                    "WHEN tblResource.OverrideDesc <> 0 THEN tblServiceOrderDetail.TempResourceDescription " & _
                                                                    "ELSE tblResource.ResourceDescription END", "tblResource.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            ' Resource account lookup at booking detail item level, filtered on
            ' tblResourceAccount.ID.
            Case ResourceAccount
                SetVariables(strBookingDetailItem, "Resource Account", "tblResourceAccount.Description", "tblResourceAccount.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Resource grouping is a ParentChildComboBox filtered on tblResourceGrouping.ID.
            Case ResourceGrouping
                SetVariables(strBookingDetailItem, "Resource Grouping", "tblResourceGrouping.Description", "tblResourceGrouping.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            ' Resource external reference is free text on tblResource with Contains.
            Case ResourceExternalReference
                SetVariables(strBookingDetailItem, "Resource External Reference", "tblResource.ExternalReference", "tblResource.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
            ' This four-argument call passes level, caption, display and filter but no data type
            ' or operator, and the caption is the raw column name.
            Case ResourceCategoryTypeCode
                SetVariables(strBookingDetailItem, "ResourceCategoryTypeCode", "tblCategory.ResourceCategoryTypeCode", "tblCategory.ResourceCategoryTypeCode")
            Case ReservationServiceOrdersExist
                ' Categories with ExcludeFromServicesIndicator set are not counted. Display and
                ' filter use the same 'Yes'/NULL expression, and no data type or operator is
                ' passed.
                SetVariables(strReservation, "Service Orders", "CASE WHEN (SELECT COUNT(tblServiceOrder.ID) FROM tblServiceOrder INNER JOIN tblBooking ON tblServiceOrder.BookingID = tblBooking.ID INNER JOIN tblCategory ON tblServiceOrder.CategoryID = tblCategory.ID WHERE tblCategory.ExcludeFromServicesIndicator = 0 AND tblBooking.ReservationID = tblReservation.ID) > 0 THEN 'Yes' ELSE NULL END", "CASE WHEN (SELECT COUNT(tblServiceOrder.ID) FROM tblServiceOrder INNER JOIN tblBooking ON tblServiceOrder.BookingID = tblBooking.ID INNER JOIN tblCategory ON tblServiceOrder.CategoryID = tblCategory.ID WHERE tblCategory.ExcludeFromServicesIndicator = 0 AND tblBooking.ReservationID = tblReservation.ID) > 0 THEN 'Yes' ELSE NULL END")
            Case DayOfTheWeek
                ' Maps each booking start to the day with the same weekday in the week of 1/7/1900
                ' to 1/13/1900. Both sides of each WHEN go through DATEPART(dw), so the match
                ' holds under any SET DATEFIRST: the booking and the reference date shift
                ' together. Example: a Wednesday booking has the same dw value as 1/10/1900, so
                ' the expression yields 1900-01-10. Rows with the same weekday then share one
                ' value whatever their real date. Filtering still compares against the raw
                ' TimeBookingStart.
                SetVariables(strBooking, "Booking Day Of The Week", _
                             "CAST(CASE DATEPART(dw, tblBooking.TimeBookingStart) " & _
                                    "WHEN DATEPART(dw, '1/7/1900') THEN '1/7/1900' " & _
                                    "WHEN DATEPART(dw, '1/8/1900') THEN '1/8/1900' " & _
                                    "WHEN DATEPART(dw, '1/9/1900') THEN '1/9/1900' " & _
                                    "WHEN DATEPART(dw, '1/10/1900') THEN '1/10/1900' " & _
                                    "WHEN DATEPART(dw, '1/11/1900') THEN '1/11/1900' " & _
                                    "WHEN DATEPART(dw, '1/12/1900') THEN '1/12/1900' " & _
                                    "WHEN DATEPART(dw, '1/13/1900') THEN '1/13/1900' " & _
                                    "ELSE NULL END AS DateTime)", _
                             "tblBooking.TimeBookingStart", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The detail item ID uses the ID-style flags True, True, and display and filter read
            ' the same column.
            Case ItemID
                SetVariables(strBookingDetailItem, "Service Order Detail ID", "tblServiceOrderDetail.ID", "tblServiceOrderDetail.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            ' Item quantity is the first argument of dbo.ComputeSODAmount in the amount fields,
            ' and it is the column that Total Item Quantity sums.
            Case Quantity
                SetVariables(strBookingDetailItem, "Item Quantity", "tblServiceOrderDetail.Quantity", "tblServiceOrderDetail.Quantity", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Money fields pass True, False, True, False after EqualTo, and each money column in
            ' this method passes these same four flags.
            Case ItemUnitPrice
                SetVariables(strBookingDetailItem, "Item Unit Price", "tblServiceOrderDetail.UnitPrice", "tblServiceOrderDetail.UnitPrice", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' The display goes through dbo.GetPricingMethod, while the List filter compares the
            ' stored PricingMethodID, the same value passed to dbo.ComputeSODAmount in the amount
            ' fields.
            Case PricingMethod
                SetVariables(strBookingDetailItem, "Item Pricing Method", "dbo.GetPricingMethod(tblServiceOrderDetail.PricingMethodID)", "tblServiceOrderDetail.PricingMethodID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Minimum charge is the sixth argument of dbo.ComputeSODAmount, and the maximum charge
            ' case reads MaxCharge, the seventh.
            Case ItemMinimumCharge
                SetVariables(strBookingDetailItem, "Item Minimum Charge", "tblServiceOrderDetail.MinimumCharge", "tblServiceOrderDetail.MinimumCharge", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case ItemMaximumCharge
                SetVariables(strBookingDetailItem, "Item Maximum Charge", "tblServiceOrderDetail.MaxCharge", "tblServiceOrderDetail.MaxCharge", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' Captioned 'Item Flat Amount'; it reads FlatAmount, the fifth argument of
            ' dbo.ComputeSODAmount in Item Amount.
            Case ItemTotalCharge
                SetVariables(strBookingDetailItem, "Item Flat Amount", "tblServiceOrderDetail.FlatAmount", "tblServiceOrderDetail.FlatAmount", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' Half and full day prices are the third and fourth arguments of dbo.ComputeSODAmount,
            ' and both use the money flags.
            Case ItemHalfDayPrice
                SetVariables(strBookingDetailItem, "Item Half Day Price", "tblServiceOrderDetail.HalfDayPrice", "tblServiceOrderDetail.HalfDayPrice", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case ItemFullDayPrice
                SetVariables(strBookingDetailItem, "Item Full Day Price", "tblServiceOrderDetail.FullDayPrice", "tblServiceOrderDetail.FullDayPrice", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case ServiceOrderDetailDiscountPercent
                ' The combined discount is capped at 1. For example 0.15 + 0.10 gives 0.25, but
                ' 0.8 + 0.3 gives 1 rather than 1.1. Display and filter use the same capped value.
                SetVariables(strBookingDetailItem, "Discount Percent", "CASE WHEN tblServiceOrderDetail.DiscountPercent + tblServiceOrderDetail.ReservationDiscount > 1 THEN 1 ELSE tblServiceOrderDetail.DiscountPercent + tblServiceOrderDetail.ReservationDiscount END", "CASE WHEN tblServiceOrderDetail.DiscountPercent + tblServiceOrderDetail.ReservationDiscount > 1 THEN 1 ELSE tblServiceOrderDetail.DiscountPercent + tblServiceOrderDetail.ReservationDiscount END", FieldDataType.Percent, BrowseOperator.EqualTo, True, False, False, True)
            ' Hours is also passed to dbo.ComputeSODAmount, after the service order start and end
            ' times and before PricingMethodID.
            Case Hours
                SetVariables(strBookingDetailItem, "Hours", "tblServiceOrderDetail.Hours", "tblServiceOrderDetail.Hours", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Visitor check in and check out are DateTime columns on tblServiceOrderDetail with
            ' the date flags.
            Case CheckInDate
                SetVariables(strBookingDetailItem, "Visitor Check In", "tblServiceOrderDetail.CheckInDate", "tblServiceOrderDetail.CheckInDate", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CheckOutDate
                SetVariables(strBookingDetailItem, "Visitor Check Out", "tblServiceOrderDetail.CheckOutDate", "tblServiceOrderDetail.CheckOutDate", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingDetailsExist
                ' A correlated count of service orders per booking. It is 0, not NULL, for a
                ' booking with none.
                SetVariables(strBooking, "No. Of Booking Details", "(" & _
                                                                       "SELECT COUNT (SO.ID) " & _
                                                                       "FROM tblServiceOrder AS SO " & _
                                                                       "WHERE SO.BookingID = tblBooking.ID" & _
                                                                       ")", "(" & _
                                                                       "SELECT COUNT (SO.ID) " & _
                                                                       "FROM tblServiceOrder AS SO " & _
                                                                       "WHERE SO.BookingID = tblBooking.ID" & _
                                                                       ")", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case ItemsExist
                ' A correlated count of detail rows per service order, and 0 for none.
                SetVariables(strBookingDetail, "No. Of Booking Detail Items", "(" & _
                                                                       "SELECT COUNT (SOD.ID) " & _
                                                                       "FROM tblServiceOrderDetail AS SOD " & _
                                                                       "WHERE SOD.ServiceOrderID = tblServiceOrder.ID" & _
                                                                       ")", _
                                                                        "(" & _
                                                                       "SELECT COUNT (SOD.ID) " & _
                                                                       "FROM tblServiceOrderDetail AS SOD " & _
                                                                       "WHERE SOD.ServiceOrderID = tblServiceOrder.ID" & _
                                                                       ")", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Detail item audit fields on tblServiceOrderDetail, with the same split as the other
            ' audit groups.
            Case SODIAddedBy
                SetVariables(strBookingDetailItem, "Added By", "tblServiceOrderDetail.AddedBy", "tblServiceOrderDetail.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODIChangedBy
                SetVariables(strBookingDetailItem, "Changed By", "tblServiceOrderDetail.ChangedBy", "tblServiceOrderDetail.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODIDateAdded
                SetVariables(strBookingDetailItem, "Date Added", "tblServiceOrderDetail.DateAdded", "tblServiceOrderDetail.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODIDateChanged
                SetVariables(strBookingDetailItem, "Date Changed", "tblServiceOrderDetail.DateChanged", "tblServiceOrderDetail.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            ' Attendee captions come from the SODAttendee* settings, and each reads a
            ' tblServiceOrderDetail column at detail item level.
            Case AttendeeNotes
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeeNotes, "tblServiceOrderDetail.Notes", "tblServiceOrderDetail.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case ServiceOrderDetailSpecialInstructions
                SetVariables(strBookingDetailItem, "Special Instructions", "tblServiceOrderDetail.SpecialInstructions", "tblServiceOrderDetail.SpecialInstructions", FieldDataType.Text, BrowseOperator.Contains)
            ' Invoice No. on the detail item is Text with Contains; the transaction Invoice Number
            ' case uses EqualTo on tblTransaction.InvoiceNo.
            Case ServiceOrderDetailInvoiceNo
                SetVariables(strBookingDetailItem, "Invoice No.", "tblServiceOrderDetail.InvoiceNo", "tblServiceOrderDetail.InvoiceNo", FieldDataType.Text, BrowseOperator.Contains)
            Case AttendeePhone
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeePhone, "tblServiceOrderDetail.Phone", "tblServiceOrderDetail.Phone", FieldDataType.Text, BrowseOperator.Contains)
            Case AttendeeEmail
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeeEmailAddress, "tblServiceOrderDetail.EmailAddress", "tblServiceOrderDetail.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
            Case AttendeeCompanyName
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeeCompanyName, "tblServiceOrderDetail.CompanyName", "tblServiceOrderDetail.CompanyName", FieldDataType.Text, BrowseOperator.Contains)
            ' The attendee name is stored in TempResourceDescription, the same column that
            ' Resource shows when a detail has no resource or has OverrideDesc set.
            Case AttendeeName
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeeName, "tblServiceOrderDetail.TempResourceDescription", "tblServiceOrderDetail.TempResourceDescription", FieldDataType.Text, BrowseOperator.Contains)
            ' Visitor flag with the zero-or-'Yes' display on ExternalAttendee.
            Case AttendeeVisitor
                SetVariables(strBookingDetailItem, Variables.TELLERASettings.SODAttendeeVisitor, "CASE WHEN tblServiceOrderDetail.ExternalAttendee = 0 THEN NULL ELSE 'Yes' END", "tblServiceOrderDetail.ExternalAttendee", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BookingDetailCurrency
                ' Currency is shown through one function and filtered through another, which
                ' returns the symbol ID.
                SetVariables(strBookingDetailItem, "Currency", "dbo.GetSODCurrencyDescription(tblServiceOrderDetail.ID)", "dbo.GetSODSymbolID(tblServiceOrderDetail.ID)", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Activity times are read straight from tblServiceOrderDetail with no dbo.TimeOnly,
            ' using the date flags.
            Case ActivityTimeStart
                SetVariables(strBookingDetailItem, "Activity Time Start", "tblServiceOrderDetail.TimeStart", "tblServiceOrderDetail.TimeStart", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            Case ActivityTimeEnd
                SetVariables(strBookingDetailItem, "Activity Time End", "tblServiceOrderDetail.TimeEnd", "tblServiceOrderDetail.TimeEnd", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)

            ' The first contact's email is read from tblReservation.EmailAddress, stored on the
            ' reservation row rather than on tblContact.
            Case ReservationEmailAddress
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Email Address", "tblReservation.EmailAddress", "tblReservation.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
            ' Second-contact phones and labels mirror the first-contact ones, with Alt columns and
            ' SecondContactTitle in the caption; AltFax is again labelled Phone 2.
            Case ReservationAltPhone
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Phone 1", "tblReservation.AltPhone", "tblReservation.AltPhone", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltFax
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Phone 2", "tblReservation.AltFax", "tblReservation.AltFax", FieldDataType.Text, BrowseOperator.Contains)

            Case AltPhoneLabel
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Phone 1 Label", "tblReservation.AltPhoneLabel", "tblReservation.AltPhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
            Case AltFaxLabel
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Phone 2 Label", "tblReservation.AltFaxLabel", "tblReservation.AltFaxLabel", FieldDataType.Text, BrowseOperator.Contains)

            ' The second contact's email is read from tblReservation.AltEmailAddress, again on the
            ' reservation row.
            Case ReservationAltEmailAddress
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Email Address", "tblReservation.AltEmailAddress", "tblReservation.AltEmailAddress", FieldDataType.Text, BrowseOperator.Contains)
            Case BillToGroup
                ' The AutoFillGroupFields setting decides between List and Search, as it does for
                ' BFGroup.
                If Variables.TELLERASettings.AutoFillGroupFields Then
                    ' Bill To Group displays the tblBillToGroup name and filters on its ID; both
                    ' branches pass the trailing True.
                    SetVariables(strReservation, "Bill To " & Variables.TELLERASettings.GroupTitleSingular, "tblBillToGroup.GroupName", "tblBillToGroup.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    SetVariables(strReservation, "Bill To " & Variables.TELLERASettings.GroupTitleSingular, "tblBillToGroup.GroupName", "tblBillToGroup.ID", FieldDataType.Search, BrowseOperator.EqualTo, True)
                End If
            ' Passes EqualTo where the first and second contact name cases pass Contains, and
            ' reads the tblBillToContact alias.
            Case BillToContact
                ' Same temporary-contact fallback as the first contact: Bill To contact ID 0 uses
                ' BillToTempContact.
                SetVariables(strReservation, "Bill To Contact", "CASE WHEN tblBillToContact.ID = 0 THEN tblReservation.BillToTempContact ELSE tblBillToContact.Contact END", _
                                                                    "CASE WHEN tblBillToContact.ID = 0 THEN tblReservation.BillToTempContact ELSE tblBillToContact.Contact END", FieldDataType.Text, BrowseOperator.EqualTo)
            ' Status Reconfirm Date reads tblBooking.StatusDate as a Date with the date flags.
            Case BookingStatusReconfirmDate
                SetVariables(strBooking, "Status Reconfirm Date", "tblBooking.StatusDate", "tblBooking.StatusDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            ' dbo.ComputeSODAmount gets 21 arguments: 17 columns, the end-time setting passed
            ' through CInt, the rounding method, then 1 and 1. If those two settings give 0 and 2,
            ' the SQL ends with ', 0 ,2, 1, 1)'.
            Case ItemAmountCharged
                strLevel = strBookingDetailItem
                ' Item Amount is the per-row form of the Total Sales (Net) computation, with the
                ' same argument list and the same 1 in the second-to-last position. The end-time
                ' and rounding settings are read when SetField runs and written into the SQL as
                ' literals.
                SetVariables(strBookingDetailItem, "Item Amount", "dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                   "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                   ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                   ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                   ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                   ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, 1)", _
                                                                   "dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                   "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                   ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                   ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                   ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                   ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, 1)", _
                                                                   FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' Selection uses the ParentChildComboBox2 data type and filters on tblResourceItem.ID.
            Case BrowseFieldType.ServiceOrderDetailSelection
                strLevel = strBookingDetailItem
                SetVariables(strBookingDetailItem, "Selection", "tblResourceItem.Description", "tblResourceItem.ID", FieldDataType.ParentChildComboBox2, BrowseOperator.EqualTo, True)
            Case MonthAndYear
                ' This display expression has two output columns, each with its own alias. [Month]
                ' is the booking's month placed in the year 2000, and [Year] is the booking's year
                ' as 1 January. Example: a booking on 15 July 2023 gives [Month] = 2000-07-01 and
                ' [Year] = 2023-01-01. Because of the embedded aliases the expression can only sit
                ' in a select list, never in a WHERE or ORDER BY clause, which is why the filter
                ' column is plain tblBooking.TimeBookingStart.
                SetVariables(strSalesCalculated, "Month And Year", "DATEADD(mm, MONTH(tblBooking.TimeBookingStart) - 1, '1/1/2000') AS [Month], DATEADD(yy, YEAR(tblBooking.TimeBookingStart) - 2000, '1/1/2000') AS [Year]", "tblBooking.TimeBookingStart", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case TotalReservationActualAttendance
                ' The tagged sum counts each reservation once even though the joins repeat it once
                ' per booking or detail row. Each row adds ID * 10^-12 to its count, so two
                ' reservations with equal counts still give different values and SUM DISTINCT
                ' keeps both. Repeats of the same reservation give identical values and collapse
                ' to one. The second SUM DISTINCT takes the tags back off. Example: reservations 5
                ' and 7, each with ActualCount 20 and each on three joined rows, give
                ' 20.000000000005 and 20.000000000007. Their sum is 40.000000000012, minus
                ' 0.000000000012, which leaves 40. Two different IDs could only collide if they
                ' were 10^12 apart. The count column must be non-null for this to hold. A NULL
                ' count drops out of the first sum but its tag stays in the second, so the result
                ' ends just under a whole number and the truncating CAST AS INT lowers it by one.
                SetVariables(strSalesCalculated, "Total Reservation Event Actual Attendance", "CAST(SUM(DISTINCT (tblReservation.ID * .000000000001) + tblReservation.ActualCount) - SUM(DISTINCT (tblReservation.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblReservation.ID * .000000000001) + tblReservation.ActualCount) - SUM(DISTINCT (tblReservation.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalReservationEstimatedAttendance
                ' Uses the same ID-tagged SUM DISTINCT as the actual-attendance total, so each
                ' reservation's EstimatedCount is added once however many joined rows repeat it.
                ' The CAST AS INT removes the leftover fraction from the tags.
                SetVariables(strSalesCalculated, "Total Reservation Event Estimated Attendance", "CAST(SUM(DISTINCT (tblReservation.ID * .000000000001) + tblReservation.EstimatedCount) - SUM(DISTINCT (tblReservation.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblReservation.ID * .000000000001) + tblReservation.EstimatedCount) - SUM(DISTINCT (tblReservation.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalBookingActualAttendance
                ' Uses the same tagged SUM DISTINCT at booking level, keyed on tblBooking.ID. Each
                ' booking's ActualAttendance is added once even when service order or detail joins
                ' repeat the booking row.
                SetVariables(strSalesCalculated, "Total Booking Actual Attendance", "CAST(SUM(DISTINCT (tblBooking.ID * .000000000001) + tblBooking.ActualAttendance) - SUM(DISTINCT (tblBooking.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblBooking.ID * .000000000001) + tblBooking.ActualAttendance) - SUM(DISTINCT (tblBooking.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalBookingSetupCount
                ' Same booking-keyed tagged SUM DISTINCT as the booking attendance total, applied
                ' to SetupCount. Two bookings with equal setup counts are both added, because
                ' their ID tags differ.
                SetVariables(strSalesCalculated, "Total Booking Setup Count", "CAST(SUM(DISTINCT (tblBooking.ID * .000000000001) + tblBooking.SetupCount) - SUM(DISTINCT (tblBooking.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblBooking.ID * .000000000001) + tblBooking.SetupCount) - SUM(DISTINCT (tblBooking.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalEventHours
                ' Has the same tagged SUM DISTINCT shape, keyed on booking ID, applied to event
                ' length in hours. DATEDIFF in minutes divided by 60.00 turns 90 minutes into 1.5.
                ' Unlike the attendance totals there is no CAST AS INT, so fractional hours are
                ' kept.
                SetVariables(strSalesCalculated, "Total Event Hours", "SUM(DISTINCT (tblBooking.ID * .000000000001) + (CAST(DATEDIFF(mi, tblBooking.TimeEventStart, tblBooking.TimeEventEnd) AS MONEY)/60.00)) - SUM(DISTINCT (tblBooking.ID * .000000000001))", "SUM(DISTINCT (tblBooking.ID * .000000000001) + (CAST(DATEDIFF(mi, tblBooking.TimeEventStart, tblBooking.TimeEventEnd) AS MONEY)/60.00)) - SUM(DISTINCT (tblBooking.ID * .000000000001))", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)

            Case TotalBookingDetailSales
                ' Net, gross and discount totals call dbo.ComputeSODAmount with the same arguments
                ' except the second-to-last one: 1 here, 2 for gross, 3 for discount. Keep the
                ' other arguments identical across all three, and in Item Amount, or the totals
                ' stop agreeing. ISNULL turns a group with no detail rows into 0 rather than NULL.
                SetVariables(strSalesCalculated, "Total Sales (Net)", "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, 1)), 0)", _
                                                                       "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 1, 1)), 0)", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case TotalBookingDetailGrossSales
                ' Gross variant: identical to the net total except that the second-to-last
                ' argument to ComputeSODAmount is 2.
                SetVariables(strSalesCalculated, "Total Sales (Gross)", "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 2, 1)), 0)", _
                                                                       "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 2, 1)), 0)", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case TotalBookingDetailDiscount
                ' Discount variant: identical to the net total except that the second-to-last
                ' argument to ComputeSODAmount is 3.
                SetVariables(strSalesCalculated, "Total Sales (Discount)", "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 3, 1)), 0)", _
                                                                       "ISNULL(SUM(dbo.ComputeSODAmount(tblServiceOrderDetail.Quantity, tblServiceOrderDetail.UnitPrice, tblServiceOrderDetail.HalfDayPrice, tblServiceOrderDetail.FullDayPrice, tblServiceOrderDetail.FlatAmount, " & _
                                                                       "tblServiceOrderDetail.MinimumCharge, tblServiceOrderDetail.MaxCharge" & _
                                                                       ", tblServiceOrderDetail.DiscountPercent, tblServiceOrderDetail.ReservationDiscount, tblBooking.TimeBookingStart" & _
                                                                       ", tblBooking.TimeBookingEnd, tblBooking.TimeEventStart, tblBooking.TimeEventEnd" & _
                                                                       ", tblServiceOrder.TimeStart, tblServiceOrder.TimeEnd, tblServiceOrderDetail.Hours, tblServiceOrderDetail.PricingMethodID" & _
                                                                       ", " & CInt(Variables.TELLERASettings.ServiceOrderEndTimeIfNone) & " ," & Variables.TELLERASettings.DefaultRoundingMethod & ", 3, 1)), 0)", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case TotalBookingDetailItemQuantity
                ' Aggregate fields at strSalesCalculated level contain SUM or COUNT. They only
                ' make sense in a query that groups its rows.
                SetVariables(strSalesCalculated, "Total Item Quantity", "SUM(tblServiceOrderDetail.Quantity)", "SUM(tblServiceOrderDetail.Quantity)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalNumberOfBookings
                ' COUNT(DISTINCT ...) counts each booking once even when detail joins repeat it.
                SetVariables(strSalesCalculated, "Total Number Of Bookings", "COUNT(DISTINCT tblBooking.ID)", "COUNT(DISTINCT tblBooking.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalNumberOfReservations
                ' Counts each reservation once even when its bookings and details repeat the row.
                SetVariables(strSalesCalculated, "Total Number Of Reservations", "COUNT(DISTINCT tblReservation.ID)", "COUNT(DISTINCT tblReservation.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalNumberOfBookingDetails
                ' Counts each service order once even when its detail rows repeat it.
                SetVariables(strSalesCalculated, "Total Number Of Booking Details", "COUNT(DISTINCT tblServiceOrder.ID)", "COUNT(DISTINCT tblServiceOrder.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalReservedHours
                ' Same shape as Total Event Hours but measured over the reserved span,
                ' TimeBookingStart to TimeBookingEnd, rather than the event span. A booking
                ' reserved 08:00 to 10:30 adds 150 / 60.00 = 2.5 hours.
                SetVariables(strSalesCalculated, "Total Reserved Hours", "SUM(DISTINCT (tblBooking.ID * .000000000001) + (CAST(DATEDIFF(mi, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd) AS MONEY)/60.00)) - SUM(DISTINCT (tblBooking.ID * .000000000001))", "SUM(DISTINCT (tblBooking.ID * .000000000001) + (CAST(DATEDIFF(mi, tblBooking.TimeBookingStart, tblBooking.TimeBookingEnd) AS MONEY)/60.00)) - SUM(DISTINCT (tblBooking.ID * .000000000001))", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalBookingDetailActualCount
                ' Same tagged SUM DISTINCT keyed on tblServiceOrder.ID. Each service order's
                ' ActualCount is added once even when several detail rows repeat that order.
                SetVariables(strSalesCalculated, "Total Booking Detail Actual Count", "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.ActualCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.ActualCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalBookingDetailEstimatedCount
                ' Same service-order-keyed tagged sum as the actual count, applied to
                ' EstimatedCount.
                SetVariables(strSalesCalculated, "Total Booking Detail Estimated Count", "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.EstimatedCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.EstimatedCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case TotalBookingDetailGuaranteedCount
                ' Same service-order-keyed tagged sum as the actual count, applied to
                ' GuaranteedCount.
                SetVariables(strSalesCalculated, "Total Booking Detail Guaranteed Count", "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.GuaranteedCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", _
                             "CAST(SUM(DISTINCT (tblServiceOrder.ID * .000000000001) + tblServiceOrder.GuaranteedCount) - SUM(DISTINCT (tblServiceOrder.ID * .000000000001)) AS INT)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' DATEDIFF(mi) counts minute boundaries crossed, so 08:00:59 to 09:00:00 counts 60
            ' minutes and passes one hour to dbo.ComputeRoomCost.
            Case TotalRoomCost
                ' Reserved minutes divided by 60.00 give hours for dbo.ComputeRoomCost. For
                ' example 90 minutes passes 1.50. ISNULL gives 0 when there are no rows.
                SetVariables(strSalesCalculated, "Total " & Variables.TELLERASettings.RoomTitleSingular & " Cost", _
                             "ISNULL(SUM(dbo.ComputeRoomCost(tblBuilding.CostPerSquareFoot, tblBuilding.AnnualOperatingHours, tblRoom.RoomSize, DATEDIFF(mi, tblBooking.TimeBookingStart" & _
                             ", tblBooking.TimeBookingEnd) / 60.00)), 0)", "ISNULL(SUM(dbo.ComputeRoomCost(tblBuilding.CostPerSquareFoot, tblBuilding.AnnualOperatingHours, tblRoom.RoomSize, DATEDIFF(mi, tblBooking.TimeBookingStart" & _
                             ", tblBooking.TimeBookingEnd) / 60.00)), 0)", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            Case CampusTotalActualEnrollment
                ' SUM(DISTINCT) adds each distinct enrollment value once.
                SetVariables(strSalesCalculated, "Total Actual Enrollment", "SUM(DISTINCT tblCampusCourse.ActualEnrollment)", "SUM(DISTINCT tblCampusCourse.ActualEnrollment)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusTotalEstimatedEnrollment
                ' SUM(DISTINCT) over estimated enrollment values, in the same form as the actual
                ' enrollment total.
                SetVariables(strSalesCalculated, "Total Estimated Enrollment", "SUM(DISTINCT tblCampusCourse.EstimatedEnrollment)", "SUM(DISTINCT tblCampusCourse.EstimatedEnrollment)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Same SQL as Total Number Of Bookings, under a separate campus field type.
            Case TotalCampusNumberOfBookings
                SetVariables(strSalesCalculated, "Total Number Of Bookings", "COUNT(DISTINCT tblBooking.ID)", "COUNT(DISTINCT tblBooking.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusTotalNumberOfCourses
                ' Counts each course once across repeated date and booking rows.
                SetVariables(strSalesCalculated, "Total Number Of Courses", "COUNT(DISTINCT tblCampusCourse.ID)", "COUNT(DISTINCT tblCampusCourse.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusTotalNumberOfCourseDates
                ' Counts each course date row once.
                SetVariables(strSalesCalculated, "Total Number Of Course Dates", "COUNT(DISTINCT tblCampusCourseDates.ID)", "COUNT(DISTINCT tblCampusCourseDates.ID)", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)

            ' Transaction fields sit at strTransaction level. Department shows
            ' tblDepartment.Department and filters on its ID.
            Case TransactionDepartment
                SetVariables(strTransaction, "Department", "tblDepartment.Department", "tblDepartment.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Three-argument overload with no level and an empty filter expression, exposing the
            ' raw DepartmentID.
            Case DepartmentID
                SetVariables("DepartmentID", "tblTransaction.DepartmentID", String.Empty)
            ' Account and account number read tblGeneralLedgerDistribution as Text with EqualTo
            ' rather than Contains.
            Case OrderAccount
                SetVariables(strTransaction, "Account", "tblGeneralLedgerDistribution.Account", "tblGeneralLedgerDistribution.Account", FieldDataType.Text, BrowseOperator.EqualTo)
            Case OrderAccountNo
                SetVariables(strTransaction, "Account Number", "tblGeneralLedgerDistribution.AccountNo", "tblGeneralLedgerDistribution.AccountNo", FieldDataType.Text, BrowseOperator.EqualTo)
            ' Captioned 'Item Amount' like the detail item field, but reads
            ' tblGeneralLedgerDistribution.Amount at transaction level.
            Case DistributionAmount
                SetVariables(strTransaction, "Item Amount", "tblGeneralLedgerDistribution.Amount", "tblGeneralLedgerDistribution.Amount", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' Transaction amount reads tblTransaction.Amount with the money flags.
            Case TransactionAmount
                SetVariables(strTransaction, "Amount", "tblTransaction.Amount", "tblTransaction.Amount", FieldDataType.Money, BrowseOperator.EqualTo, True, False, True, False)
            ' The description shows the distribution's DisplayText, as free text with Contains.
            Case TransactionDescription
                SetVariables(strTransaction, "Description", "tblGeneralLedgerDistribution.DisplayText", "tblGeneralLedgerDistribution.DisplayText", FieldDataType.Text, BrowseOperator.Contains)
            Case CheckNumber
                ' A child transaction (nonzero ParentTransactionID) shows its parent's CheckNo. If
                ' no parent row exists, the subquery gives NULL.
                SetVariables(strTransaction, Variables.TELLERASettings.CheckNumberTitle, "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT PT.CheckNo FROM dbo.tblTransaction AS PT WHERE PT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.CheckNo END", "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT PT.CheckNo FROM dbo.tblTransaction AS PT WHERE PT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.CheckNo END", FieldDataType.Text, BrowseOperator.EqualTo, False, False)
            ' Transaction Date is typed Date and reads tblTransaction.Date; the next case shows
            ' the time of day from the same column.
            Case TransactionDate
                SetVariables(strTransaction, "Transaction Date", "tblTransaction.Date", "tblTransaction.Date", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            ' The display keeps only the time through dbo.TimeOnly, while the filter compares the
            ' full tblTransaction.Date.
            Case TransactionDateStartTime
                SetVariables(strTransaction, "Transaction Time", "dbo.TimeOnly(tblTransaction.Date)", "tblTransaction.Date", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            ' Due date is a Date column of tblTransaction.
            Case TransactionDueDate
                SetVariables(strTransaction, "Invoice Due Date", "tblTransaction.DueDate", "tblTransaction.DueDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            ' Two field types share this definition, so both produce the same caption and SQL.
            Case InvoiceNumber, TransactionInvoiceNo
                SetVariables(strTransaction, "Invoice Number", "tblTransaction.InvoiceNo", "tblTransaction.InvoiceNo", FieldDataType.Text, BrowseOperator.EqualTo)
            Case TransactionType
                ' Child transactions show and filter by the parent's type. The display goes
                ' through the parent's Type joined to tblTransactionType, and the filter uses the
                ' parent's Type value directly.
                SetVariables(strTransaction, "Type", "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XTT.Description FROM tblTransactionType AS XTT INNER JOIN tblTransaction AS XT ON XTT.ID = XT.Type WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransactionType.Description END", "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XT.Type FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransactionType.ID END", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case TransactionAppliedType
                ' Only rows whose tblTransactionType.TransactionType is -84 get an 'Applied ' or
                ' 'Unapplied ' prefix. The prefix is 'Applied ' when
                ' dbo.GetReportFilterTransactionType returns less than -100. The label text checks
                ' tblTransactionType.ID instead, and ID -84 prints as 'Deposit'. The list filter
                ' compares against the function's return value, not the type ID.
                SetVariables(strTransaction, "Applied Type", "CASE WHEN tblTransactionType.TransactionType = -84 THEN CASE WHEN dbo.GetReportFilterTransactionType(tblTransactionType.ID, tblTransactionType.TransactionType, tblTransaction.InvoiceNo) < -100 THEN 'Applied ' ELSE 'Unapplied ' END ELSE '' END + CASE WHEN tblTransactionType.ID = -84 THEN 'Deposit' ELSE tblTransactionType.Description END", "dbo.GetReportFilterTransactionType(tblTransactionType.ID, tblTransactionType.TransactionType, tblTransaction.InvoiceNo)", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case TransactionPaymentType
                ' Same parent redirection for payment type: display uses the parent's PayTypeID
                ' description, and the filter uses the parent's PayTypeID.
                SetVariables(strTransaction, Variables.TELLERASettings.PaymentTypeTitleSingular, "CASE WHEN tblTransaction.ParentTransactionID <> 0 " & _
                                                                                                    "THEN (SELECT XPT.Description FROM tblPaymentType AS XPT INNER JOIN tblTransaction AS XT ON XPT.ID = XT.PayTypeID WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransactionPaymentType.Description END", _
                                                                                        "CASE WHEN tblTransaction.ParentTransactionID <> 0 " & _
                                                                                                    "THEN (SELECT XT.PayTypeID FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.PayTypeID END", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' In this simple CASE form a NULL Void does not match WHEN 0, so it falls to ELSE and
            ' displays 'Yes'.
            Case TransactionStatus
                SetVariables(strTransaction, "Void", "CASE tblTransaction.Void WHEN 0 THEN NULL ELSE 'Yes' END", "tblTransaction.Void", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case TransactionVoidComment
                ' Void comment also comes from the parent transaction for child rows.
                SetVariables(strTransaction, "Void Comment", "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XT.VoidComment FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.VoidComment END", _
                             "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XT.VoidComment FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.VoidComment END", FieldDataType.Text, BrowseOperator.Contains)
            Case TransactionNotes
                ' Notes also come from the parent transaction for child rows.
                SetVariables(strTransaction, "Notes", "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XT.Notes FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.Notes END", _
                             "CASE WHEN tblTransaction.ParentTransactionID <> 0 THEN (SELECT XT.Notes FROM tblTransaction AS XT WHERE XT.ID = tblTransaction.ParentTransactionID) ELSE tblTransaction.Notes END", FieldDataType.Text, BrowseOperator.Contains)
            ' Void date is a Date read from the row's own VoidDate, even for child rows.
            Case TransactionVoidDate
                SetVariables(strTransaction, "Void Date", "tblTransaction.VoidDate", "tblTransaction.VoidDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case TransactionCurrency
                ' As for detail currency, the description and the filter value come from two
                ' different functions.
                SetVariables(strTransaction, "Currency", "dbo.GetTransactionCurrencyDescription(tblTransaction.ID)", "dbo.GetTransactionSymbolID(tblTransaction.ID)", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case AddressLine1
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Address Line 1", "tblGroup.Address1", "tblGroup.Address1", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Address Line 1", "tblGroup.Address1", "tblGroup.Address1", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Address Line 1", "tblGroup.Address1", "tblGroup.Address1", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Address Line 1", "tblGroup.Address1", "tblGroup.Address1", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            Case AddressLine2
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Address Line 2", "tblGroup.Address2", "tblGroup.Address2", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Address Line 2", "tblGroup.Address2", "tblGroup.Address2", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Address Line 2", "tblGroup.Address2", "tblGroup.Address2", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Address Line 2", "tblGroup.Address2", "tblGroup.Address2", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' City follows the same group-or-reservation branching; only the caption suffix and
            ' column change.
            Case City
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "City", "tblGroup.City", "tblGroup.City", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " City", "tblGroup.City", "tblGroup.City", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "City", "tblGroup.City", "tblGroup.City", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " City", "tblGroup.City", "tblGroup.City", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' State uses the same branching on tblGroup.State.
            Case State
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "State", "tblGroup.State", "tblGroup.State", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " State", "tblGroup.State", "tblGroup.State", FieldDataType.Text, BrowseOperator.Contains)
                    End If

                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "State", "tblGroup.State", "tblGroup.State", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " State", "tblGroup.State", "tblGroup.State", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' Zip Code uses the same branching on tblGroup.ZipCode.
            Case ZipCode
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Zip Code", "tblGroup.ZipCode", "tblGroup.ZipCode", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Zip Code", "tblGroup.ZipCode", "tblGroup.ZipCode", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Zip Code", "tblGroup.ZipCode", "tblGroup.ZipCode", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Zip Code", "tblGroup.ZipCode", "tblGroup.ZipCode", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' Country uses the same branching on tblGroup.Country.
            Case Country
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Country", "tblGroup.Country", "tblGroup.Country", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Country", "tblGroup.Country", "tblGroup.Country", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Country", "tblGroup.Country", "tblGroup.Country", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Country", "tblGroup.Country", "tblGroup.Country", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' The group's Phone column is captioned 'Phone 1', with the group title prefixed at
            ' reservation level.
            Case Phone
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Phone 1", "tblGroup.Phone", "tblGroup.Phone", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 1", "tblGroup.Phone", "tblGroup.Phone", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Phone 1", "tblGroup.Phone", "tblGroup.Phone", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 1", "tblGroup.Phone", "tblGroup.Phone", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' The group's Fax column is captioned 'Phone 2', as the contact phones are.
            Case Fax
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Phone 2", "tblGroup.Fax", "tblGroup.Fax", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 2", "tblGroup.Fax", "tblGroup.Fax", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Phone 2", "tblGroup.Fax", "tblGroup.Fax", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 2", "tblGroup.Fax", "tblGroup.Fax", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' Email address uses the same branching on tblGroup.EmailAddress.
            Case EmailAddress
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Email Address", "tblGroup.EmailAddress", "tblGroup.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Email Address", "tblGroup.EmailAddress", "tblGroup.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Email Address", "tblGroup.EmailAddress", "tblGroup.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Email Address", "tblGroup.EmailAddress", "tblGroup.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' The caption comes from ExternalReferenceTitle. At reservation level the group title
            ' and a space are put in front of it.
            Case ExternalReference
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, Variables.TELLERASettings.ExternalReferenceTitle, "tblGroup.ExternalReference", "tblGroup.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " " & Variables.TELLERASettings.ExternalReferenceTitle, "tblGroup.ExternalReference", "tblGroup.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, Variables.TELLERASettings.ExternalReferenceTitle, "tblGroup.ExternalReference", "tblGroup.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " " & Variables.TELLERASettings.ExternalReferenceTitle, "tblGroup.ExternalReference", "tblGroup.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' User ID, personnel number, badge number and network ID repeat the same branching on
            ' their tblGroup columns.
            Case GroupUserID
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "User ID", "tblGroup.UserID", "tblGroup.UserID", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " User ID", "tblGroup.UserID", "tblGroup.UserID", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "User ID", "tblGroup.UserID", "tblGroup.UserID", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " User ID", "tblGroup.UserID", "tblGroup.UserID", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            Case GroupPersonnelNumber
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Personnel Number", "tblGroup.PersonnelNumber", "tblGroup.PersonnelNumber", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Personnel Number", "tblGroup.PersonnelNumber", "tblGroup.PersonnelNumber", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Personnel Number", "tblGroup.PersonnelNumber", "tblGroup.PersonnelNumber", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Personnel Number", "tblGroup.PersonnelNumber", "tblGroup.PersonnelNumber", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            Case GroupBadgeNumber
                If Filter Is Nothing Then

                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Badge Number", "tblGroup.BadgeNumber", "tblGroup.BadgeNumber", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Badge Number", "tblGroup.BadgeNumber", "tblGroup.BadgeNumber", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Badge Number", "tblGroup.BadgeNumber", "tblGroup.BadgeNumber", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Badge Number", "tblGroup.BadgeNumber", "tblGroup.BadgeNumber", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            Case GroupNetworkID
                If Filter Is Nothing Then

                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Network ID", "tblGroup.NetworkID", "tblGroup.NetworkID", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Network ID", "tblGroup.NetworkID", "tblGroup.NetworkID", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Network ID", "tblGroup.NetworkID", "tblGroup.NetworkID", FieldDataType.Text, BrowseOperator.Contains)

                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Network ID", "tblGroup.NetworkID", "tblGroup.NetworkID", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            ' Phone label captions follow the Phone 1 and Phone 2 naming of the numbers they
            ' label.
            Case GroupPhoneLabel
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Phone 1 Label", "tblGroup.PhoneLabel", "tblGroup.PhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 1 Label", "tblGroup.PhoneLabel", "tblGroup.PhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Phone 1 Label", "tblGroup.PhoneLabel", "tblGroup.PhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 1 Label", "tblGroup.PhoneLabel", "tblGroup.PhoneLabel", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If

            Case GroupFaxLabel
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Phone 2 Label", "tblGroup.FaxLabel", "tblGroup.FaxLabel", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 2 Label", "tblGroup.FaxLabel", "tblGroup.FaxLabel", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Phone 2 Label", "tblGroup.FaxLabel", "tblGroup.FaxLabel", FieldDataType.Text, BrowseOperator.Contains)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Phone 2 Label", "tblGroup.FaxLabel", "tblGroup.FaxLabel", FieldDataType.Text, BrowseOperator.Contains)
                    End If
                End If
            Case GroupStatus
                ' Status IDs -23, -21 and -22 map to the OK, bad and warning titles from settings.
                ' Any other ID shows NULL. Group Status Pic maps the same three IDs to 1, 2 and 3,
                ' so change the two cases together.
                SetVariables(strGroup, Variables.TELLERASettings.GroupTitleSingular & " Status", "CASE tblGroup.GroupStatusID WHEN -23 THEN '" & Variables.TELLERASettings.GroupOKStatusTitle & "'" & _
                                                                                                                         " WHEN -21 THEN '" & Variables.TELLERASettings.GroupBadStatusTitle & "'" & _
                                                                                                                         " WHEN -22 THEN '" & Variables.TELLERASettings.GroupWarningStatusTitle & "'" & _
                                                                                                                         " ELSE NULL END", "tblGroup.GroupStatusID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupStatusPIC
                ' Picture index: -23 gives 1, -21 gives 2, -22 gives 3, in step with the titles in
                ' Group Status.
                SetVariables(strGroup, "Pic", "CASE tblGroup.GroupStatusID WHEN -23 THEN 1" & _
                                                                                     " WHEN -21 THEN 2" & _
                                                                                     " WHEN -22 THEN 3" & _
                                                                                     " ELSE NULL END", "tblGroup.GroupStatusID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            ' The raw group columns from here through DefaultContactID mostly use the column name
            ' as the caption and are typed Text with EqualTo, even for numeric keys and flags.
            Case GroupID
                SetVariables(strGroup, "ID", "tblGroup.ID", "tblGroup.ID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupStatusID
                SetVariables(strGroup, "GroupStatusID", "tblGroup.GroupStatusID", "tblGroup.GroupStatusID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseGroupTypeID
                SetVariables(strGroup, "GroupTypeID", "tblGroup.GroupTypeID", "tblGroup.GroupTypeID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseRatePlanID
                SetVariables(strGroup, "RatePlanID", "tblGroup.RatePlanID", "tblGroup.RatePlanID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseEventCoordID
                SetVariables(strGroup, "EventCoordID", "tblGroup.EventCoordID", "tblGroup.EventCoordID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseSalesCategoryID
                SetVariables(strGroup, "SalesCategoryID", "tblGroup.SalesCategoryID", "tblGroup.SalesCategoryID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseSalesRepID
                SetVariables(strGroup, "SalesRepID", "tblGroup.SalesRepID", "tblGroup.SalesRepID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowsePayTypeID
                SetVariables(strGroup, "PayTypeID", "tblGroup.PayTypeID", "tblGroup.PayTypeID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseVIP
                SetVariables(strGroup, "VIP", "tblGroup.VIP", "tblGroup.VIP", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupBrowseActive
                SetVariables(strGroup, "Active", "tblGroup.Active", "tblGroup.Active", FieldDataType.Text, BrowseOperator.EqualTo, True)
            ' ContactActive and ContactID read tblContact but sit at group level, so the group
            ' query must join that alias.
            Case ContactActive
                SetVariables(strGroup, "Active", "tblContact.Active", "tblContact.Active", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case ContactID
                SetVariables(strGroup, "ContactID", "tblContact.ID", "tblContact.ID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case DefineContact
                SetVariables(strGroup, "ContactRequired", "tblGroup.DefineContacts", "tblGroup.DefineContacts", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case DefaultContactID
                SetVariables(strGroup, "DefaultContactID", "tblGroup.ContactID", "tblGroup.ContactID", FieldDataType.Text, BrowseOperator.EqualTo, True)
            Case GroupPricingPlan
                ' These group lookups filter on the foreign key stored in tblGroup, not on the
                ' joined table's ID.
                SetVariables(strGroup, "Pricing Plan", "tblRatePlan.Description", "tblGroup.RatePlanID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupPaymentType
                SetVariables(strGroup, Variables.TELLERASettings.PaymentTypeTitleSingular, "tblPaymentType.Description", "tblGroup.PayTypeID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupEventCoordinator
                SetVariables(strGroup, Variables.TELLERASettings.EventCoordinatorTitle, "tblEventCoordinator.UserName", "tblEventCoordinator.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupSalesCategory
                SetVariables(strGroup, Variables.TELLERASettings.SalesCategoryTitleSingular, "tblSalesCategory.Description", "tblGroup.SalesCategoryID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Group account shows tblAccount.Description and filters on tblGroup.AccountID.
            Case GroupAccount
                SetVariables(strGroup, "Account", "tblAccount.Description", "tblGroup.AccountID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Account Number reads tblAccount.Account as Text with EqualTo.
            Case AccountNo
                SetVariables(strGroup, "Account Number", "tblAccount.Account", "tblAccount.Account", FieldDataType.Text, BrowseOperator.EqualTo)
            Case GroupURL
                SetVariables(strGroup, "URL", "tblGroup.URL", "tblGroup.URL", FieldDataType.Text, BrowseOperator.Contains)
            ' Group billing reference and PO number are always Text with Contains, unlike the
            ' reservation-level cases that switch on the validation settings.
            Case GroupBillingReference
                SetVariables(strGroup, Variables.TELLERASettings.BillingReferenceTitleSingular, "tblGroup.BillingReference", "tblGroup.BillingReference", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupPONumber
                SetVariables(strGroup, Variables.TELLERASettings.PONumberTitle, "tblGroup.PONumber", "tblGroup.PONumber", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupSalesperson
                SetVariables(strGroup, Variables.TELLERASettings.SalespersonTitle, "tblSalesperson.UserName", "tblGroup.SalesRepID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Reads the GroupWebUser alias; the reservation's everyday user reads sWebUser.
            Case GroupWebUser
                SetVariables(strGroup, "Web User", "GroupWebUser.UserName", "GroupWebUser.UserName", FieldDataType.Text, BrowseOperator.Contains)
            ' Group audit fields on tblGroup, with the usual Text and DateTime split.
            Case GroupDateAdded
                SetVariables(strGroup, "Date Added", "tblGroup.DateAdded", "tblGroup.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupAddedBy
                SetVariables(strGroup, "Added By", "tblGroup.AddedBy", "tblGroup.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupDateChanged
                SetVariables(strGroup, "Date Changed", "tblGroup.DateChanged", "tblGroup.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupChangedBy
                SetVariables(strGroup, "Changed By", "tblGroup.ChangedBy", "tblGroup.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            ' Group Active uses the same group-or-reservation branching as the address fields,
            ' with the zero-or-'Yes' display.
            Case GroupActive
                If Filter Is Nothing Then
                    If TypeOf Me Is BrowseFieldGroup Then
                        SetVariables(strGroup, "Active", "CASE WHEN tblGroup.Active = 0 THEN NULL ELSE 'Yes' END", "tblGroup.Active", FieldDataType.List, BrowseOperator.EqualTo, True)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Active", "CASE WHEN tblGroup.Active = 0 THEN NULL ELSE 'Yes' END", "tblGroup.Active", FieldDataType.List, BrowseOperator.EqualTo, True)
                    End If
                Else
                    If Filter.BrowseMode = TELLERA.Common.Constants.BrowseMode.Group Then
                        SetVariables(strGroup, "Active", "CASE WHEN tblGroup.Active = 0 THEN NULL ELSE 'Yes' END", "tblGroup.Active", FieldDataType.List, BrowseOperator.EqualTo, True)
                    Else
                        SetVariables(strReservation, Variables.TELLERASettings.GroupTitleSingular & " Active", "CASE WHEN tblGroup.Active = 0 THEN NULL ELSE 'Yes' END", "tblGroup.Active", FieldDataType.List, BrowseOperator.EqualTo, True)
                    End If
                End If
            ' VIP and Require Contacts are group flags with the zero-or-'Yes' display. The raw
            ' GroupBrowseVIP and DefineContact cases above expose the same columns as Text.
            Case GroupVIP
                SetVariables(strGroup, "VIP", "CASE WHEN tblGroup.VIP = 0 THEN NULL ELSE 'Yes' END", "tblGroup.VIP", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupDefineContact
                SetVariables(strGroup, "Require Contacts", "CASE WHEN tblGroup.DefineContacts = 0 THEN NULL ELSE 'Yes' END", "tblGroup.DefineContacts", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Contact fields sit at strContact level and read tblContact.
            Case GCContact
                SetVariables(strContact, "Contact Name", "tblContact.Contact", "tblContact.Contact", FieldDataType.Text, BrowseOperator.Contains)
            Case GCTitle
                SetVariables(strContact, "Title", "tblContact.Title", "tblContact.Title", FieldDataType.Text, BrowseOperator.Contains)

            ' As elsewhere, Phone is captioned Phone 1 and Fax is captioned Phone 2.
            Case ContactPhone1
                SetVariables(strContact, "Contact Phone 1", "tblContact.Phone", "tblContact.Phone", FieldDataType.Text, BrowseOperator.Contains)
            Case ContactPhone2
                SetVariables(strContact, "Contact Phone 2", "tblContact.Fax", "tblContact.Fax", FieldDataType.Text, BrowseOperator.Contains)
            Case ContactEmailAddress
                SetVariables(strContact, "Contact Email Address", "tblContact.EmailAddress", "tblContact.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
            Case FirstContactAddress1
                ' The first-contact address cases choose their level from the subclass alone and
                ' never look at Filter. A BrowseFieldReservation instance gets the reservation
                ' level and a title-prefixed caption; any other instance gets the contact level.
                If TypeOf Me Is BrowseFieldReservation Then
                    ' A NULL UseGroupAddress fails the = 0 test, so such a contact shows the
                    ' group's address instead of its own.
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Address Line 1", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", _
                                    "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strContact, "Address Line 1", _
               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", _
                   "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", FieldDataType.Text, BrowseOperator.Contains)
                End If
            Case FirstContactAddress2
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Address Line 2", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strContact, "Address Line 2", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", FieldDataType.Text, BrowseOperator.Contains)
                End If
            Case FirstContactCity
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " City", _
                                               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", _
                                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", FieldDataType.Text, BrowseOperator.Contains)
                Else

                    SetVariables(strContact, "City", _
                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", _
                  "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", FieldDataType.Text, BrowseOperator.Contains)
                End If
            Case FirstContactState
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " State", _
                               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strContact, "State", _
                  "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", _
                   "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", FieldDataType.Text, BrowseOperator.Contains)

                End If
            Case FirstContactZipCode
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Zip Code", _
                              "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", _
                               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strContact, "Zip Code", _
                         "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", _
                          "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", FieldDataType.Text, BrowseOperator.Contains)
                End If
            Case FirstContactCountry
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Country", _
                               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", FieldDataType.Text, BrowseOperator.Contains)
                Else
                    SetVariables(strContact, "Country", _
                       "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", _
                        "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", FieldDataType.Text, BrowseOperator.Contains)
                End If
            Case FirstContactNotes
                If TypeOf Me Is BrowseFieldReservation Then
                    SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Notes", "tblContact.Notes", "tblContact.Notes", FieldDataType.Text, BrowseOperator.Contains)
                Else

                    SetVariables(strContact, "Notes", "tblContact.Notes", "tblContact.Notes", FieldDataType.Text, BrowseOperator.Contains)
                End If
            ' The default contact reads the tblDefaultContact alias, separate from tblContact, so
            ' both contacts can be joined at once.
            Case DefaultContactName
                SetVariables(strContact, "Default Contact Name", "tblDefaultContact.Contact", "tblDefaultContact.Contact", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactTitle
                SetVariables(strContact, "Default Contact Title", "tblDefaultContact.Title", "tblDefaultContact.Title", FieldDataType.Text, BrowseOperator.Contains)

            Case DefaultContactAddress1
                ' The default contact uses the tblDefaultContact alias and falls back to
                ' tblGroup's address when UseGroupAddress is nonzero.
                SetVariables(strContact, "Default Contact Address Line 1", _
                                 "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Address1 ELSE tblGroup.Address1 END", _
                                      "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Address1 ELSE tblGroup.Address1 END", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactAddress2
                SetVariables(strContact, "Default Contact Address Line 2", _
                                "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Address2 ELSE tblGroup.Address2 END", _
                                     "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Address2 ELSE tblGroup.Address2 END", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactCity
                SetVariables(strContact, "Default Contact City", _
                                "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.City ELSE tblGroup.City END", _
                                     "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.City ELSE tblGroup.City END", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactState
                SetVariables(strContact, "Default Contact State", _
                             "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.State ELSE tblGroup.State END", _
                                  "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.State ELSE tblGroup.State END", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactZipCode
                SetVariables(strContact, "Default Contact Zip Code", _
                              "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.ZipCode ELSE tblGroup.ZipCode END", _
                                   "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.ZipCode ELSE tblGroup.ZipCode END", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactCountry
                SetVariables(strContact, "Default Contact Country", _
                             "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Country ELSE tblGroup.Country END", _
                                  "CASE WHEN tblDefaultContact.UseGroupAddress = 0 THEN tblDefaultContact.Country ELSE tblGroup.Country END", FieldDataType.Text, BrowseOperator.Contains)
            ' Default contact phones keep the Phone 1 and Phone 2 naming.
            Case DefaultContactPhone1
                SetVariables(strContact, "Default Contact Phone 1", "tblDefaultContact.Phone", "tblDefaultContact.Phone", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactPhone2
                SetVariables(strContact, "Default Contact Phone 2", "tblDefaultContact.Fax", "tblDefaultContact.Fax", FieldDataType.Text, BrowseOperator.Contains)
            Case DefaultContactEmailAddress
                SetVariables(strContact, "Default Contact Email Address", "tblDefaultContact.EmailAddress", "tblDefaultContact.EmailAddress", FieldDataType.Text, BrowseOperator.Contains)
            ' The '2'-suffixed first-contact fields are always at reservation level, whatever the
            ' subclass.
            Case ReservationContactAddress1
                ' Same SQL and caption as FirstContactAddress1 on a BrowseFieldReservation, but
                ' with no subclass test.
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Address Line 1", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", _
                                    "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address1 ELSE tblGroup.Address1 END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationContactAddress2
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Address Line 2", _
                                "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Address2 ELSE tblGroup.Address2 END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationContactCity
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " City", _
                            "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", _
                             "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.City ELSE tblGroup.City END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationContactState
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " State", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", _
                                   "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.State ELSE tblGroup.State END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationContactZipCode
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Zip Code", _
                               "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", _
                                 "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.ZipCode ELSE tblGroup.ZipCode END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationContactCountry
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Country", _
                                  "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", _
                                    "CASE WHEN tblContact.UseGroupAddress = 0 THEN tblContact.Country ELSE tblGroup.Country END", FieldDataType.Text, BrowseOperator.Contains)
            ' Notes read tblContact.Notes directly, with no group fallback.
            Case ReservationContactNotes
                SetVariables(strReservation, Variables.TELLERASettings.FirstContactTitle & " Notes", "tblContact.Notes", "tblContact.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltAddress1
                ' The second contact uses the tblAltContact alias, with the same UseGroupAddress
                ' fallback to the group's address.
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Address Line 1", _
                                "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Address1 ELSE tblGroup.Address1 END", _
                                 "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Address1 ELSE tblGroup.Address1 END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltAddress2
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Address Line 2", _
                             "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Address2 ELSE tblGroup.Address2 END", _
                              "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Address2 ELSE tblGroup.Address2 END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltCity
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " City", _
                             "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.City ELSE tblGroup.City END", _
                              "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.City ELSE tblGroup.City END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltState
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " State", _
                            "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.State ELSE tblGroup.State END", _
                             "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.State ELSE tblGroup.State END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltZipCode
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Zip Code", _
                          "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.ZipCode ELSE tblGroup.ZipCode END", _
                           "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.ZipCode ELSE tblGroup.ZipCode END", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAltCountry
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Country", _
                             "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Country ELSE tblGroup.Country END", _
                              "CASE WHEN tblAltContact.UseGroupAddress = 0 THEN tblAltContact.Country ELSE tblGroup.Country END", FieldDataType.Text, BrowseOperator.Contains)
            ' Second-contact notes read tblAltContact.Notes, with no group fallback.
            Case ReservationAltNotes
                SetVariables(strReservation, Variables.TELLERASettings.SecondContactTitle & " Notes", "tblAltContact.Notes", "tblAltContact.Notes", FieldDataType.Text, BrowseOperator.Contains)

            ' Contact external reference uses the ExternalReferenceTitle caption without a group
            ' prefix.
            Case GCExternalReference
                SetVariables(strContact, Variables.TELLERASettings.ExternalReferenceTitle, "tblContact.ExternalReference", "tblContact.ExternalReference", FieldDataType.Text, BrowseOperator.Contains)
            ' Contact Active uses the zero-or-'Yes' display; the raw ContactActive case above
            ' exposes the same column as Text.
            Case GCActive
                SetVariables(strContact, "Active", "CASE WHEN tblContact.Active = 0 THEN NULL ELSE 'Yes' END", "tblContact.Active", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Contact audit fields on tblContact.
            Case GCDateAdded
                SetVariables(strContact, "Date Added", "tblContact.DateAdded", "tblContact.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GCAddedBy
                SetVariables(strContact, "Added By", "tblContact.AddedBy", "tblContact.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GCDateChanged
                SetVariables(strContact, "Date Changed", "tblContact.DateChanged", "tblContact.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GCChangedBy
                SetVariables(strContact, "Changed By", "tblContact.ChangedBy", "tblContact.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)

            ' Campus course fields sit at strCourse level and read tblCampusCourse. The ID uses
            ' the ID-style flags.
            Case CampusCourseID
                SetVariables(strCourse, "Course ID", "tblCampusCourse.ID", "tblCampusCourse.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            ' Academic unit lookup, with its caption from AcademicUnitTitleSingular.
            Case CampusUnit_DN
                SetVariables(strCourse, Variables.TELLERASettings.AcademicUnitTitleSingular, "tblCampusUnit.UnitDescription", "tblCampusUnit.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' CRN is free text with Contains.
            Case CampusCRN
                SetVariables(strCourse, "CRN", "tblCampusCourse.CRN", "tblCampusCourse.CRN", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusSubject_DN
                ' ISNULL on each part stops one missing piece from turning the whole string NULL.
                ' A course with no section gives 'MATH 101 ' with a trailing space.
                SetVariables(strCourse, strCourse, "ISNULL(tblCampusSubject.SubjectCode, '') + ' ' + ISNULL(tblCampusCourse.Course, '') + ' ' + ISNULL(tblCampusCourse.Section, '')", _
                                                       "ISNULL(tblCampusSubject.SubjectCode, '') + ' ' + ISNULL(tblCampusCourse.Course, '') + ' ' + ISNULL(tblCampusCourse.Section, '')", FieldDataType.Text, BrowseOperator.Contains)
            ' Course number and section are the second and third parts of the combined subject
            ' string above.
            Case CampusCourse
                SetVariables(strCourse, "Course Number", "tblCampusCourse.Course", "tblCampusCourse.Course", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusCourseSection
                SetVariables(strCourse, "Section", "tblCampusCourse.Section", "tblCampusCourse.Section", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusCourseTitle
                SetVariables(strCourse, "Course Title", "tblCampusCourse.CourseTitle", "tblCampusCourse.CourseTitle", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusNotes
                SetVariables(strCourse, "Notes", "tblCampusCourse.Notes", "tblCampusCourse.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusInstructor_DN
                ' Filters on the course's InstructorID rather than the instructor table's ID.
                SetVariables(strCourse, "Instructor", "tblCampusInstructor.Description", "tblCampusCourse.InstructorID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Subject lookup, with its caption from SubjectTitleSingular.
            Case CampusSubject
                SetVariables(strCourse, Variables.TELLERASettings.SubjectTitleSingular, "tblCampusSubject.SubjectDescription", "tblCampusSubject.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Enrollment columns are numeric with count-style flags; the campus totals sum them
            ' with SUM DISTINCT.
            Case CampusCourseEstimatedEnrollment
                SetVariables(strCourse, "Est Enroll", "tblCampusCourse.EstimatedEnrollment", "tblCampusCourse.EstimatedEnrollment", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusCourseActualEnrollment
                SetVariables(strCourse, "Act Enroll", "tblCampusCourse.ActualEnrollment", "tblCampusCourse.ActualEnrollment", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            ' Credit hours is a numeric column with count-style flags.
            Case CampusCourseCreditHours
                SetVariables(strCourse, "Credit Hours", "tblCampusCourse.CreditHours", "tblCampusCourse.CreditHours", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusState
                ' RecordState 0 to 3 maps to blank, New, Edited and Cancelled, and anything else
                ' is blank. The course dates State case uses the same mapping, so change them
                ' together.
                SetVariables(strCourse, "State", "CASE tblCampusCourse.RecordState WHEN 0 THEN '' WHEN 1 THEN 'New' WHEN 2 THEN 'Edited' WHEN 3 THEN 'Cancelled' ELSE '' END", "tblCampusCourse.RecordState", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusReservationID
                ' A ReservationID of 0 displays as NULL. The filter compares the raw column, so 0
                ' is still matched.
                SetVariables(strCourse, "Reservation ID", "CASE WHEN tblCampusCourse.ReservationID = 0 THEN NULL ELSE tblCampusCourse.ReservationID END", "tblCampusCourse.ReservationID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            Case CampusUnitSecurity
                ' Evaluates to 1 when the signed-in user's academic unit has the course's subject
                ' in tblCampusUnitSubject, and 0 otherwise. The user's ID is written into the SQL
                ' when SetField runs, so the expression belongs to that one user.
                SetVariables(strCourse, Variables.TELLERASettings.AcademicUnitTitleSingular & " Access", _
                    "CASE WHEN EXISTS (SELECT tblCampusUnitSubject.SubjectID FROM tblCampusUnitSubject INNER JOIN dbo.tblUser ON tblCampusUnitSubject.UnitID = tblUser.AcademicUnitID WHERE tblCampusUnitSubject.SubjectID = tblCampusCourse.SubjectID AND tblUser.ID = " & Variables.TELLERAUser.ID & ") THEN 1 ELSE 0 END", _
                    "CASE WHEN EXISTS (SELECT tblCampusUnitSubject.SubjectID FROM tblCampusUnitSubject INNER JOIN dbo.tblUser ON tblCampusUnitSubject.UnitID = tblUser.AcademicUnitID WHERE tblCampusUnitSubject.SubjectID = tblCampusCourse.SubjectID AND tblUser.ID = " & Variables.TELLERAUser.ID & ") THEN 1 ELSE 0 END", _
                    FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusCourseCrossListed
                ' A child course (nonzero SISCrossListParentID) shows 'Yes', and a course that
                ' other courses point to as parent shows '*Yes'. The filter treats both as 1, so
                ' the list cannot tell parent from child.
                SetVariables(strCourse, Variables.TELLERASettings.SISTitle & " XList", _
                             "CASE WHEN tblCampusCourse.SISCrossListParentID <> 0 THEN 'Yes' WHEN EXISTS (SELECT TOP 1 Course.ID FROM tblCampusCourse AS Course WHERE Course.SISCrossListParentID = tblCampusCourse.ID) THEN '*Yes' ELSE NULL END", _
                             "CASE WHEN tblCampusCourse.SISCrossListParentID <> 0 THEN 1 WHEN EXISTS (SELECT TOP 1 Course.ID FROM tblCampusCourse AS Course WHERE Course.SISCrossListParentID = tblCampusCourse.ID) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case AcademicMultipleDates
                ' 'Yes' when the course has more than one active course dates row. The filter gives
                ' 1 or 0 for the same test.
                SetVariables(strCourse, "Multiple Dates", _
                             "CASE WHEN (SELECT COUNT(CourseDates.ID) FROM tblCampusCourseDates AS CourseDates WHERE CourseDates.CourseID = tblCampusCourse.ID AND CourseDates.Active <> 0) > 1 THEN 'Yes' ELSE NULL END", _
                             "CASE WHEN (SELECT COUNT(CourseDates.ID) FROM tblCampusCourseDates AS CourseDates WHERE CourseDates.CourseID = tblCampusCourse.ID AND CourseDates.Active <> 0) > 1 THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case SharesSpace
                ' A child course shows its parent's subject code, course number and section. A
                ' course that others point to shows '*Parent'. Both filter as 1.
                SetVariables(strCourse, "Shares Space", _
                             "CASE WHEN tblCampusCourse.CrossListParentID <> 0 THEN (SELECT ISNULL(CS.SubjectCode, '') + ' ' + ISNULL(C.Course, '') + ' ' + ISNULL(C.Section, '') FROM tblCampusCourse AS C INNER JOIN tblCampusSubject AS CS ON C.SubjectID = CS.ID WHERE C.ID = tblCampusCourse.CrossListParentID) WHEN EXISTS (SELECT TOP 1 Course.ID FROM tblCampusCourse AS Course WHERE Course.CrossListParentID = tblCampusCourse.ID) THEN '*Parent' ELSE NULL END", _
                             "CASE WHEN tblCampusCourse.CrossListParentID <> 0 THEN 1 WHEN EXISTS (SELECT TOP 1 Course.ID FROM tblCampusCourse AS Course WHERE Course.CrossListParentID = tblCampusCourse.ID) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Exposes the raw CrossListParentID as Numeric with EqualTo and no trailing flags.
            Case SharesSpaceParent
                SetVariables(strCourse, "CrossListParentID", "tblCampusCourse.CrossListParentID", "tblCampusCourse.CrossListParentID", FieldDataType.Numeric, BrowseOperator.EqualTo)
            ' Course audit fields on tblCampusCourse.
            Case DateAdded
                SetVariables(strCourse, "Date Added", "tblCampusCourse.DateAdded", "tblCampusCourse.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusCourseAddedBy
                SetVariables(strCourse, "Added By", "tblCampusCourse.AddedBy", "tblCampusCourse.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusCourseDateChanged
                SetVariables(strCourse, "Date Changed", "tblCampusCourse.DateChanged", "tblCampusCourse.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusCourseChangedBy
                SetVariables(strCourse, "Changed By", "tblCampusCourse.ChangedBy", "tblCampusCourse.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)

            ' Course dates fields sit at strCourseDates level, and the ID uses the ID-style flags.
            Case CampusCourseDatesID
                SetVariables(strCourseDates, "Course Dates ID", "tblCampusCourseDates.ID", "tblCampusCourseDates.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            Case CampusStartDate
                ' With Filter.SetMultipleCourseDates set, the query must join the EmptyCourseDates
                ' and MultipleCourseDates aliases, or this SQL will not compile. A row matched by
                ' either shows NULL instead of its own date. Without the flag, the plain column is
                ' used and those aliases are not needed.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    ' Both WHEN tests give NULL, so their order does not change the output; only a
                    ' row matched by neither alias shows its StartDate.
                    SetVariables(strCourseDates, "Start Date", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE tblCampusCourseDates.StartDate END", _
                                 "tblCampusCourseDates.StartDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                Else
                    SetVariables(strCourseDates, "Start Date", "tblCampusCourseDates.StartDate", "tblCampusCourseDates.StartDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                End If
            Case CampusEndDate
                ' Same EmptyCourseDates and MultipleCourseDates blanking as Start Date. The filter
                ' always compares the raw EndDate column.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, "End Date", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE tblCampusCourseDates.EndDate END", _
                                 "tblCampusCourseDates.EndDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                Else
                    SetVariables(strCourseDates, "End Date", "tblCampusCourseDates.EndDate", "tblCampusCourseDates.EndDate", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
                End If
            ' For example, a StartDate of 1 September and an EndDate of 3 September give 2 + 1 = 3
            ' days.
            Case AcademicDaysInDateRange
                ' Counts both the start and the end date, so a one-day range gives 1.
                SetVariables(strCourseDates, "Days In Date Range", "DATEDIFF(dd, tblCampusCourseDates.StartDate, tblCampusCourseDates.EndDate) + 1", "DATEDIFF(dd, tblCampusCourseDates.StartDate, tblCampusCourseDates.EndDate) + 1", FieldDataType.Numeric, BrowseOperator.EqualTo, True, False)
            Case CampusStartTime
                ' Same blanking rule as Start Date, applied to StartTime.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, "Start Time", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE tblCampusCourseDates.StartTime END", _
                                 "tblCampusCourseDates.StartTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
                Else
                    SetVariables(strCourseDates, "Start Time", "tblCampusCourseDates.StartTime", "tblCampusCourseDates.StartTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
                End If
            Case CampusEndTime
                ' Same blanking rule as Start Date, applied to EndTime.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, "End Time", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE tblCampusCourseDates.EndTime END", _
                                 "tblCampusCourseDates.EndTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
                Else
                    SetVariables(strCourseDates, "End Time", "tblCampusCourseDates.EndTime", "tblCampusCourseDates.EndTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
                End If
            ' The Location expression depends on four switches: Filter.SetMultipleCourseDates, a
            ' nonzero Filter.ScenarioID, Filter.Published and the CampusManualPublish setting.
            ' Each branch expects different table aliases to be joined by the query that uses it.
            ' With SetMultipleCourseDates set, every branch wraps its value so rows matched by
            ' EmptyCourseDates or MultipleCourseDates show NULL.
            Case CampusLocation
                ' SetMultipleCourseDates is tested first, so whether the blanking wrapper applies
                ' is settled before the scenario and publish tests are made.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    ' Any nonzero ScenarioID, positive or negative, counts as a scenario.
                    If Not Filter Is Nothing AndAlso Filter.ScenarioID <> 0 Then
                        If Filter.Published Then
                            ' getCampusBuilding receives the building alias name as a string, and
                            ' its result is put into the SQL ahead of ' ' and the room.
                            If Variables.TELLERASettings.CampusManualPublish Then

                                ' Published with manual publish: the room comes from the
                                ' reservation's booking with the lowest ID, so a reservation with
                                ' several bookings in different rooms shows only that one room.
                                SetVariables(strCourseDates, "Location", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                            "(SELECT " & getCampusBuilding("CSPBLDG") & " + ' ' + CSPR.Room " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblBuilding AS CSPBLDG ON CSPR.BuildingID = CSPBLDG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.ReservationID = tblCampusCourse.ReservationID)) END", _
                                             "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                            Else
                                ' Published in a scenario without manual publish: room ID -1 shows
                                ' '(unassigned)'. This is the only Location branch that filters as
                                ' a List rather than a ParentChildComboBox.
                                SetVariables(strCourseDates, "Location", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN '(unassigned)' ELSE " & getCampusBuilding("tblCampusCourseDatesBuilding") & _
                                             " + ' ' + tblCampusCourseDatesRoom.Room END", "tblCampusCourseDates.RoomID", FieldDataType.List, BrowseOperator.EqualTo, True)
                            End If
                        Else
                            ' Unpublished scenario: the room is picked in order of precedence. The
                            ' sibling parent's room comes first, then the cross-listed course's
                            ' room, and only then the scenario's own room, where -1 means
                            ' '(unassigned)'. Each source needs its ScenarioSiblingParent*,
                            ' ScenarioCrossList* and Scenario* aliases joined. Filtering always
                            ' uses ScenarioRoom.ID, whichever room is displayed.
                            SetVariables(strCourseDates, "Location", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE CASE WHEN ScenarioSiblingParentRoom.ID Is Not Null THEN " & getCampusBuilding("ScenarioSiblingParentBuilding") & " + ' ' + " & _
                                             "ScenarioSiblingParentRoom.Room WHEN ScenarioCrossListRoom.ID Is Not Null THEN " & getCampusBuilding("ScenarioCrossListBuilding") & " + ' ' + ScenarioCrossListRoom.Room ELSE " & _
                                             "CASE ScenarioRoom.ID WHEN -1 THEN '(unassigned)' ELSE " & getCampusBuilding("ScenarioBuilding") & " + ' ' + ScenarioRoom.Room END END END", _
                                             "ScenarioRoom.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        End If
                    Else
                        ' No scenario: this repeats the manual-publish and plain cases above. The
                        ' published case again takes the lowest-ID booking of the course's
                        ' reservation.
                        If Not Filter Is Nothing AndAlso Filter.Published AndAlso Variables.TELLERASettings.CampusManualPublish Then
                            ' Multiple dates, no scenario, published with manual publish: the same
                            ' lowest-ID booking lookup through the course's ReservationID as in
                            ' the scenario branch.
                            SetVariables(strCourseDates, "Location", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                            "(SELECT " & getCampusBuilding("CSPBLDG") & " + ' ' + CSPR.Room " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblBuilding AS CSPBLDG ON CSPR.BuildingID = CSPBLDG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.ReservationID = tblCampusCourse.ReservationID)) END", _
                                         "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        Else
                            ' Multiple-dates default: the course date's own room, with -1 shown as
                            ' '(unassigned)', inside the blanking wrapper.
                            SetVariables(strCourseDates, "Location", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN '(unassigned)' ELSE " & _
                                                                            getCampusBuilding("tblCampusCourseDatesBuilding") & " + ' ' + tblCampusCourseDatesRoom.Room END END", _
                                     "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        End If
                    End If
                Else
                    ' Single-date branches have no blanking wrapper, so they do not reference the
                    ' EmptyCourseDates and MultipleCourseDates aliases.
                    If Not Filter Is Nothing AndAlso Filter.ScenarioID <> 0 Then
                        If Filter.Published Then
                            If Variables.TELLERASettings.CampusManualPublish Then
                                ' Single-date form of the manual-publish lookup. The booking is
                                ' found through CourseDatesID rather than ReservationID, so each
                                ' course date row resolves its own room.
                                SetVariables(strCourseDates, "Location", "(SELECT " & getCampusBuilding("CSPBLDG") & " + ' ' + CSPR.Room " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblBuilding AS CSPBLDG ON CSPR.BuildingID = CSPBLDG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.CourseDatesID = tblCampusCourseDates.ID))", _
                                             "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                            Else
                                ' Same expression as the default location. Unlike its
                                ' multiple-dates counterpart in the scenario branch, it filters as
                                ' ParentChildComboBox.
                                SetVariables(strCourseDates, "Location", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN '(unassigned)' ELSE " & getCampusBuilding("tblCampusCourseDatesBuilding") & " + ' ' + " & _
                                             "tblCampusCourseDatesRoom.Room END", "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                            End If
                        Else
                            ' Single-date unpublished scenario. ISNULL(ScenarioRoom.ID, -1) makes
                            ' a missing ScenarioRoom join row show '(unassigned)' too, not just a
                            ' stored -1.
                            SetVariables(strCourseDates, "Location", "CASE WHEN ScenarioSiblingParentRoom.ID Is Not Null THEN " & getCampusBuilding("ScenarioSiblingParentBuilding") & " + ' ' + " & _
                                                                        "ScenarioSiblingParentRoom.Room WHEN ScenarioCrossListRoom.ID Is Not Null THEN " & getCampusBuilding("ScenarioCrossListBuilding") & " + ' ' + ScenarioCrossListRoom.Room ELSE " & _
                                                                        "CASE ISNULL(ScenarioRoom.ID, -1) WHEN -1 THEN '(unassigned)' ELSE " & getCampusBuilding("ScenarioBuilding") & " + ' ' + ScenarioRoom.Room END END", _
                                         "ScenarioRoom.ID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        End If
                    Else
                        If Not Filter Is Nothing AndAlso Filter.Published AndAlso Variables.TELLERASettings.CampusManualPublish Then
                            ' No scenario, published and manual publish: the room of the lowest-ID
                            ' booking tied to this course date row.
                            SetVariables(strCourseDates, "Location", "(SELECT " & getCampusBuilding("CSPBLDG") & " + ' ' + CSPR.Room " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblBuilding AS CSPBLDG ON CSPR.BuildingID = CSPBLDG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.CourseDatesID = tblCampusCourseDates.ID))", _
                                         "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        Else
                            ' Default location: the course date's own assigned room, with -1 shown
                            ' as '(unassigned)'.
                            SetVariables(strCourseDates, "Location", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN '(unassigned)' ELSE " & getCampusBuilding("tblCampusCourseDatesBuilding") & " + ' ' + " & _
                                         "tblCampusCourseDatesRoom.Room END", "tblCampusCourseDates.RoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
                        End If
                    End If
                End If

            ' Room-type counterpart of Location, with the same four-way branching and the same
            ' alias requirements. Each branch shows the type of whichever room its Location branch
            ' would show.
            Case CampusLocationType
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    If Not Filter Is Nothing AndAlso Filter.ScenarioID <> 0 Then
                        If Filter.Published Then
                            ' Manual publish reaches the type through tblCategoryGroup joined on
                            ' GroupingID, while the other branches use the
                            ' tblCampusCourseDatesRoomType alias.
                            If Variables.TELLERASettings.CampusManualPublish Then
                                ' Manual publish: the room type comes from tblCategoryGroup
                                ' through the room's GroupingID, for the reservation's lowest-ID
                                ' booking.
                                SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                            "(SELECT CSPCG.Description " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblCategoryGroup AS CSPCG ON CSPR.GroupingID = CSPCG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.ReservationID = tblCampusCourse.ReservationID)) END", _
                                             "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                            Else
                                ' A room ID of -1 shows NULL here, where Location shows
                                ' '(unassigned)'.
                                SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN NULL ELSE tblCampusCourseDatesRoomType.Description END", _
                                             "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                            End If
                        Else
                            ' Unpublished scenario: same sibling-parent, then cross-list, then
                            ' own-room precedence as the Location case, each with its matching
                            ' *RoomType alias. Filtering uses ScenarioRoomType.ID.
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE CASE WHEN ScenarioSiblingParentRoom.ID Is Not Null THEN ScenarioSiblingParentRoomType.Description WHEN ScenarioCrossListRoom.ID Is Not Null THEN ScenarioCrossListRoomType.Description ELSE " & _
                                             "CASE ScenarioRoom.ID WHEN -1 THEN '(unassigned)' ELSE ScenarioRoomType.Description END END END", _
                                             "ScenarioRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        End If
                    Else
                        ' Multiple dates, no scenario, published with manual publish: the
                        ' reservation-based lookup through tblCategoryGroup.
                        If Not Filter Is Nothing AndAlso Filter.Published AndAlso Variables.TELLERASettings.CampusManualPublish Then
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                            "(SELECT CSPCG.Description " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblCategoryGroup AS CSPCG ON CSPR.GroupingID = CSPCG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.ReservationID = tblCampusCourse.ReservationID)) END", _
                                         "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        Else
                            ' Default room type inside the blanking wrapper; -1 shows NULL.
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN NULL ELSE tblCampusCourseDatesRoomType.Description END END", _
                                         "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        End If
                    End If
                Else
                    If Not Filter Is Nothing AndAlso Filter.ScenarioID <> 0 Then
                        If Filter.Published Then
                            If Variables.TELLERASettings.CampusManualPublish Then
                                ' The single-date manual-publish form finds the booking by
                                ' CourseDatesID, so each course date row gets its own room type.
                                SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "(SELECT CSPCG.Description " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblCategoryGroup AS CSPCG ON CSPR.GroupingID = CSPCG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.CourseDatesID = tblCampusCourseDates.ID))", _
                                             "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                            Else
                                SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN NULL ELSE tblCampusCourseDatesRoomType.Description END", _
                                             "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                            End If
                        Else
                            ' ISNULL(ScenarioRoom.ID, -1) treats a missing scenario room row like
                            ' an unassigned one, which shows NULL here rather than '(unassigned)'.
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE WHEN ScenarioSiblingParentRoom.ID Is Not Null THEN ScenarioSiblingParentRoomType.Description WHEN ScenarioCrossListRoom.ID Is Not Null THEN ScenarioCrossListRoomType.Description ELSE " & _
                                         "CASE ISNULL(ScenarioRoom.ID, -1) WHEN -1 THEN NULL ELSE ScenarioRoomType.Description END END", _
                                         "ScenarioRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        End If
                    Else
                        If Not Filter Is Nothing AndAlso Filter.Published AndAlso Variables.TELLERASettings.CampusManualPublish Then
                            ' No scenario, published and manual publish: the room type of the
                            ' lowest-ID booking tied to this course date row.
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "(SELECT CSPCG.Description " & _
                                                                                "FROM dbo.tblBooking AS CSPB INNER JOIN dbo.tblRoom AS CSPR ON CSPB.RoomID = CSPR.ID " & _
                                                                                    "INNER JOIN dbo.tblCategoryGroup AS CSPCG ON CSPR.GroupingID = CSPCG.ID " & _
                                                                                "WHERE CSPB.ID = (SELECT MIN (SPB.ID) FROM dbo.tblBooking AS SPB WHERE SPB.CourseDatesID = tblCampusCourseDates.ID))", _
                                         "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        Else
                            ' Default room type with no scenario and no wrapper; the filter is
                            ' tblCampusCourseDatesRoomType.ID.
                            SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & "Type", "CASE tblCampusCourseDatesRoom.ID WHEN -1 THEN NULL ELSE tblCampusCourseDatesRoomType.Description END", _
                                         "tblCampusCourseDatesRoomType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
                        End If
                    End If
                End If
            Case CampusDays_DN
                ' Each day flag has its own field, all captioned 'Days', so a filter can pick one
                ' weekday.
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Sunday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Sunday", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Monday through Saturday repeat the Sunday form on their own columns, all captioned
            ' 'Days'.
            Case CampusMonday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Monday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Monday", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusTuesday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Tuesday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Tuesday", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusWednesday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Wednesday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Wednesday", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusThursday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Thursday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Thursday", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusFriday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Friday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Friday", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusSaturday_DN
                SetVariables(strCourseDates, "Days", "CASE WHEN tblCampusCourseDates.Saturday = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.Saturday", FieldDataType.List, BrowseOperator.EqualTo, True)

            Case CampusDayNames, OccurFilter
                ' Days uses the same blanking rule with one difference: a MultipleCourseDates
                ' match shows '(multiple)' instead of NULL. Display and filter use the same
                ' expression, so '(multiple)' can be picked as a list value. dbo.CampusDaysOfWeek
                ' receives the seven day flags Sunday first, and that order must match the
                ' function's parameters.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    ' Here the order of the WHEN tests matters: a row matched by both aliases
                    ' shows NULL, because EmptyCourseDates is tested first.
                    SetVariables(strCourseDates, "Days", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                    "WHEN MultipleCourseDates.ID Is Not Null THEN '(multiple)' ELSE " & _
                                                                    "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
                                    "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday) END", _
                                 "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                "WHEN MultipleCourseDates.ID Is Not Null THEN '(multiple)' ELSE " & _
                                                                "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
                "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday) END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    ' Without the flag there is no '(multiple)' value; both display and filter are
                    ' whatever dbo.CampusDaysOfWeek returns.
                    SetVariables(strCourseDates, "Days", "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
                                    "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday)", _
                                 "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
                "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday)", FieldDataType.List, BrowseOperator.EqualTo, True)
                End If

            Case CourseDayOfWeek
                ' The weekday list of the advanced filter. The lines it adds are the single day
                ' fields (CampusMonday_DN and the others), one for each chosen day.
                SetVariables(strCourseDates, "Course Day Of The Week", "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
                                "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday)", _
                             "dbo.CampusDaysOfWeek(tblCampusCourseDates.Sunday, tblCampusCourseDates.Monday, tblCampusCourseDates.Tuesday, tblCampusCourseDates.Wednesday, " & _
            "tblCampusCourseDates.Thursday, tblCampusCourseDates.Friday, tblCampusCourseDates.Saturday)", FieldDataType.List, BrowseOperator.EqualTo, True)

            Case FinalExamNotRequired_DN
                ' ISNULL(..., 0) makes a NULL FinalExamNotRequired display as not required, just
                ' like 0.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, "Final Exam Not Required", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                                        "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                                                    "CASE WHEN ISNULL(tblCampusCourseDates.FinalExamNotRequired, 0) = 0 THEN NULL ELSE 'Yes' END END", _
                                 "tblCampusCourseDates.FinalExamNotRequired", FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    SetVariables(strCourseDates, "Final Exam Not Required", "CASE WHEN ISNULL(tblCampusCourseDates.FinalExamNotRequired, 0) = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.FinalExamNotRequired", FieldDataType.List, BrowseOperator.EqualTo, True)
                End If
            ' Builds the text from BuildingCode directly rather than through getCampusBuilding,
            ' and reads the FinalExam room and building aliases.
            Case FinalExamLocation_DN
                ' A final exam room ID of -1 shows '(no preference)'.
                SetVariables(strCourseDates, "Final Exam " & Variables.TELLERASettings.RoomTitleSingular, "CASE tblCampusCourseDatesFinalExamRoom.ID WHEN -1 THEN '(no preference)' ELSE " & _
                             "tblCampusCourseDatesFinalExamBuilding.BuildingCode + ' ' + tblCampusCourseDatesFinalExamRoom.Room END", "tblCampusCourseDates.FinalExamRoomID", FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            ' ISNULL(..., 0) treats a NULL SpecialExam as not special, so it shows blank rather
            ' than 'Yes'.
            Case SpecialExam_DN
                SetVariables(strCourseDates, "Special/Common Exam", "CASE WHEN ISNULL(tblCampusCourseDates.SpecialExam, 0) = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.SpecialExam", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' The special exam date is DateTime and its start and end times are Time, each read
            ' straight from its column.
            Case SpecialExamDate_DN
                SetVariables(strCourseDates, "Special/Common Exam Date", "tblCampusCourseDates.SpecialExamDate", "tblCampusCourseDates.SpecialExamDate", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SpecialExamStartTime_DN
                SetVariables(strCourseDates, "Special/Common Exam Start Time", "tblCampusCourseDates.SpecialExamStartTime", "tblCampusCourseDates.SpecialExamStartTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            Case SpecialExamEndTime_DN
                SetVariables(strCourseDates, "Special/Common Exam End Time", "tblCampusCourseDates.SpecialExamEndTime", "tblCampusCourseDates.SpecialExamEndTime", FieldDataType.Time, BrowseOperator.EqualTo, False, True, True)
            ' Percent fields pass True, False, False, True after EqualTo, as Discount Percent
            ' does.
            Case FinalExamLoadFactor_DN
                SetVariables(strCourseDates, "Final Exam Seat Fill Percentage", "tblCampusCourseDates.FinalExamLoadFactor", "tblCampusCourseDates.FinalExamLoadFactor", FieldDataType.Percent, BrowseOperator.EqualTo, True, False, False, True)
            Case CampusDatesState
                ' Same RecordState labels as the course-level State case.
                SetVariables(strCourseDates, "State", "CASE tblCampusCourseDates.RecordState WHEN 0 THEN '' WHEN 1 THEN 'New' WHEN 2 THEN 'Edited' WHEN 3 THEN 'Cancelled' ELSE '' END", "tblCampusCourseDates.RecordState", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case NoRoomRequired
                ' Same EmptyCourseDates and MultipleCourseDates blanking as the date fields.
                ' Otherwise a nonzero RoomNotRequired shows 'Yes'.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & " Not Required", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                                        "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                                                    "CASE WHEN tblCampusCourseDates.RoomNotRequired = 0 THEN NULL ELSE 'Yes' END END", _
                                 "tblCampusCourseDates.RoomNotRequired", FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    SetVariables(strCourseDates, Variables.TELLERASettings.RoomTitleSingular & " Not Required", "CASE WHEN tblCampusCourseDates.RoomNotRequired = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.RoomNotRequired", FieldDataType.List, BrowseOperator.EqualTo, True)
                End If
            Case PublishInSIS
                ' Same blanking rule, applied to PublishInSISRoom.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    ' The caption joins the SIS title and the room title, for example 'Publish In
                    ' SIS Room'.
                    SetVariables(strCourseDates, "Publish In " & Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.RoomTitleSingular, "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                                                        "WHEN MultipleCourseDates.ID Is Not Null THEN NULL ELSE " & _
                                                                                                    "CASE WHEN tblCampusCourseDates.PublishInSISRoom = 0 THEN NULL ELSE 'Yes' END END", _
                                 "tblCampusCourseDates.PublishInSISRoom", FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    SetVariables(strCourseDates, "Publish In " & Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.RoomTitleSingular, "CASE WHEN tblCampusCourseDates.PublishInSISRoom = 0 THEN NULL ELSE 'Yes' END", "tblCampusCourseDates.PublishInSISRoom", FieldDataType.List, BrowseOperator.EqualTo, True)
                End If
            ' Seat fill percentage uses the percent flags.
            Case CampusCourseDatesLoadFactor
                SetVariables(strCourseDates, "Seat Fill Percentage", "tblCampusCourseDates.LoadFactor", "tblCampusCourseDates.LoadFactor", FieldDataType.Percent, BrowseOperator.EqualTo, True, False, False, True)
            Case CampusCourseDatesPreferencesExist
                ' 'Yes' when the PreferencesExist join found a row. The filter gives 0 or 1 for
                ' the same test.
                SetVariables(strCourseDates, "Preferences Exist", _
                 "CASE WHEN tblCampusCourseDatesPreferencesExist.ParentID Is Null THEN '' ELSE 'Yes' END", _
                 "CASE WHEN tblCampusCourseDatesPreferencesExist.ParentID Is Null THEN 0 ELSE 1 END", _
                 FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusCoursePreferencesExist
                ' Only course date rows with nonzero Active that have at least one
                ' tblCampusPreference row count. Inactive date rows never make a course show
                ' 'Yes'.
                SetVariables(strCourseDates, "Preferences Exist", _
                 "CASE WHEN EXISTS (SELECT TOP 1 ID FROM tblCampusCourseDates INNER JOIN tblCampusPreference ON tblCampusCourseDates.ID = tblCampusPreference.ParentID WHERE tblCampusCourseDates.Active <> 0 AND tblCampusCourseDates.CourseID = tblCampusCourse.ID) THEN 'Yes' ELSE '' END", _
                 "CASE WHEN EXISTS (SELECT TOP 1 ID FROM tblCampusCourseDates INNER JOIN tblCampusPreference ON tblCampusCourseDates.ID = tblCampusPreference.ParentID WHERE tblCampusCourseDates.Active <> 0 AND tblCampusCourseDates.CourseID = tblCampusCourse.ID) THEN 1 ELSE 0 END", _
                 FieldDataType.List, BrowseOperator.EqualTo, True)
            Case TimeBlockViolation
                ' Shows 'Yes' only when dbo.TimeBlockViolation returns exactly 1. The filter
                ' compares the function's raw result.
                SetVariables(strCourseDates, "Violates Time Block", _
                 "CASE dbo.TimeBlockViolation(tblCampusCourseDates.ID) WHEN 1 THEN 'Yes' ELSE '' END", _
                 "dbo.TimeBlockViolation(tblCampusCourseDates.ID)", _
                 FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusCourseDatesIgnoreExcludedDates
                ' Only the value 1 counts as 'Yes'. Any other nonzero value shows an empty string.
                SetVariables(strCourseDates, "Ignore Term Excluded Dates", _
                             "CASE tblCampusCourseDates.IgnoreExcludedDates WHEN 1 THEN 'Yes' ELSE '' END", _
                             "tblCampusCourseDates.IgnoreExcludedDates", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusSameRoomSet
                ' 'Yes' when any same-room row points at this course date.
                SetVariables(strCourseDates, "Same " & Variables.TELLERASettings.RoomTitleSingular, _
                             "CASE WHEN EXISTS (SELECT tblCampusPreferenceSameRoom.CourseDatesID FROM tblCampusPreferenceSameRoom WHERE tblCampusPreferenceSameRoom.CourseDatesID = dbo.tblCampusCourseDates.ID) THEN 'Yes' ELSE '' END", _
                             "CASE WHEN EXISTS (SELECT tblCampusPreferenceSameRoom.CourseDatesID FROM tblCampusPreferenceSameRoom WHERE tblCampusPreferenceSameRoom.CourseDatesID = dbo.tblCampusCourseDates.ID) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusSameRoomSetDesc
                ' Scalar subquery: a course date with more than one same-room row makes SQL Server
                ' raise an error rather than pick one.
                SetVariables(strCoursePreferences, "Same " & Variables.TELLERASettings.RoomTitleSingular & " Description", "ISNULL((SELECT tblRoom.Description FROM tblCampusPreferenceSameRoom INNER JOIN tblRoom ON tblCampusPreferenceSameRoom.RoomID = tblRoom.ID WHERE tblCampusPreferenceSameRoom.CourseDatesID = dbo.tblCampusCourseDates.ID), NULL)", _
                             "ISNULL((SELECT tblCampusPreferenceSameRoom.RoomID FROM tblCampusPreferenceSameRoom WHERE tblCampusPreferenceSameRoom.CourseDatesID = dbo.tblCampusCourseDates.ID), NULL)", _
                             FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            Case CampusFinalExamRequireCurrentRoom
                ' Only the value 1 counts as 'Yes'.
                SetVariables(strCourseDates, "Final Exam Require Current " & Variables.TELLERASettings.RoomTitleSingular, _
                             "CASE tblCampusCourseDates.FinalExamRequireCurrentRoom WHEN 1 THEN 'Yes' ELSE '' END", _
                             "tblCampusCourseDates.FinalExamRequireCurrentRoom", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)

            Case CampusCourseType
                ' Same blanking rule. Course type is filtered by
                ' tblCampusCourseDates.CourseTypeID, not by the joined type table.
                If Not Filter Is Nothing AndAlso Filter.SetMultipleCourseDates Then
                    SetVariables(strCourseDates, "Course Type", "CASE WHEN EmptyCourseDates.ID Is Not Null THEN NULL " & _
                                                               "WHEN MultipleCourseDates.ID Is Not Null THEN NULL " & _
                                                                "ELSE tblCampusCourseType.Description END", "tblCampusCourseDates.CourseTypeID", FieldDataType.List, BrowseOperator.EqualTo, True)
                Else
                    SetVariables(strCourseDates, "Course Type", "tblCampusCourseType.Description", "tblCampusCourseDates.CourseTypeID", FieldDataType.List, BrowseOperator.EqualTo, True)
                End If
            ' Course date audit fields on tblCampusCourseDates.
            Case CampusDateAdded
                SetVariables(strCourseDates, "Date Added", "tblCampusCourseDates.DateAdded", "tblCampusCourseDates.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusAddedBy
                SetVariables(strCourseDates, "Added By", "tblCampusCourseDates.AddedBy", "tblCampusCourseDates.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusDateChanged
                SetVariables(strCourseDates, "Date Changed", "tblCampusCourseDates.DateChanged", "tblCampusCourseDates.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusChangedBy
                SetVariables(strCourseDates, "Changed By", "tblCampusCourseDates.ChangedBy", "tblCampusCourseDates.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)

                'Requirements
            Case CampusRequirementBuilding_DN
                ' Preference type 0 with a nonzero Required counts as a building requirement. The
                ' filter gives 1 or 0 for the same test, so rows with no preference filter as 0
                ' rather than NULL.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.BuildingTitleSingular & " Required", _
                             "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblCampusPreference.Required <> 0) THEN 'Yes' ELSE NULL END", _
                             "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblCampusPreference.Required <> 0) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementBuilding
                ' This scalar subquery assumes at most one type-0 preference per course date that
                ' joins to tblBuilding. SQL Server raises an error if it returns more than one
                ' row.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.BuildingTitleSingular, _
                             "ISNULL((SELECT tblBuilding.Description FROM tblCampusPreference INNER JOIN tblBuilding ON tblCampusPreference.PreferenceValue = tblBuilding.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0), NULL)", _
                             "ISNULL((SELECT tblBuilding.ID FROM tblCampusPreference INNER JOIN tblBuilding ON tblCampusPreference.PreferenceValue = tblBuilding.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0), NULL)", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementArea_DN
                ' Type-0 preferences that join to tblBookView with ViewType 1 are areas. The View
                ' case uses ViewType 0 against the same table.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.AreaTitleSingular, "ISNULL((SELECT tblBookView.Description FROM tblCampusPreference INNER JOIN tblBookView ON tblCampusPreference.PreferenceValue = tblBookView.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblBookView.ViewType = 1), NULL)", _
                                                           "ISNULL((SELECT tblBookView.ID FROM tblCampusPreference INNER JOIN tblBookView ON tblCampusPreference.PreferenceValue = tblBookView.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblBookView.ViewType = 1), NULL)", _
                                                                FieldDataType.List, BrowseOperator.EqualTo, True)
            ' View requirement: tblBookView rows with ViewType 0, in the same shape and with the
            ' same single-row expectation as the area case.
            Case CampusRequirementView
                SetVariables(strCoursePreferences, "View", _
                             "ISNULL((SELECT tblBookView.Description FROM tblCampusPreference INNER JOIN tblBookView ON tblCampusPreference.PreferenceValue = tblBookView.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblBookView.ViewType = 0), NULL)", _
                             "ISNULL((SELECT tblBookView.ID FROM tblCampusPreference INNER JOIN tblBookView ON tblCampusPreference.PreferenceValue = tblBookView.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 0 AND tblBookView.ViewType = 0), NULL)", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementRoom
                ' Preference type 1 rows hold a room ID in PreferenceValue. Like the building
                ' case, this expects no more than one per course date.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.RoomTitleSingular, "ISNULL((SELECT tblRoom.Description FROM tblCampusPreference INNER JOIN tblRoom ON tblCampusPreference.PreferenceValue = tblRoom.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 1), NULL)", _
                                                           "ISNULL((SELECT tblRoom.ID FROM tblCampusPreference INNER JOIN tblRoom ON tblCampusPreference.PreferenceValue = tblRoom.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 1), NULL)", _
                                                        FieldDataType.ParentChildComboBox, BrowseOperator.EqualTo, True)
            Case CampusRequirementRoomType
                ' Preference type 2 rows hold a tblCategoryGroup ID, which is the same table the
                ' campus Room Type cases read.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.RoomTitleSingular & " Type", "ISNULL((SELECT tblCategoryGroup.Description FROM tblCampusPreference INNER JOIN tblCategoryGroup ON tblCampusPreference.PreferenceValue = tblCategoryGroup.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 2), NULL)", _
                                 "ISNULL((SELECT tblCategoryGroup.ID FROM tblCampusPreference INNER JOIN tblCategoryGroup ON tblCampusPreference.PreferenceValue = tblCategoryGroup.ID WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 2), NULL)", _
                                 FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementRoom_DN
                ' Required flag for type-1 (room) preferences, which shows 'Yes' or NULL and
                ' filters as 1 or 0.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.RoomTitleSingular & " Required", "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 1 AND tblCampusPreference.Required <> 0) THEN 'Yes' ELSE NULL END", _
                             "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 1 AND tblCampusPreference.Required <> 0) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementRoomType_DN
                ' Required flag for type-2 (room type) preferences.
                SetVariables(strCoursePreferences, Variables.TELLERASettings.RoomTitleSingular & " Type Required", "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 2 AND tblCampusPreference.Required <> 0) THEN 'Yes' ELSE NULL END", _
                             "CASE WHEN EXISTS (SELECT tblCampusPreference.ParentID FROM tblCampusPreference WHERE tblCampusPreference.ParentID = dbo.tblCampusCourseDates.ID AND tblCampusPreference.PreferenceType = 2 AND tblCampusPreference.Required <> 0) THEN 1 ELSE 0 END", _
                             FieldDataType.List, BrowseOperator.EqualTo, True)
            Case CampusRequirementFeature_DN
                ' Required is read from the joined tblCampusPreferenceFeature row, so rows with no
                ' feature show NULL and filter as 0.
                SetVariables(strCoursePreferences, "Feature Required", "CASE WHEN tblCampusPreferenceFeature.Required <> 0 THEN 'Yes' ELSE NULL END", "CASE WHEN tblCampusPreferenceFeature.Required <> 0 THEN 1 ELSE 0 END", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Requirement notes read the course date's own Notes column at preferences level;
            ' Final Exam Notes reads FinalExamNotes at course dates level.
            Case CampusRequirementNotes
                SetVariables(strCoursePreferences, "Notes", "tblCampusCourseDates.Notes", "tblCampusCourseDates.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusFinalExamNotes
                SetVariables(strCourseDates, "Final Exam Notes", "tblCampusCourseDates.FinalExamNotes", "tblCampusCourseDates.FinalExamNotes", FieldDataType.Text, BrowseOperator.Contains)
            ' Feature reads the tblCampusPreferenceFeatureDescription alias, while Feature
            ' Required reads the related tblCampusPreferenceFeature alias.
            Case CampusPreferenceFeature
                SetVariables(strCoursePreferences, "Feature", "tblCampusPreferenceFeatureDescription.Description", "tblCampusPreferenceFeatureDescription.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' Term fields sit at strTerm level. Term code and description are free text on
            ' tblCampusTerm.
            Case CampusTermCode
                SetVariables(strTerm, "Term Code", "tblCampusTerm.TermCode", "tblCampusTerm.TermCode", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusTermDescription
                SetVariables(strTerm, "Description", "tblCampusTerm.TermDescription", "tblCampusTerm.TermDescription", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusTermDomainTermID
                ' The caption is the strTerm constant itself.
                SetVariables(strTerm, strTerm, "tblCampusDomainTerm.ID", "tblCampusDomainTerm.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            Case CampusTermActive
                ' The value comes from whether tblCampusDomainTerm.Active is NULL, not from its
                ' value. Any non-null Active, including 0, shows 'Yes'.
                SetVariables(strTerm, "Active", "CASE WHEN tblCampusDomainTerm.Active Is Null THEN '' ELSE 'Yes' END", "CASE WHEN tblCampusDomainTerm.Active Is Null THEN 0 ELSE 1 END", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case AvailableToAcademicUnits
                ' Same NULL test on AvailableToUnits: any non-null value counts as 'Yes'.
                SetVariables(strTerm, "Available To " & Variables.TELLERASettings.AcademicUnitTitlePlural, "CASE WHEN tblCampusDomainTerm.AvailableToUnits Is Null THEN '' ELSE 'Yes' END", "CASE WHEN tblCampusDomainTerm.AvailableToUnits Is Null THEN 0 ELSE 1 END", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Domain uses tblCampusDomain.ID as Numeric with the ID-style flags.
            Case TermDomainID
                SetVariables(strTerm, "Domain", "tblCampusDomain.ID", "tblCampusDomain.ID", FieldDataType.Numeric, BrowseOperator.EqualTo, True, True)
            ' Term audit fields on tblCampusTerm.
            Case CampusTermDateAdded
                SetVariables(strTerm, "Date Added", "tblCampusTerm.DateAdded", "tblCampusTerm.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusTermAddedBy
                SetVariables(strTerm, "Added By", "tblCampusTerm.AddedBy", "tblCampusTerm.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case CampusTermDateChanged
                SetVariables(strTerm, "Date Changed", "tblCampusTerm.DateChanged", "tblCampusTerm.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case CampusTermChangedBy
                SetVariables(strTerm, "Changed By", "tblCampusTerm.ChangedBy", "tblCampusTerm.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)

            ' Reservation attachment, comment and reminder fields each sit at their own level and
            ' table. The booking, service order and group blocks below repeat the same set of
            ' columns on their own tables.
            Case ReservationAttachmentAddedBy
                SetVariables(strReservationAttachment, "Added By", "tblReservationAttachment.AddedBy", "tblReservationAttachment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAttachmentChangedBy
                SetVariables(strReservationAttachment, "Changed By", "tblReservationAttachment.ChangedBy", "tblReservationAttachment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAttachmentDateAdded
                SetVariables(strReservationAttachment, "Date Added", "tblReservationAttachment.DateAdded", "tblReservationAttachment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationAttachmentDateChanged
                SetVariables(strReservationAttachment, "Date Changed", "tblReservationAttachment.DateChanged", "tblReservationAttachment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationAttachmentDescription
                SetVariables(strReservationAttachment, "Description", "tblReservationAttachment.Description", "tblReservationAttachment.Description", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAttachmentFileName
                SetVariables(strReservationAttachment, "File Name", "tblReservationAttachment.FileName", "tblReservationAttachment.FileName", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationAttachmentNotes
                SetVariables(strReservationAttachment, "Notes", "tblReservationAttachment.Notes", "tblReservationAttachment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            ' Attachment type lookup, filtered on tblReservationAttachmentType.ID.
            Case ReservationAttachmentType
                SetVariables(strReservationAttachment, "Type", "tblReservationAttachmentType.Description", "tblReservationAttachmentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Captioned 'Display to Everyday Users'. The group attachment case reads the same kind
            ' of column but is captioned 'Display On Web'.
            Case ReservationAttachmentDisplayOnWeb
                SetVariables(strReservationAttachment, "Display to Everyday Users", "CASE WHEN tblReservationAttachment.DisplayOnWeb = 0 THEN NULL ELSE 'Yes' END", "tblReservationAttachment.DisplayOnWeb", FieldDataType.List, BrowseOperator.EqualTo, True)

            Case ReservationCommentAddedBy
                SetVariables(strReservationComment, "Added By", "tblReservationComment.AddedBy", "tblReservationComment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationCommentChangedBy
                SetVariables(strReservationComment, "Changed By", "tblReservationComment.ChangedBy", "tblReservationComment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationCommentDateAdded
                SetVariables(strReservationComment, "Date Added", "tblReservationComment.DateAdded", "tblReservationComment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationCommentDateChanged
                SetVariables(strReservationComment, "Date Changed", "tblReservationComment.DateChanged", "tblReservationComment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationCommentNotes
                SetVariables(strReservationComment, "Notes", "tblReservationComment.Notes", "tblReservationComment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            ' Comment type lookup on tblReservationCommentType.
            Case ReservationCommentType
                SetVariables(strReservationComment, "Comment Type", "tblReservationCommentType.Description", "tblReservationCommentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            Case ReservationReminderAddedBy
                SetVariables(strReservationReminder, "Added By", "tblReservationReminder.AddedBy", "tblReservationReminder.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationReminderChangedBy
                SetVariables(strReservationReminder, "Changed By", "tblReservationReminder.ChangedBy", "tblReservationReminder.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case ReservationReminderDateAdded
                SetVariables(strReservationReminder, "Date Added", "tblReservationReminder.DateAdded", "tblReservationReminder.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case ReservationReminderDateChanged
                SetVariables(strReservationReminder, "Date Changed", "tblReservationReminder.DateChanged", "tblReservationReminder.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            ' Reminder completion and due dates are typed Date, while the added and changed dates
            ' stay DateTime.
            Case ReservationReminderDateCompleted
                SetVariables(strReservationReminder, "Date Completed", "tblReservationReminder.DateCompleted", "tblReservationReminder.DateCompleted", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case ReservationReminderDateDue
                SetVariables(strReservationReminder, "Date Due", "tblReservationReminder.DateDue", "tblReservationReminder.DateDue", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case ReservationReminderNotes
                SetVariables(strReservationReminder, "Notes", "tblReservationReminder.Notes", "tblReservationReminder.Notes", FieldDataType.Text, BrowseOperator.Contains)
            ' Each reminder block has its own ResponsibleUser alias, which shows UserName and
            ' filters on ID.
            Case ReservationReminderResponsibleUser
                SetVariables(strReservationReminder, "Responsible User", "tblReservationReminderResponsibleUser.UserName", "tblReservationReminderResponsibleUser.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case ReservationReminderType
                SetVariables(strReservationReminder, "Reminder Type", "tblReservationReminderType.Description", "tblReservationReminderType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' Booking attachment fields mirror the reservation attachment fields, on
            ' tblBookingAttachment.
            Case BookingAttachmentAddedBy
                SetVariables(strBookingAttachment, "Added By", "tblBookingAttachment.AddedBy", "tblBookingAttachment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingAttachmentChangedBy
                SetVariables(strBookingAttachment, "Changed By", "tblBookingAttachment.ChangedBy", "tblBookingAttachment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingAttachmentDateAdded
                SetVariables(strBookingAttachment, "Date Added", "tblBookingAttachment.DateAdded", "tblBookingAttachment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingAttachmentDateChanged
                SetVariables(strBookingAttachment, "Date Changed", "tblBookingAttachment.DateChanged", "tblBookingAttachment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingAttachmentDescription
                SetVariables(strBookingAttachment, "Description", "tblBookingAttachment.Description", "tblBookingAttachment.Description", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingAttachmentFileName
                SetVariables(strBookingAttachment, "File Name", "tblBookingAttachment.FileName", "tblBookingAttachment.FileName", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingAttachmentNotes
                SetVariables(strBookingAttachment, "Notes", "tblBookingAttachment.Notes", "tblBookingAttachment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingAttachmentType
                SetVariables(strBookingAttachment, "Type", "tblBookingAttachmentType.Description", "tblBookingAttachmentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BookingAttachmentDisplayOnWeb
                SetVariables(strBookingAttachment, "Display to Everyday Users", "CASE WHEN tblBookingAttachment.DisplayOnWeb = 0 THEN NULL ELSE 'Yes' END", "tblBookingAttachment.DisplayOnWeb", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Booking comment fields on tblBookingComment.
            Case BookingCommentAddedBy
                SetVariables(strBookingComment, "Added By", "tblBookingComment.AddedBy", "tblBookingComment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingCommentChangedBy
                SetVariables(strBookingComment, "Changed By", "tblBookingComment.ChangedBy", "tblBookingComment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingCommentDateAdded
                SetVariables(strBookingComment, "Date Added", "tblBookingComment.DateAdded", "tblBookingComment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingCommentDateChanged
                SetVariables(strBookingComment, "Date Changed", "tblBookingComment.DateChanged", "tblBookingComment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingCommentNotes
                SetVariables(strBookingComment, "Notes", "tblBookingComment.Notes", "tblBookingComment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingCommentType
                SetVariables(strBookingComment, "Comment Type", "tblBookingCommentType.Description", "tblBookingCommentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Booking reminder fields mirror the reservation reminders, with Date types for
            ' completed and due.
            Case BookingReminderAddedBy
                SetVariables(strBookingReminder, "Added By", "tblBookingReminder.AddedBy", "tblBookingReminder.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingReminderChangedBy
                SetVariables(strBookingReminder, "Changed By", "tblBookingReminder.ChangedBy", "tblBookingReminder.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingReminderDateAdded
                SetVariables(strBookingReminder, "Date Added", "tblBookingReminder.DateAdded", "tblBookingReminder.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingReminderDateChanged
                SetVariables(strBookingReminder, "Date Changed", "tblBookingReminder.DateChanged", "tblBookingReminder.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingReminderDateCompleted
                SetVariables(strBookingReminder, "Date Completed", "tblBookingReminder.DateCompleted", "tblBookingReminder.DateCompleted", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case BookingReminderDateDue
                SetVariables(strBookingReminder, "Date Due", "tblBookingReminder.DateDue", "tblBookingReminder.DateDue", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case BookingReminderNotes
                SetVariables(strBookingReminder, "Notes", "tblBookingReminder.Notes", "tblBookingReminder.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingReminderResponsibleUser
                SetVariables(strBookingReminder, "Responsible User", "tblBookingReminderResponsibleUser.UserName", "tblBookingReminderResponsibleUser.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case BookingReminderType
                SetVariables(strBookingReminder, "Reminder Type", "tblBookingReminderType.Description", "tblBookingReminderType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' Booking drawings have FileLocation where attachments have FileName, and they have no
            ' type or notes fields.
            Case BookingDrawingAddedBy
                SetVariables(strBookingDrawing, "Added By", "tblBookingDrawing.AddedBy", "tblBookingDrawing.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingDrawingChangedBy
                SetVariables(strBookingDrawing, "Changed By", "tblBookingDrawing.ChangedBy", "tblBookingDrawing.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingDrawingDateAdded
                SetVariables(strBookingDrawing, "Date Added", "tblBookingDrawing.DateAdded", "tblBookingDrawing.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingDrawingDateChanged
                SetVariables(strBookingDrawing, "Date Changed", "tblBookingDrawing.DateChanged", "tblBookingDrawing.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case BookingDrawingDescription
                SetVariables(strBookingDrawing, "Description", "tblBookingDrawing.Description", "tblBookingDrawing.Description", FieldDataType.Text, BrowseOperator.Contains)
            Case BookingDrawingFileLocation
                SetVariables(strBookingDrawing, "File Location", "tblBookingDrawing.FileLocation", "tblBookingDrawing.FileLocation", FieldDataType.Text, BrowseOperator.Contains)

            ' Service order comment fields on tblServiceOrderComment.
            Case SODCAddedBy
                SetVariables(strServiceOrderComment, "Added By", "tblServiceOrderComment.AddedBy", "tblServiceOrderComment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODCChangedBy
                SetVariables(strServiceOrderComment, "Changed By", "tblServiceOrderComment.ChangedBy", "tblServiceOrderComment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODCDateAdded
                SetVariables(strServiceOrderComment, "Date Added", "tblServiceOrderComment.DateAdded", "tblServiceOrderComment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODCDateChanged
                SetVariables(strServiceOrderComment, "Date Changed", "tblServiceOrderComment.DateChanged", "tblServiceOrderComment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODCNotes
                SetVariables(strServiceOrderComment, "Notes", "tblServiceOrderComment.Notes", "tblServiceOrderComment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case SODCType
                SetVariables(strServiceOrderComment, "Comment Type", "tblServiceOrderCommentType.Description", "tblServiceOrderCommentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)

            ' Service order reminder fields mirror the other reminder blocks, on
            ' tblServiceOrderReminder.
            Case SODRAddedBy
                SetVariables(strServiceOrderReminder, "Added By", "tblServiceOrderReminder.AddedBy", "tblServiceOrderReminder.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODRChangedBy
                SetVariables(strServiceOrderReminder, "Changed By", "tblServiceOrderReminder.ChangedBy", "tblServiceOrderReminder.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case SODRDateAdded
                SetVariables(strServiceOrderReminder, "Date Added", "tblServiceOrderReminder.DateAdded", "tblServiceOrderReminder.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODRDateChanged
                SetVariables(strServiceOrderReminder, "Date Changed", "tblServiceOrderReminder.DateChanged", "tblServiceOrderReminder.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case SODRDateCompleted
                SetVariables(strServiceOrderReminder, "Date Completed", "tblServiceOrderReminder.DateCompleted", "tblServiceOrderReminder.DateCompleted", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case SODRDateDue
                SetVariables(strServiceOrderReminder, "Date Due", "tblServiceOrderReminder.DateDue", "tblServiceOrderReminder.DateDue", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case SODRNotes
                SetVariables(strServiceOrderReminder, "Notes", "tblServiceOrderReminder.Notes", "tblServiceOrderReminder.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case SODRResponsibleUser
                SetVariables(strServiceOrderReminder, "Responsible User", "tblServiceOrderReminderResponsibleUser.UserName", "tblServiceOrderReminderResponsibleUser.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case SODRType
                SetVariables(strServiceOrderReminder, "Reminder Type", "tblServiceOrderReminderType.Description", "tblServiceOrderReminderType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Group attachment fields on tblGroupAttachment.
            Case GroupAttachmentAddedBy
                SetVariables(strGroupAttachment, "Added By", "tblGroupAttachment.AddedBy", "tblGroupAttachment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupAttachmentChangedBy
                SetVariables(strGroupAttachment, "Changed By", "tblGroupAttachment.ChangedBy", "tblGroupAttachment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupAttachmentDateAdded
                SetVariables(strGroupAttachment, "Date Added", "tblGroupAttachment.DateAdded", "tblGroupAttachment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupAttachmentDateChanged
                SetVariables(strGroupAttachment, "Date Changed", "tblGroupAttachment.DateChanged", "tblGroupAttachment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupAttachmentDescription
                SetVariables(strGroupAttachment, "Description", "tblGroupAttachment.Description", "tblGroupAttachment.Description", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupAttachmentFileName
                SetVariables(strGroupAttachment, "File Name", "tblGroupAttachment.FileName", "tblGroupAttachment.FileName", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupAttachmentNotes
                SetVariables(strGroupAttachment, "Notes", "tblGroupAttachment.Notes", "tblGroupAttachment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupAttachmentType
                SetVariables(strGroupAttachment, "Type", "tblGroupAttachmentType.Description", "tblGroupAttachmentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupAttachmentDisplayOnWeb
                ' Same zero-or-'Yes' display, captioned 'Display On Web'.
                SetVariables(strGroupAttachment, "Display On Web", "CASE WHEN tblGroupAttachment.DisplayOnWeb = 0 THEN NULL ELSE 'Yes' END", "tblGroupAttachment.DisplayOnWeb", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Group comment fields on tblGroupComment.
            Case GroupCommentAddedBy
                SetVariables(strGroupComment, "Added By", "tblGroupComment.AddedBy", "tblGroupComment.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupCommentChangedBy
                SetVariables(strGroupComment, "Changed By", "tblGroupComment.ChangedBy", "tblGroupComment.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupCommentDateAdded
                SetVariables(strGroupComment, "Date Added", "tblGroupComment.DateAdded", "tblGroupComment.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupCommentDateChanged
                SetVariables(strGroupComment, "Date Changed", "tblGroupComment.DateChanged", "tblGroupComment.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupCommentNotes
                SetVariables(strGroupComment, "Notes", "tblGroupComment.Notes", "tblGroupComment.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupCommentType
                SetVariables(strGroupComment, "Comment Type", "tblGroupCommentType.Description", "tblGroupCommentType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            ' Group reminder fields mirror the other reminder blocks, on tblGroupReminder.
            Case GroupReminderAddedBy
                SetVariables(strGroupReminder, "Added By", "tblGroupReminder.AddedBy", "tblGroupReminder.AddedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupReminderChangedBy
                SetVariables(strGroupReminder, "Changed By", "tblGroupReminder.ChangedBy", "tblGroupReminder.ChangedBy", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupReminderDateAdded
                SetVariables(strGroupReminder, "Date Added", "tblGroupReminder.DateAdded", "tblGroupReminder.DateAdded", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupReminderDateChanged
                SetVariables(strGroupReminder, "Date Changed", "tblGroupReminder.DateChanged", "tblGroupReminder.DateChanged", FieldDataType.DateTime, BrowseOperator.EqualTo, False, True, True)
            Case GroupReminderDateCompleted
                SetVariables(strGroupReminder, "Date Completed", "tblGroupReminder.DateCompleted", "tblGroupReminder.DateCompleted", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case GroupReminderDateDue
                SetVariables(strGroupReminder, "Date Due", "tblGroupReminder.DateDue", "tblGroupReminder.DateDue", FieldDataType.Date, BrowseOperator.EqualTo, False, True, True)
            Case GroupReminderNotes
                SetVariables(strGroupReminder, "Notes", "tblGroupReminder.Notes", "tblGroupReminder.Notes", FieldDataType.Text, BrowseOperator.Contains)
            Case GroupReminderResponsibleUser
                SetVariables(strGroupReminder, "Responsible User", "tblGroupReminderResponsibleUser.UserName", "tblGroupReminderResponsibleUser.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
            Case GroupReminderType
                SetVariables(strGroupReminder, "Reminder Type", "tblGroupReminderType.Description", "tblGroupReminderType.ID", FieldDataType.List, BrowseOperator.EqualTo, True)
        End Select

    End Sub
#End Region

End Class
