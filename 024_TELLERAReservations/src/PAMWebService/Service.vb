' Holds the per-instance state of a SOAP client proxy, bound as ServiceSoap, that inherits its
' transport, URL and credential handling from SoapHttpClientProtocol. For each asynchronous
' operation form it keeps a private SendOrPostCallback field ending in OperationCompleted and a
' public event ending in Completed. Fields and events are declared in the same order, so a form's
' callback and its event share one name stem. Plain, Bin and Json forms of an operation are
' separate forms with separate fields and events, and some operations declare only one or two
' forms. Option Strict Off allows implicit narrowing conversions and late binding in this file,
' while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://www.obbevo.com/")>  _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The class attributes carry rules for edits. GeneratedCodeAttribute marks the file as
        ''' tool output, and regenerating the web reference rewrites it, so hand edits here do not
        ''' survive. DebuggerStepThrough makes the debugger step over this type's members instead of
        ''' into them. DesignerCategory("code") opens the file in the code editor rather than the
        ''' component designer, which Visual Studio would otherwise pick because the base class
        ''' derives from Component. WebServiceBinding's namespace must match the one the service
        ''' declares, or the SOAP messages will not match its operations.
        ''' </summary>
        Private OutlookGetRoomsToAddToFavoriteJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A SendOrPostCallback takes one Object argument and returns nothing. It is the delegate
        ''' shape that SynchronizationContext.Post and the base class's InvokeAsync accept, so
        ''' anything stored here must fit that shape. Until assigned, the field is Nothing.
        ''' </summary>
        Private OutlookSaveFavoritesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' These are instance fields, so two Service objects never share a callback or see each
        ''' other's assignments.
        ''' </summary>
        Private OutlookGetPriceOfResourcesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Oulook spelling must match the event declared for this operation below, because the
        ''' shared stem is the only link between field and event in this file and the compiler does
        ''' not check it.
        ''' </summary>
        Private OulookSubscribeToNotificationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' None of these fields has an initializer, so their declaration order has no effect at run
        ''' time and a field can be moved within the class without changing behaviour.
        ''' </summary>
        Private OutlookCancelBookingsForTimesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The five operations from OutlookSaveFavorites down to here each declare one form, with
        ''' no Bin or Json field for any of them in this file.
        ''' </summary>
        Private OutlookUpdateBookingRoomOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' An operation with plain, Bin and Json forms gets three separate callback fields. Each
        ''' form can therefore be in flight and complete without touching the other two.
        ''' </summary>
        Private OutlookRecurringModificaitonFromCalendarViewOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The three names differ only by the suffix before OperationCompleted, so searching on the
        ''' stem finds every form of the operation at once.
        ''' </summary>
        Private OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The stem OutlookRecurringModificaitonFromCalendarView is spelled identically across
        ''' fields and events. The events built on it are public, so changing the spelling changes
        ''' the surface that handlers compile against.
        ''' </summary>
        Private OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Only the Bin form of this operation has a callback and event in this class. There is no
        ''' plain or Json completion to subscribe to.
        ''' </summary>
        Private OutlookGetUpdateConflictsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetBookData declares all three forms in plain, Bin, Json order, and its events
        ''' below use the same order.
        ''' </summary>
        Private OutlookGetBookDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetBookDataBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetBookDataJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This operation's forms are declared plain, Json, Bin rather than plain, Bin, Json. The
        ''' order is cosmetic, and the matching events use it too.
        ''' </summary>
        Private OutlookGetFiltersForFacilitiesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetFiltersForFacilitiesJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetFiltersForFacilitiesBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetRoomDetails goes back to the plain, Bin, Json order.
        ''' </summary>
        Private OutlookGetRoomDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetRoomDetailsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetRoomDetailsJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookUpdateRecurringMaster is a separate operation from
        ''' OutlookRecurringModificaitonFromCalendarView above, with its own three callback fields.
        ''' </summary>
        Private OutlookUpdateRecurringMasterOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUpdateRecurringMasterBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUpdateRecurringMasterJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetTemplateParameters declares three forms, one field each.
        ''' </summary>
        Private OutlookGetTemplateParametersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetTemplateParametersBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetTemplateParametersJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetAddintionalInfoForTemplate and OutlookGetAddintionalInfoForTemplateAndUser
        ''' share a prefix but are separate operations with six fields between them.
        ''' </summary>
        Private OutlookGetAddintionalInfoForTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAddintionalInfoForTemplateBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAddintionalInfoForTemplateJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' All six fields on the shared prefix have the same delegate type, so assigning a callback
        ''' to the wrong one of them still compiles.
        ''' </summary>
        Private OutlookGetAddintionalInfoForTemplateAndUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The Excpetion spelling appears in the field and event names alike and must match exactly
        ''' between them.
        ''' </summary>
        Private OutlookEditBookingRecurrenceExcpetionDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetAvailableServicesForRoom and OutlookGetItemsForCategory each declare plain,
        ''' Bin and Json forms.
        ''' </summary>
        Private OutlookGetAvailableServicesForRoomOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAvailableServicesForRoomBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAvailableServicesForRoomJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetItemsForCategoryOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetItemsForCategoryBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetItemsForCategoryJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This operation has a single form, with no Bin or Json counterpart declared.
        ''' </summary>
        Private OutlookCanEditReservationUdfsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookEditDependentUDFs and OutlookUDFDefinitionEditItems each declare three forms in
        ''' plain, Bin, Json order.
        ''' </summary>
        Private OutlookEditDependentUDFsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditDependentUDFsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditDependentUDFsJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUDFDefinitionEditItemsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUDFDefinitionEditItemsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUDFDefinitionEditItemsJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookApplyBuildingCategoryRestriction declares three forms.
        ''' </summary>
        Private OutlookApplyBuildingCategoryRestrictionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookApplyBuildingCategoryRestrictionBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookApplyBuildingCategoryRestrictionJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookBillingReferenceSearch and OutlookPONumberSearch are separate operations.
        ''' OutlookValidateBillingReferenceAndPONumber, further down, has three more fields of its
        ''' own, and nothing in this file ties the search fields to the validate fields.
        ''' </summary>
        Private OutlookBillingReferenceSearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookBillingReferenceSearchBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookBillingReferenceSearchJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookPONumberSearchOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookPONumberSearchBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookPONumberSearchJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetBookingTip and OutlookGetWebUserFavorites each declare three forms.
        ''' </summary>
        Private OutlookGetBookingTipOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetBookingTipBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetBookingTipJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetWebUserFavoritesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetWebUserFavoritesBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetWebUserFavoritesJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' As with the update-conflicts operation, only a Bin form of this operation is declared.
        ''' </summary>
        Private OutlookGetWebUserFavoriteViewBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetWebUserRooms has all three forms, unlike the Bin-only favorite view just above
        ''' it.
        ''' </summary>
        Private OutlookGetWebUserRoomsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetWebUserRoomsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetWebUserRoomsJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The plain and Bin forms of OutlookGetRoomsToAddToFavorite sit here, while its Json form
        ''' is the first field in the class. All three exist; they are only declared apart.
        ''' </summary>
        Private OutlookGetRoomsToAddToFavoriteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetRoomsToAddToFavoriteBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The fields from here on have no Outlook prefix but follow the same
        ''' one-callback-per-operation pattern.
        ''' </summary>
        Private GetAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' From GetAvailability through GetCalendarItem, each operation has a single form, with one
        ''' field here and one event below.
        ''' </summary>
        Private CreateMeetingAndSendInvitationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SyncMeetingAndSendInvitationsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This name differs from the field above only by Dates. Both fields have the same delegate
        ''' type, so picking the wrong one compiles without warning.
        ''' </summary>
        Private SyncMeetingDatesAndSendInvitationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExistsInExchangeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSyncAttendeesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSyncAttendeesWithExceptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' LookupAttendee and LookupAttendeeModel are separate single-form operations whose fields
        ''' share a type, so mixing them up also compiles silently.
        ''' </summary>
        Private LookupAttendeeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LookupAttendeeModelOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ExplodeDistributionListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCalendarItemOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetReservationUdfAnswers lists its forms as plain, Json, Bin, the same order
        ''' GetServiceOrderUdfAnswers uses below and that their events use.
        ''' </summary>
        Private GetReservationUdfAnswersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReservationUdfAnswersJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReservationUdfAnswersBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetServiceOrderUdfAnswersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetServiceOrderUdfAnswersJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetServiceOrderUdfAnswersBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The two save operations declare one form each, while the matching get operations above
        ''' declare three. A Bin or Json save has no field or event in this file.
        ''' </summary>
        Private SaveReservationUdfAnswersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveServiceOrderUdfAnswersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetCalendarItemModel is a separate form from GetCalendarItem, with its own field and
        ''' event, even though the names share a prefix.
        ''' </summary>
        Private GetCalendarItemModelOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' CancelCalendarItem, UpdateCalendarItem, UpdateAttendees and GetInviteStatus declare one
        ''' form each.
        ''' </summary>
        Private CancelCalendarItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCalendarItemOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateAttendeesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInviteStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' ValidateLicense, ValidateWebUser and ValidateWebUserIsDelegate declare one form each,
        ''' while ValidateUser between them declares plain, Json and Bin.
        ''' </summary>
        Private ValidateLicenseOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateUserJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateUserBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateWebUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidateWebUserIsDelegateOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetFiltersForTemplate and GetAvailabilityForFilters each declare three forms in plain,
        ''' Bin, Json order.
        ''' </summary>
        Private GetFiltersForTemplateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFiltersForTemplateBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFiltersForTemplateJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAvailabilityForFiltersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAvailabilityForFiltersBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAvailabilityForFiltersJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' AddReservationFromOutlook declares three forms.
        ''' </summary>
        Private AddReservationFromOutlookOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddReservationFromOutlookBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddReservationFromOutlookJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookGetReleatedRoomsAndAvailability and its WithWebUser variant are separate
        ''' operations with six fields in all. Their stems differ only by the WithWebUser suffix.
        ''' </summary>
        Private OutlookGetReleatedRoomsAndAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookValidateBillingReferenceAndPONumber declares three forms.
        ''' </summary>
        Private OutlookValidateBillingReferenceAndPONumberOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookValidateBillingReferenceAndPONumberBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookCancelAllBookings has a single form, like OutlookCancelBookingsForTimes near the
        ''' top.
        ''' </summary>
        Private OutlookCancelAllBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetGroupsAvailableForUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetGroupsAvailableForUserBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetGroupsAvailableForUserJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Adding a group to a web user and removing one each declare a single form, while listing
        ''' the available groups above declares three.
        ''' </summary>
        Private OutlookAddGroupToWebUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookRemoveGroupFromWebUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookEditConferenceDetails declares only a plain form.
        ''' </summary>
        Private OutlookEditConferenceDetailsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' OutlookEditBookingLoadData, OutlookGetAvailabilityForLocationAndTime and
        ''' OutlookUpdateBookings each declare plain, Bin and Json forms.
        ''' </summary>
        Private OutlookEditBookingLoadDataOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditBookingLoadDataBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookEditBookingLoadDataJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAvailabilityForLocationAndTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUpdateBookingsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OutlookUpdateBookingsBinOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is the last callback field. Under the class's pattern, a new operation form adds a
        ''' field here and a matching event at the end of the event list, both on the same stem.
        ''' </summary>
        Private OutlookUpdateBookingsJsonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' A Boolean field without an initializer starts False, so it reads False on every new
        ''' instance until a member of this class sets it. Being Private, only members of this type,
        ''' in any part of the partial class, can change it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Each event is declared with its own named delegate type, and that delegate fixes the
        ''' handler signature. Changing a delegate's parameters breaks every AddHandler and Handles
        ''' clause that targets the event.
        ''' </summary>
        Public Event OutlookGetRoomsToAddToFavoriteJsonCompleted As OutlookGetRoomsToAddToFavoriteJsonCompletedEventHandler
        
        ''' <summary>
        ''' Handlers attached to one event run in the order they were added. If one throws, the
        ''' handlers after it are not called for that raise.
        ''' </summary>
        Public Event OutlookSaveFavoritesCompleted As OutlookSaveFavoritesCompletedEventHandler
        
        ''' <summary>
        ''' Attaching the same handler twice makes it run twice per raise, and each RemoveHandler
        ''' then detaches one of those attachments.
        ''' </summary>
        Public Event OutlookGetPriceOfResourcesCompleted As OutlookGetPriceOfResourcesCompletedEventHandler
        
        ''' <summary>
        ''' The Oulook spelling here matches its callback field above. Handlers compile only against
        ''' this exact name.
        ''' </summary>
        Public Event OulookSubscribeToNotificationsCompleted As OulookSubscribeToNotificationsCompletedEventHandler
        
        ''' <summary>
        ''' RaiseEvent on an event with no handlers does nothing in Visual Basic, so a completion
        ''' that nobody has subscribed to is dropped without error.
        ''' </summary>
        Public Event OutlookCancelBookingsForTimesCompleted As OutlookCancelBookingsForTimesCompletedEventHandler
        
        ''' <summary>
        ''' A subscription holds a reference to the handler's target object, so the subscriber stays
        ''' reachable until it removes its handler or this proxy itself becomes unreachable.
        ''' </summary>
        Public Event OutlookUpdateBookingRoomCompleted As OutlookUpdateBookingRoomCompletedEventHandler
        
        ''' <summary>
        ''' The plain, Bin and Json forms each have their own event. A handler on one form is not
        ''' called when another form completes, so code that starts the Json form must subscribe to
        ''' the Json event.
        ''' </summary>
        Public Event OutlookRecurringModificaitonFromCalendarViewCompleted As OutlookRecurringModificaitonFromCalendarViewCompletedEventHandler
        
        ''' <summary>
        ''' RemoveHandler with a handler that was never attached has no effect and throws no
        ''' exception.
        ''' </summary>
        Public Event OutlookRecurringModificaitonFromCalendarViewBinCompleted As OutlookRecurringModificaitonFromCalendarViewBinCompletedEventHandler
        
        Public Event OutlookRecurringModificaitonFromCalendarViewJsonCompleted As OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventHandler
        
        ''' <summary>
        ''' Only a Bin completion event exists for this operation.
        ''' </summary>
        Public Event OutlookGetUpdateConflictsBinCompleted As OutlookGetUpdateConflictsBinCompletedEventHandler
        
        ''' <summary>
        ''' A Handles clause needs the proxy held in a WithEvents variable. With an ordinary
        ''' variable, AddHandler is the way to subscribe.
        ''' </summary>
        Public Event OutlookGetBookDataCompleted As OutlookGetBookDataCompletedEventHandler
        
        Public Event OutlookGetBookDataBinCompleted As OutlookGetBookDataBinCompletedEventHandler
        
        Public Event OutlookGetBookDataJsonCompleted As OutlookGetBookDataJsonCompletedEventHandler
        
        ''' <summary>
        ''' These three events follow the plain, Json, Bin order of this operation's fields.
        ''' </summary>
        Public Event OutlookGetFiltersForFacilitiesCompleted As OutlookGetFiltersForFacilitiesCompletedEventHandler
        
        Public Event OutlookGetFiltersForFacilitiesJsonCompleted As OutlookGetFiltersForFacilitiesJsonCompletedEventHandler
        
        Public Event OutlookGetFiltersForFacilitiesBinCompleted As OutlookGetFiltersForFacilitiesBinCompletedEventHandler
        
        Public Event OutlookGetRoomDetailsCompleted As OutlookGetRoomDetailsCompletedEventHandler
        
        Public Event OutlookGetRoomDetailsBinCompleted As OutlookGetRoomDetailsBinCompletedEventHandler
        
        Public Event OutlookGetRoomDetailsJsonCompleted As OutlookGetRoomDetailsJsonCompletedEventHandler
        
        ''' <summary>
        ''' Only code inside this class can raise these events. Outside code can add and remove
        ''' handlers but cannot call RaiseEvent on them.
        ''' </summary>
        Public Event OutlookUpdateRecurringMasterCompleted As OutlookUpdateRecurringMasterCompletedEventHandler
        
        Public Event OutlookUpdateRecurringMasterBinCompleted As OutlookUpdateRecurringMasterBinCompletedEventHandler
        
        Public Event OutlookUpdateRecurringMasterJsonCompleted As OutlookUpdateRecurringMasterJsonCompletedEventHandler
        
        ''' <summary>
        ''' Visual Basic relaxed delegate conversion lets a handler declare wider parameter types or
        ''' no parameters at all, so one method can be attached to several of these events.
        ''' </summary>
        Public Event OutlookGetTemplateParametersCompleted As OutlookGetTemplateParametersCompletedEventHandler
        
        Public Event OutlookGetTemplateParametersBinCompleted As OutlookGetTemplateParametersBinCompletedEventHandler
        
        Public Event OutlookGetTemplateParametersJsonCompleted As OutlookGetTemplateParametersJsonCompletedEventHandler
        
        ''' <summary>
        ''' The Template and TemplateAndUser events are distinct, so a handler on one is never
        ''' called when the other is raised.
        ''' </summary>
        Public Event OutlookGetAddintionalInfoForTemplateCompleted As OutlookGetAddintionalInfoForTemplateCompletedEventHandler
        
        Public Event OutlookGetAddintionalInfoForTemplateBinCompleted As OutlookGetAddintionalInfoForTemplateBinCompletedEventHandler
        
        Public Event OutlookGetAddintionalInfoForTemplateJsonCompleted As OutlookGetAddintionalInfoForTemplateJsonCompletedEventHandler
        
        Public Event OutlookGetAddintionalInfoForTemplateAndUserCompleted As OutlookGetAddintionalInfoForTemplateAndUserCompletedEventHandler
        
        Public Event OutlookGetAddintionalInfoForTemplateAndUserBinCompleted As OutlookGetAddintionalInfoForTemplateAndUserBinCompletedEventHandler
        
        Public Event OutlookGetAddintionalInfoForTemplateAndUserJsonCompleted As OutlookGetAddintionalInfoForTemplateAndUserJsonCompletedEventHandler
        
        ''' <summary>
        ''' The Excpetion spelling must match the callback fields for this operation exactly.
        ''' </summary>
        Public Event OutlookEditBookingRecurrenceExcpetionDataCompleted As OutlookEditBookingRecurrenceExcpetionDataCompletedEventHandler
        
        Public Event OutlookEditBookingRecurrenceExcpetionDataBinCompleted As OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventHandler
        
        Public Event OutlookEditBookingRecurrenceExcpetionDataJsonCompleted As OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookGetAvailableServicesForRoom has three events, one per form.
        ''' </summary>
        Public Event OutlookGetAvailableServicesForRoomCompleted As OutlookGetAvailableServicesForRoomCompletedEventHandler
        
        Public Event OutlookGetAvailableServicesForRoomBinCompleted As OutlookGetAvailableServicesForRoomBinCompletedEventHandler
        
        Public Event OutlookGetAvailableServicesForRoomJsonCompleted As OutlookGetAvailableServicesForRoomJsonCompletedEventHandler
        
        Public Event OutlookGetItemsForCategoryCompleted As OutlookGetItemsForCategoryCompletedEventHandler
        
        Public Event OutlookGetItemsForCategoryBinCompleted As OutlookGetItemsForCategoryBinCompletedEventHandler
        
        Public Event OutlookGetItemsForCategoryJsonCompleted As OutlookGetItemsForCategoryJsonCompletedEventHandler
        
        ''' <summary>
        ''' This single-form operation has exactly one completion event.
        ''' </summary>
        Public Event OutlookCanEditReservationUdfsCompleted As OutlookCanEditReservationUdfsCompletedEventHandler
        
        ''' <summary>
        ''' OutlookEditDependentUDFs and OutlookUDFDefinitionEditItems each expose three events.
        ''' </summary>
        Public Event OutlookEditDependentUDFsCompleted As OutlookEditDependentUDFsCompletedEventHandler
        
        Public Event OutlookEditDependentUDFsBinCompleted As OutlookEditDependentUDFsBinCompletedEventHandler
        
        Public Event OutlookEditDependentUDFsJsonCompleted As OutlookEditDependentUDFsJsonCompletedEventHandler
        
        Public Event OutlookUDFDefinitionEditItemsCompleted As OutlookUDFDefinitionEditItemsCompletedEventHandler
        
        Public Event OutlookUDFDefinitionEditItemsBinCompleted As OutlookUDFDefinitionEditItemsBinCompletedEventHandler
        
        Public Event OutlookUDFDefinitionEditItemsJsonCompleted As OutlookUDFDefinitionEditItemsJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookApplyBuildingCategoryRestriction exposes three events.
        ''' </summary>
        Public Event OutlookApplyBuildingCategoryRestrictionCompleted As OutlookApplyBuildingCategoryRestrictionCompletedEventHandler
        
        Public Event OutlookApplyBuildingCategoryRestrictionBinCompleted As OutlookApplyBuildingCategoryRestrictionBinCompletedEventHandler
        
        Public Event OutlookApplyBuildingCategoryRestrictionJsonCompleted As OutlookApplyBuildingCategoryRestrictionJsonCompletedEventHandler
        
        ''' <summary>
        ''' The search events for billing references and PO numbers are separate from the validate
        ''' events further down, which cover both values in one operation.
        ''' </summary>
        Public Event OutlookBillingReferenceSearchCompleted As OutlookBillingReferenceSearchCompletedEventHandler
        
        Public Event OutlookBillingReferenceSearchBinCompleted As OutlookBillingReferenceSearchBinCompletedEventHandler
        
        Public Event OutlookBillingReferenceSearchJsonCompleted As OutlookBillingReferenceSearchJsonCompletedEventHandler
        
        Public Event OutlookPONumberSearchCompleted As OutlookPONumberSearchCompletedEventHandler
        
        Public Event OutlookPONumberSearchBinCompleted As OutlookPONumberSearchBinCompletedEventHandler
        
        Public Event OutlookPONumberSearchJsonCompleted As OutlookPONumberSearchJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookGetBookingTip and OutlookGetWebUserFavorites each expose three events.
        ''' </summary>
        Public Event OutlookGetBookingTipCompleted As OutlookGetBookingTipCompletedEventHandler
        
        Public Event OutlookGetBookingTipBinCompleted As OutlookGetBookingTipBinCompletedEventHandler
        
        Public Event OutlookGetBookingTipJsonCompleted As OutlookGetBookingTipJsonCompletedEventHandler
        
        Public Event OutlookGetWebUserFavoritesCompleted As OutlookGetWebUserFavoritesCompletedEventHandler
        
        Public Event OutlookGetWebUserFavoritesBinCompleted As OutlookGetWebUserFavoritesBinCompletedEventHandler
        
        Public Event OutlookGetWebUserFavoritesJsonCompleted As OutlookGetWebUserFavoritesJsonCompletedEventHandler
        
        ''' <summary>
        ''' Only a Bin completion event exists for this operation.
        ''' </summary>
        Public Event OutlookGetWebUserFavoriteViewBinCompleted As OutlookGetWebUserFavoriteViewBinCompletedEventHandler
        
        ''' <summary>
        ''' OutlookGetWebUserRooms has three events, while the favorite view just above it has only
        ''' the Bin event.
        ''' </summary>
        Public Event OutlookGetWebUserRoomsCompleted As OutlookGetWebUserRoomsCompletedEventHandler
        
        Public Event OutlookGetWebUserRoomsBinCompleted As OutlookGetWebUserRoomsBinCompletedEventHandler
        
        Public Event OutlookGetWebUserRoomsJsonCompleted As OutlookGetWebUserRoomsJsonCompletedEventHandler
        
        ''' <summary>
        ''' The plain and Bin events for OutlookGetRoomsToAddToFavorite are here, and its Json event
        ''' is first in the event list, matching how its fields are split.
        ''' </summary>
        Public Event OutlookGetRoomsToAddToFavoriteCompleted As OutlookGetRoomsToAddToFavoriteCompletedEventHandler
        
        Public Event OutlookGetRoomsToAddToFavoriteBinCompleted As OutlookGetRoomsToAddToFavoriteBinCompletedEventHandler
        
        ''' <summary>
        ''' The events from here on have no Outlook prefix but follow the same rules: one event per
        ''' operation form, with a signature fixed by its delegate.
        ''' </summary>
        Public Event GetAvailabilityCompleted As GetAvailabilityCompletedEventHandler
        
        ''' <summary>
        ''' Each send, sync and lookup operation from here to GetCalendarItem exposes a single
        ''' event.
        ''' </summary>
        Public Event CreateMeetingAndSendInvitationsCompleted As CreateMeetingAndSendInvitationsCompletedEventHandler
        
        Public Event SyncMeetingAndSendInvitationsCompleted As SyncMeetingAndSendInvitationsCompletedEventHandler
        
        Public Event SyncMeetingDatesAndSendInvitationsCompleted As SyncMeetingDatesAndSendInvitationsCompletedEventHandler
        
        Public Event ExistsInExchangeCompleted As ExistsInExchangeCompletedEventHandler
        
        Public Event GetSyncAttendeesCompleted As GetSyncAttendeesCompletedEventHandler
        
        Public Event GetSyncAttendeesWithExceptionsCompleted As GetSyncAttendeesWithExceptionsCompletedEventHandler
        
        Public Event LookupAttendeeCompleted As LookupAttendeeCompletedEventHandler
        
        Public Event LookupAttendeeModelCompleted As LookupAttendeeModelCompletedEventHandler
        
        Public Event ExplodeDistributionListCompleted As ExplodeDistributionListCompletedEventHandler
        
        Public Event GetCalendarItemCompleted As GetCalendarItemCompletedEventHandler
        
        ''' <summary>
        ''' The reservation and service order answer reads each expose plain, Json and Bin events.
        ''' </summary>
        Public Event GetReservationUdfAnswersCompleted As GetReservationUdfAnswersCompletedEventHandler
        
        Public Event GetReservationUdfAnswersJsonCompleted As GetReservationUdfAnswersJsonCompletedEventHandler
        
        Public Event GetReservationUdfAnswersBinCompleted As GetReservationUdfAnswersBinCompletedEventHandler
        
        Public Event GetServiceOrderUdfAnswersCompleted As GetServiceOrderUdfAnswersCompletedEventHandler
        
        Public Event GetServiceOrderUdfAnswersJsonCompleted As GetServiceOrderUdfAnswersJsonCompletedEventHandler
        
        Public Event GetServiceOrderUdfAnswersBinCompleted As GetServiceOrderUdfAnswersBinCompletedEventHandler
        
        ''' <summary>
        ''' The save operations expose one event each, so no Bin or Json save completion can be
        ''' subscribed to.
        ''' </summary>
        Public Event SaveReservationUdfAnswersCompleted As SaveReservationUdfAnswersCompletedEventHandler
        
        Public Event SaveServiceOrderUdfAnswersCompleted As SaveServiceOrderUdfAnswersCompletedEventHandler
        
        ''' <summary>
        ''' GetCalendarItemModelCompleted is separate from GetCalendarItemCompleted, and a handler
        ''' on one is not called for the other.
        ''' </summary>
        Public Event GetCalendarItemModelCompleted As GetCalendarItemModelCompletedEventHandler
        
        Public Event CancelCalendarItemCompleted As CancelCalendarItemCompletedEventHandler
        
        Public Event UpdateCalendarItemCompleted As UpdateCalendarItemCompletedEventHandler
        
        Public Event UpdateAttendeesCompleted As UpdateAttendeesCompletedEventHandler
        
        Public Event GetInviteStatusCompleted As GetInviteStatusCompletedEventHandler
        
        ''' <summary>
        ''' ValidateUser is the only validate operation with Json and Bin events. The license and
        ''' web-user checks have one event each.
        ''' </summary>
        Public Event ValidateLicenseCompleted As ValidateLicenseCompletedEventHandler
        
        Public Event ValidateUserCompleted As ValidateUserCompletedEventHandler
        
        Public Event ValidateUserJsonCompleted As ValidateUserJsonCompletedEventHandler
        
        Public Event ValidateUserBinCompleted As ValidateUserBinCompletedEventHandler
        
        Public Event ValidateWebUserCompleted As ValidateWebUserCompletedEventHandler
        
        Public Event ValidateWebUserIsDelegateCompleted As ValidateWebUserIsDelegateCompletedEventHandler
        
        ''' <summary>
        ''' GetFiltersForTemplate and GetAvailabilityForFilters each expose three events.
        ''' </summary>
        Public Event GetFiltersForTemplateCompleted As GetFiltersForTemplateCompletedEventHandler
        
        Public Event GetFiltersForTemplateBinCompleted As GetFiltersForTemplateBinCompletedEventHandler
        
        Public Event GetFiltersForTemplateJsonCompleted As GetFiltersForTemplateJsonCompletedEventHandler
        
        Public Event GetAvailabilityForFiltersCompleted As GetAvailabilityForFiltersCompletedEventHandler
        
        Public Event GetAvailabilityForFiltersBinCompleted As GetAvailabilityForFiltersBinCompletedEventHandler
        
        Public Event GetAvailabilityForFiltersJsonCompleted As GetAvailabilityForFiltersJsonCompletedEventHandler
        
        ''' <summary>
        ''' AddReservationFromOutlook exposes three events, one per form.
        ''' </summary>
        Public Event AddReservationFromOutlookCompleted As AddReservationFromOutlookCompletedEventHandler
        
        Public Event AddReservationFromOutlookBinCompleted As AddReservationFromOutlookBinCompletedEventHandler
        
        Public Event AddReservationFromOutlookJsonCompleted As AddReservationFromOutlookJsonCompletedEventHandler
        
        ''' <summary>
        ''' The WithWebUser events that follow belong to a separate operation and do not fire for
        ''' these three.
        ''' </summary>
        Public Event OutlookGetReleatedRoomsAndAvailabilityCompleted As OutlookGetReleatedRoomsAndAvailabilityCompletedEventHandler
        
        Public Event OutlookGetReleatedRoomsAndAvailabilityBinCompleted As OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventHandler
        
        Public Event OutlookGetReleatedRoomsAndAvailabilityJsonCompleted As OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventHandler
        
        Public Event OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted As OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventHandler
        
        Public Event OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted As OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventHandler
        
        Public Event OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompleted As OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookValidateBillingReferenceAndPONumber exposes three events.
        ''' </summary>
        Public Event OutlookValidateBillingReferenceAndPONumberCompleted As OutlookValidateBillingReferenceAndPONumberCompletedEventHandler
        
        Public Event OutlookValidateBillingReferenceAndPONumberBinCompleted As OutlookValidateBillingReferenceAndPONumberBinCompletedEventHandler
        
        Public Event OutlookValidateBillingReferenceAndPONumberJsonCompleted As OutlookValidateBillingReferenceAndPONumberJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookCancelAllBookings has a single event.
        ''' </summary>
        Public Event OutlookCancelAllBookingsCompleted As OutlookCancelAllBookingsCompletedEventHandler
        
        Public Event OutlookGetGroupsAvailableForUserCompleted As OutlookGetGroupsAvailableForUserCompletedEventHandler
        
        Public Event OutlookGetGroupsAvailableForUserBinCompleted As OutlookGetGroupsAvailableForUserBinCompletedEventHandler
        
        Public Event OutlookGetGroupsAvailableForUserJsonCompleted As OutlookGetGroupsAvailableForUserJsonCompletedEventHandler
        
        ''' <summary>
        ''' The add and remove group events are single-form, unlike the three-form group listing
        ''' above.
        ''' </summary>
        Public Event OutlookAddGroupToWebUserCompleted As OutlookAddGroupToWebUserCompletedEventHandler
        
        Public Event OutlookRemoveGroupFromWebUserCompleted As OutlookRemoveGroupFromWebUserCompletedEventHandler
        
        ''' <summary>
        ''' OutlookEditConferenceDetails exposes one event.
        ''' </summary>
        Public Event OutlookEditConferenceDetailsCompleted As OutlookEditConferenceDetailsCompletedEventHandler
        
        Public Event OutlookEditBookingLoadDataCompleted As OutlookEditBookingLoadDataCompletedEventHandler
        
        Public Event OutlookEditBookingLoadDataBinCompleted As OutlookEditBookingLoadDataBinCompletedEventHandler
        
        Public Event OutlookEditBookingLoadDataJsonCompleted As OutlookEditBookingLoadDataJsonCompletedEventHandler
        
        ''' <summary>
        ''' OutlookEditBookingLoadData, OutlookGetAvailabilityForLocationAndTime and
        ''' OutlookUpdateBookings each expose three events.
        ''' </summary>
        Public Event OutlookGetAvailabilityForLocationAndTimeCompleted As OutlookGetAvailabilityForLocationAndTimeCompletedEventHandler
        
        Public Event OutlookGetAvailabilityForLocationAndTimeBinCompleted As OutlookGetAvailabilityForLocationAndTimeBinCompletedEventHandler
        
        Public Event OutlookGetAvailabilityForLocationAndTimeJsonCompleted As OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventHandler
        
        Public Event OutlookUpdateBookingsCompleted As OutlookUpdateBookingsCompletedEventHandler
        
        Public Event OutlookUpdateBookingsBinCompleted As OutlookUpdateBookingsBinCompletedEventHandler
        
        ''' <summary>
        ''' This is the last event. Visual Basic backs each event with a hidden private field, named
        ''' with an Event suffix, that holds the combined handlers and is Nothing while none are
        ''' attached.
        ''' </summary>
        Public Event OutlookUpdateBookingsJsonCompleted As OutlookUpdateBookingsJsonCompletedEventHandler
        
    End Class
    
End Namespace
