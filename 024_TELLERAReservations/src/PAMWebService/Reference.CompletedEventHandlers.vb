' Declares the completion delegates for the asynchronous calls of the PAMWebService proxy, one
' delegate per operation, each taking a sender Object and an event-args object. Delegates typed
' with the plain System.ComponentModel.AsyncCompletedEventArgs can report only completion state
' (Error, Cancelled, UserState). Every other delegate takes an args type named after its own
' operation. Several operations appear as Bin, plain and Json variants, and each variant has its
' own delegate and its own args type, so handlers are wired per variant. Option Strict Off lets
' code in this file use implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace PAMWebService
    
    ''' <summary>
    ''' First of the AddReservationFromOutlook trio. The Bin, plain and Json variants share a
    ''' signature shape but differ in their args type, so one handler method cannot be typed for all
    ''' three.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub AddReservationFromOutlookBinCompletedEventHandler(ByVal sender As Object, ByVal e As AddReservationFromOutlookBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the trio; its args type is distinct from both the Bin and the Json one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub AddReservationFromOutlookCompletedEventHandler(ByVal sender As Object, ByVal e As AddReservationFromOutlookCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant, closing the AddReservationFromOutlook trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub AddReservationFromOutlookJsonCompletedEventHandler(ByVal sender As Object, ByVal e As AddReservationFromOutlookJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Typed with the base AsyncCompletedEventArgs, so the handler receives no result value, only
    ''' Error, Cancelled and UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub CancelCalendarItemCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Also uses the base args type: a handler can check for an error or cancellation, but no data
    ''' comes back through it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub CreateMeetingAndSendInvitationsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Uses an args type of its own, unlike the two cancellation-style callbacks just above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub ExistsInExchangeCompletedEventHandler(ByVal sender As Object, ByVal e As ExistsInExchangeCompletedEventArgs)
    
    ''' <summary>
    ''' The ExplodeDistributionList outcome arrives through a dedicated args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub ExplodeDistributionListCompletedEventHandler(ByVal sender As Object, ByVal e As ExplodeDistributionListCompletedEventArgs)
    
    ''' <summary>
    ''' Single-variant availability callback, separate from the filter-based trio that follows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As GetAvailabilityCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the GetAvailabilityForFilters trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetAvailabilityForFiltersBinCompletedEventHandler(ByVal sender As Object, ByVal e As GetAvailabilityForFiltersBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the filter-based availability trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetAvailabilityForFiltersCompletedEventHandler(ByVal sender As Object, ByVal e As GetAvailabilityForFiltersCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the filter-based availability trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetAvailabilityForFiltersJsonCompletedEventHandler(ByVal sender As Object, ByVal e As GetAvailabilityForFiltersJsonCompletedEventArgs)
    
    ''' <summary>
    ''' GetCalendarItem and GetCalendarItemModel are separate operations, and each has its own args
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetCalendarItemCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarItemCompletedEventArgs)
    
    ''' <summary>
    ''' Model form of the calendar-item callback.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetCalendarItemModelCompletedEventHandler(ByVal sender As Object, ByVal e As GetCalendarItemModelCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the GetFiltersForTemplate trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetFiltersForTemplateBinCompletedEventHandler(ByVal sender As Object, ByVal e As GetFiltersForTemplateBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the GetFiltersForTemplate trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetFiltersForTemplateCompletedEventHandler(ByVal sender As Object, ByVal e As GetFiltersForTemplateCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the GetFiltersForTemplate trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetFiltersForTemplateJsonCompletedEventHandler(ByVal sender As Object, ByVal e As GetFiltersForTemplateJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Invite-status callback with a dedicated args type and no Bin or Json counterpart here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetInviteStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetInviteStatusCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the GetReservationUdfAnswers trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetReservationUdfAnswersBinCompletedEventHandler(ByVal sender As Object, ByVal e As GetReservationUdfAnswersBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the reservation UDF answers trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetReservationUdfAnswersCompletedEventHandler(ByVal sender As Object, ByVal e As GetReservationUdfAnswersCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the reservation UDF answers trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetReservationUdfAnswersJsonCompletedEventHandler(ByVal sender As Object, ByVal e As GetReservationUdfAnswersJsonCompletedEventArgs)
    
    ''' <summary>
    ''' The GetServiceOrderUdfAnswers trio follows the same Bin, plain, Json layout as the
    ''' reservation one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetServiceOrderUdfAnswersBinCompletedEventHandler(ByVal sender As Object, ByVal e As GetServiceOrderUdfAnswersBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the service-order UDF answers trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetServiceOrderUdfAnswersCompletedEventHandler(ByVal sender As Object, ByVal e As GetServiceOrderUdfAnswersCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the service-order UDF answers trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetServiceOrderUdfAnswersJsonCompletedEventHandler(ByVal sender As Object, ByVal e As GetServiceOrderUdfAnswersJsonCompletedEventArgs)
    
    ''' <summary>
    ''' GetSyncAttendees; its WithExceptions form has a separate delegate and args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetSyncAttendeesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSyncAttendeesCompletedEventArgs)
    
    ''' <summary>
    ''' WithExceptions form of the sync-attendees callback.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub GetSyncAttendeesWithExceptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSyncAttendeesWithExceptionsCompletedEventArgs)
    
    ''' <summary>
    ''' LookupAttendee, paired with a Model form that has its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub LookupAttendeeCompletedEventHandler(ByVal sender As Object, ByVal e As LookupAttendeeCompletedEventArgs)
    
    ''' <summary>
    ''' Model form of the attendee lookup callback.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub LookupAttendeeModelCompletedEventHandler(ByVal sender As Object, ByVal e As LookupAttendeeModelCompletedEventArgs)
    
    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs, so only completion state reaches the handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OulookSubscribeToNotificationsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Base args type as well; the handler can see whether the call failed or was cancelled, and
    ''' nothing more.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookAddGroupToWebUserCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the OutlookApplyBuildingCategoryRestriction trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookApplyBuildingCategoryRestrictionBinCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookApplyBuildingCategoryRestrictionBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the building-category restriction trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookApplyBuildingCategoryRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookApplyBuildingCategoryRestrictionCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the building-category restriction trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookApplyBuildingCategoryRestrictionJsonCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookApplyBuildingCategoryRestrictionJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the OutlookBillingReferenceSearch trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookBillingReferenceSearchBinCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookBillingReferenceSearchBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the billing-reference search trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookBillingReferenceSearchCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookBillingReferenceSearchCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the billing-reference search trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookBillingReferenceSearchJsonCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookBillingReferenceSearchJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Returns its outcome through a dedicated args type, unlike the two cancel callbacks that
    ''' follow.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookCanEditReservationUdfsCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookCanEditReservationUdfsCompletedEventArgs)
    
    ''' <summary>
    ''' Base AsyncCompletedEventArgs: no result value, only Error, Cancelled and UserState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookCancelAllBookingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Same base args type as OutlookCancelAllBookings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookCancelBookingsForTimesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the OutlookEditBookingLoadData trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingLoadDataBinCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingLoadDataBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the edit-booking load trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingLoadDataCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingLoadDataCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the edit-booking load trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingLoadDataJsonCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingLoadDataJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Bin variant, opening the OutlookEditBookingRecurrenceExcpetionData trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventArgs)
    
    ''' <summary>
    ''' Plain variant of the recurrence data trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingRecurrenceExcpetionDataCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingRecurrenceExcpetionDataCompletedEventArgs)
    
    ''' <summary>
    ''' Json variant of the recurrence data trio.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventArgs)
    
    ''' <summary>
    ''' Conference-details callback with its own args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditConferenceDetailsCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditConferenceDetailsCompletedEventArgs)
    
    ''' <summary>
    ''' Only the Bin form of OutlookEditDependentUDFs has a delegate in this file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1087.0")>  _
    Public Delegate Sub OutlookEditDependentUDFsBinCompletedEventHandler(ByVal sender As Object, ByVal e As OutlookEditDependentUDFsBinCompletedEventArgs)
    
End Namespace
