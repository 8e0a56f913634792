namespace TELLERA.DC.Core.PAMWebService {
    using System.Web.Services;
    using System.Diagnostics;
    using System.Web.Services.Protocols;
    using System.ComponentModel;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="ServiceSoap", Namespace="http://www.obbevo.example/")]
    public partial class Service : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        private System.Threading.SendOrPostCallback OutlookGetWebUserRoomsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetWebUserRoomsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetWebUserRoomsJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomsToAddToFavoriteOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomsToAddToFavoriteBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomsToAddToFavoriteJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookSaveFavoritesOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetPriceOfResourcesOperationCompleted;
        
        private System.Threading.SendOrPostCallback OulookSubscribeToNotificationsOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetUsedInventoryQuantityOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetVersionOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetAvailabilityOperationCompleted;
        
        private System.Threading.SendOrPostCallback CreateMeetingAndSendInvitationsOperationCompleted;
        
        private System.Threading.SendOrPostCallback SyncMeetingAndSendInvitationsOperationCompleted;

        private System.Threading.SendOrPostCallback SyncMeetingDatesAndSendInvitationsOperationCompleted;

        private System.Threading.SendOrPostCallback SyncMeetingAndSendInvitationsQOperationCompleted;
        
        private System.Threading.SendOrPostCallback ExistsInExchangeOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetSyncAttendeesOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetSyncAttendeesWithExceptionsOperationCompleted;
        
        private System.Threading.SendOrPostCallback LookupAttendeeOperationCompleted;
        
        private System.Threading.SendOrPostCallback LookupAttendeeModelOperationCompleted;
        
        private System.Threading.SendOrPostCallback ExplodeDistributionListOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetCalendarItemOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetIdsFromEntryIdOperationCompleted;
       
        private System.Threading.SendOrPostCallback GetReservationUdfAnswersOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetReservationUdfAnswersJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetReservationUdfAnswersBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetServiceOrderUdfAnswersOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetServiceOrderUdfAnswersJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetServiceOrderUdfAnswersBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback SaveReservationUdfAnswersOperationCompleted;
        
        private System.Threading.SendOrPostCallback SaveServiceOrderUdfAnswersOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetCalendarItemModelOperationCompleted;
        
        private System.Threading.SendOrPostCallback CancelCalendarItemOperationCompleted;
        
        private System.Threading.SendOrPostCallback UpdateCalendarItemOperationCompleted;
        
        private System.Threading.SendOrPostCallback UpdateAttendeesOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetInviteStatusOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateLicenseOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateUserJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateUserBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateWebUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback ValidateWebUserIsDelegateOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetErsMailboxesOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetFiltersForTemplateOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetFiltersForTemplateBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetFiltersForTemplateJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetAvailabilityForFiltersOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetAvailabilityForFiltersBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback GetAvailabilityForFiltersJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback AddReservationFromOutlookOperationCompleted;
        
        private System.Threading.SendOrPostCallback AddReservationFromOutlookBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback AddReservationFromOutlookJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityWithWebUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookValidateBillingReferenceAndPONumberOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookValidateBillingReferenceAndPONumberBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookValidateBillingReferenceAndPONumberJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookCancelAllBookingsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetGroupsAvailableForUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetGroupsAvailableForUserBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetGroupsAvailableForUserJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookAddGroupToWebUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookRemoveGroupFromWebUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateERSServiceOrdersOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditConferenceDetailsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingLoadDataOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingLoadDataBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingLoadDataJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailabilityForLocationAndTimeOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailabilityForLocationAndTimeBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailabilityForLocationAndTimeJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateBookingsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateBookingsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateBookingsJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookCancelBookingsForTimesOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateBookingRoomOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookRecurringModificaitonFromCalendarViewOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookRecurringModificaitonFromCalendarViewBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookRecurringModificaitonFromCalendarViewJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetUpdateConflictsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookDataOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookDataBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookDataJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetFiltersForFacilitiesOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetFiltersForFacilitiesJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetFiltersForFacilitiesBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomDetailsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomDetailsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetRoomDetailsJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateRecurringMasterOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateRecurringMasterBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUpdateRecurringMasterJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetTemplateParametersOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetTemplateParametersBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetTemplateParametersJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateAndUserOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateAndUserBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAddintionalInfoForTemplateAndUserJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingRecurrenceExcpetionDataOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingRecurrenceExcpetionDataBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditBookingRecurrenceExcpetionDataJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailableServicesForRoomOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailableServicesForRoomBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetAvailableServicesForRoomJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetItemsForCategoryOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetItemsForCategoryBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetItemsForCategoryJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookCanEditReservationUdfsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditDependentUDFsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditDependentUDFsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookEditDependentUDFsJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUDFDefinitionEditItemsOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUDFDefinitionEditItemsBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookUDFDefinitionEditItemsJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookApplyBuildingCategoryRestrictionOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookApplyBuildingCategoryRestrictionBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookApplyBuildingCategoryRestrictionJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookBillingReferenceSearchOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookBillingReferenceSearchBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookBillingReferenceSearchJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookPONumberSearchOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookPONumberSearchBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookPONumberSearchJsonOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookingTipOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookingTipBinOperationCompleted;
        
        private System.Threading.SendOrPostCallback OutlookGetBookingTipJsonOperationCompleted;

        private System.Threading.SendOrPostCallback OutlookGetWebUserFavoritesOperationCompleted;

        private System.Threading.SendOrPostCallback OutlookGetWebUserFavoritesBinOperationCompleted;

        private System.Threading.SendOrPostCallback OutlookGetWebUserFavoritesJsonOperationCompleted;

        private System.Threading.SendOrPostCallback OutlookGetWebUserFavoriteViewBinOperationCompleted;

        private bool useDefaultCredentialsSetExplicitly;
        
        public Service() {
            this.Url = global::TELLERA.DC.Core.Properties.Settings.Default.Obbevo_TelleraClient_Core_PAMWebService_Service;
            if ((this.IsLocalFileSystemWebService(this.Url) == true)) {
                this.UseDefaultCredentials = true;
                this.useDefaultCredentialsSetExplicitly = false;
            }
            else {
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        public new string Url {
            get {
                return base.Url;
            }
            set {
                if ((((this.IsLocalFileSystemWebService(base.Url) == true) 
                            && (this.useDefaultCredentialsSetExplicitly == false)) 
                            && (this.IsLocalFileSystemWebService(value) == false))) {
                    base.UseDefaultCredentials = false;
                }
                base.Url = value;
            }
        }
        
        public new bool UseDefaultCredentials {
            get {
                return base.UseDefaultCredentials;
            }
            set {
                base.UseDefaultCredentials = value;
                this.useDefaultCredentialsSetExplicitly = true;
            }
        }
        
        /// <summary>
        /// A URL on localhost with a port of 1024 or above counts as a local web service.
        /// </summary>
        private bool IsLocalFileSystemWebService(string url) {
            if (((url == null) 
                        || (url == string.Empty))) {
                return false;
            }
            System.Uri wsUri = new System.Uri(url);
            if (((wsUri.Port >= 1024) 
                        && (string.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) == 0))) {
                return true;
            }
            return false;
        }
        
        public event OutlookGetWebUserRoomsCompletedEventHandler OutlookGetWebUserRoomsCompleted;
        
        public event OutlookGetWebUserRoomsBinCompletedEventHandler OutlookGetWebUserRoomsBinCompleted;
        
        public event OutlookGetWebUserRoomsJsonCompletedEventHandler OutlookGetWebUserRoomsJsonCompleted;
        
        public event OutlookGetRoomsToAddToFavoriteCompletedEventHandler OutlookGetRoomsToAddToFavoriteCompleted;
        
        public event OutlookGetRoomsToAddToFavoriteBinCompletedEventHandler OutlookGetRoomsToAddToFavoriteBinCompleted;
        
        public event OutlookGetRoomsToAddToFavoriteJsonCompletedEventHandler OutlookGetRoomsToAddToFavoriteJsonCompleted;
        
        public event OutlookSaveFavoritesCompletedEventHandler OutlookSaveFavoritesCompleted;
        
        public event OutlookGetPriceOfResourcesCompletedEventHandler OutlookGetPriceOfResourcesCompleted;
        
        public event OulookSubscribeToNotificationsCompletedEventHandler OulookSubscribeToNotificationsCompleted;
        
        public event GetUsedInventoryQuantityCompletedEventHandler GetUsedInventoryQuantityCompleted;
        
        public event GetVersionCompletedEventHandler GetVersionCompleted;
        
        public event GetAvailabilityCompletedEventHandler GetAvailabilityCompleted;
        
        public event CreateMeetingAndSendInvitationsCompletedEventHandler CreateMeetingAndSendInvitationsCompleted;
        
        public event SyncMeetingAndSendInvitationsCompletedEventHandler SyncMeetingAndSendInvitationsCompleted;

        public event SyncMeetingDatesAndSendInvitationsCompletedEventHandler SyncMeetingDatesAndSendInvitationsCompleted;

        public event SyncMeetingAndSendInvitationsQCompletedEventHandler SyncMeetingAndSendInvitationsQCompleted;
        
        public event ExistsInExchangeCompletedEventHandler ExistsInExchangeCompleted;
        
        public event GetSyncAttendeesCompletedEventHandler GetSyncAttendeesCompleted;
        
        public event GetSyncAttendeesWithExceptionsCompletedEventHandler GetSyncAttendeesWithExceptionsCompleted;
        
        public event LookupAttendeeCompletedEventHandler LookupAttendeeCompleted;
        
        public event LookupAttendeeModelCompletedEventHandler LookupAttendeeModelCompleted;
        
        public event ExplodeDistributionListCompletedEventHandler ExplodeDistributionListCompleted;
        
        public event GetCalendarItemCompletedEventHandler GetCalendarItemCompleted;

        public event GetIdsFromEntryIdCompletedEventHandler GetIdsFromEntryIdCompleted;

        public event GetReservationUdfAnswersCompletedEventHandler GetReservationUdfAnswersCompleted;
        
        public event GetReservationUdfAnswersJsonCompletedEventHandler GetReservationUdfAnswersJsonCompleted;
        
        public event GetReservationUdfAnswersBinCompletedEventHandler GetReservationUdfAnswersBinCompleted;
        
        public event GetServiceOrderUdfAnswersCompletedEventHandler GetServiceOrderUdfAnswersCompleted;
        
        public event GetServiceOrderUdfAnswersJsonCompletedEventHandler GetServiceOrderUdfAnswersJsonCompleted;
        
        public event GetServiceOrderUdfAnswersBinCompletedEventHandler GetServiceOrderUdfAnswersBinCompleted;
        
        public event SaveReservationUdfAnswersCompletedEventHandler SaveReservationUdfAnswersCompleted;
        
        public event SaveServiceOrderUdfAnswersCompletedEventHandler SaveServiceOrderUdfAnswersCompleted;
        
        public event GetCalendarItemModelCompletedEventHandler GetCalendarItemModelCompleted;
        
        public event CancelCalendarItemCompletedEventHandler CancelCalendarItemCompleted;
        
        public event UpdateCalendarItemCompletedEventHandler UpdateCalendarItemCompleted;
        
        public event UpdateAttendeesCompletedEventHandler UpdateAttendeesCompleted;
        
        public event GetInviteStatusCompletedEventHandler GetInviteStatusCompleted;
        
        public event ValidateLicenseCompletedEventHandler ValidateLicenseCompleted;
        
        public event ValidateUserCompletedEventHandler ValidateUserCompleted;
        
        public event ValidateUserJsonCompletedEventHandler ValidateUserJsonCompleted;
        
        public event ValidateUserBinCompletedEventHandler ValidateUserBinCompleted;
        
        public event ValidateWebUserCompletedEventHandler ValidateWebUserCompleted;
        
        public event ValidateWebUserIsDelegateCompletedEventHandler ValidateWebUserIsDelegateCompleted;
        
        public event GetErsMailboxesCompletedEventHandler GetErsMailboxesCompleted;
        
        public event GetFiltersForTemplateCompletedEventHandler GetFiltersForTemplateCompleted;
        
        public event GetFiltersForTemplateBinCompletedEventHandler GetFiltersForTemplateBinCompleted;
        
        public event GetFiltersForTemplateJsonCompletedEventHandler GetFiltersForTemplateJsonCompleted;
        
        public event GetAvailabilityForFiltersCompletedEventHandler GetAvailabilityForFiltersCompleted;
        
        public event GetAvailabilityForFiltersBinCompletedEventHandler GetAvailabilityForFiltersBinCompleted;
        
        public event GetAvailabilityForFiltersJsonCompletedEventHandler GetAvailabilityForFiltersJsonCompleted;
        
        public event AddReservationFromOutlookCompletedEventHandler AddReservationFromOutlookCompleted;
        
        public event AddReservationFromOutlookBinCompletedEventHandler AddReservationFromOutlookBinCompleted;
        
        public event AddReservationFromOutlookJsonCompletedEventHandler AddReservationFromOutlookJsonCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityBinCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityBinCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityJsonCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityJsonCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityWithWebUserCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityWithWebUserBinCompleted;
        
        public event OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompletedEventHandler OutlookGetReleatedRoomsAndAvailabilityWithWebUserJsonCompleted;
        
        public event OutlookValidateBillingReferenceAndPONumberCompletedEventHandler OutlookValidateBillingReferenceAndPONumberCompleted;
        
        public event OutlookValidateBillingReferenceAndPONumberBinCompletedEventHandler OutlookValidateBillingReferenceAndPONumberBinCompleted;
        
        public event OutlookValidateBillingReferenceAndPONumberJsonCompletedEventHandler OutlookValidateBillingReferenceAndPONumberJsonCompleted;
        
        public event OutlookCancelAllBookingsCompletedEventHandler OutlookCancelAllBookingsCompleted;
        
        public event OutlookGetGroupsAvailableForUserCompletedEventHandler OutlookGetGroupsAvailableForUserCompleted;
        
        public event OutlookGetGroupsAvailableForUserBinCompletedEventHandler OutlookGetGroupsAvailableForUserBinCompleted;
        
        public event OutlookGetGroupsAvailableForUserJsonCompletedEventHandler OutlookGetGroupsAvailableForUserJsonCompleted;
        
        public event OutlookAddGroupToWebUserCompletedEventHandler OutlookAddGroupToWebUserCompleted;
        
        public event OutlookRemoveGroupFromWebUserCompletedEventHandler OutlookRemoveGroupFromWebUserCompleted;
        
        public event OutlookUpdateERSServiceOrdersCompletedEventHandler OutlookUpdateERSServiceOrdersCompleted;
        
        public event OutlookEditConferenceDetailsCompletedEventHandler OutlookEditConferenceDetailsCompleted;
        
        public event OutlookEditBookingLoadDataCompletedEventHandler OutlookEditBookingLoadDataCompleted;
        
        public event OutlookEditBookingLoadDataBinCompletedEventHandler OutlookEditBookingLoadDataBinCompleted;
        
        public event OutlookEditBookingLoadDataJsonCompletedEventHandler OutlookEditBookingLoadDataJsonCompleted;
        
        public event OutlookGetAvailabilityForLocationAndTimeCompletedEventHandler OutlookGetAvailabilityForLocationAndTimeCompleted;
        
        public event OutlookGetAvailabilityForLocationAndTimeBinCompletedEventHandler OutlookGetAvailabilityForLocationAndTimeBinCompleted;
        
        public event OutlookGetAvailabilityForLocationAndTimeJsonCompletedEventHandler OutlookGetAvailabilityForLocationAndTimeJsonCompleted;
        
        public event OutlookUpdateBookingsCompletedEventHandler OutlookUpdateBookingsCompleted;
        
        public event OutlookUpdateBookingsBinCompletedEventHandler OutlookUpdateBookingsBinCompleted;
        
        public event OutlookUpdateBookingsJsonCompletedEventHandler OutlookUpdateBookingsJsonCompleted;
        
        public event OutlookCancelBookingsForTimesCompletedEventHandler OutlookCancelBookingsForTimesCompleted;
        
        public event OutlookUpdateBookingRoomCompletedEventHandler OutlookUpdateBookingRoomCompleted;
        
        public event OutlookRecurringModificaitonFromCalendarViewCompletedEventHandler OutlookRecurringModificaitonFromCalendarViewCompleted;
        
        public event OutlookRecurringModificaitonFromCalendarViewBinCompletedEventHandler OutlookRecurringModificaitonFromCalendarViewBinCompleted;
        
        public event OutlookRecurringModificaitonFromCalendarViewJsonCompletedEventHandler OutlookRecurringModificaitonFromCalendarViewJsonCompleted;
        
        public event OutlookGetUpdateConflictsBinCompletedEventHandler OutlookGetUpdateConflictsBinCompleted;
        
        public event OutlookGetBookDataCompletedEventHandler OutlookGetBookDataCompleted;
        
        public event OutlookGetBookDataBinCompletedEventHandler OutlookGetBookDataBinCompleted;
        
        public event OutlookGetBookDataJsonCompletedEventHandler OutlookGetBookDataJsonCompleted;
        
        public event OutlookGetFiltersForFacilitiesCompletedEventHandler OutlookGetFiltersForFacilitiesCompleted;
        
        public event OutlookGetFiltersForFacilitiesJsonCompletedEventHandler OutlookGetFiltersForFacilitiesJsonCompleted;
        
        public event OutlookGetFiltersForFacilitiesBinCompletedEventHandler OutlookGetFiltersForFacilitiesBinCompleted;
        
        public event OutlookGetRoomDetailsCompletedEventHandler OutlookGetRoomDetailsCompleted;
        
        public event OutlookGetRoomDetailsBinCompletedEventHandler OutlookGetRoomDetailsBinCompleted;
        
        public event OutlookGetRoomDetailsJsonCompletedEventHandler OutlookGetRoomDetailsJsonCompleted;
        
        public event OutlookUpdateRecurringMasterCompletedEventHandler OutlookUpdateRecurringMasterCompleted;
        
        public event OutlookUpdateRecurringMasterBinCompletedEventHandler OutlookUpdateRecurringMasterBinCompleted;
        
        public event OutlookUpdateRecurringMasterJsonCompletedEventHandler OutlookUpdateRecurringMasterJsonCompleted;
        
        public event OutlookGetTemplateParametersCompletedEventHandler OutlookGetTemplateParametersCompleted;
        
        public event OutlookGetTemplateParametersBinCompletedEventHandler OutlookGetTemplateParametersBinCompleted;
        
        public event OutlookGetTemplateParametersJsonCompletedEventHandler OutlookGetTemplateParametersJsonCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateCompletedEventHandler OutlookGetAddintionalInfoForTemplateCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateBinCompletedEventHandler OutlookGetAddintionalInfoForTemplateBinCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateJsonCompletedEventHandler OutlookGetAddintionalInfoForTemplateJsonCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateAndUserCompletedEventHandler OutlookGetAddintionalInfoForTemplateAndUserCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateAndUserBinCompletedEventHandler OutlookGetAddintionalInfoForTemplateAndUserBinCompleted;
        
        public event OutlookGetAddintionalInfoForTemplateAndUserJsonCompletedEventHandler OutlookGetAddintionalInfoForTemplateAndUserJsonCompleted;
        
        public event OutlookEditBookingRecurrenceExcpetionDataCompletedEventHandler OutlookEditBookingRecurrenceExcpetionDataCompleted;
        
        public event OutlookEditBookingRecurrenceExcpetionDataBinCompletedEventHandler OutlookEditBookingRecurrenceExcpetionDataBinCompleted;
        
        public event OutlookEditBookingRecurrenceExcpetionDataJsonCompletedEventHandler OutlookEditBookingRecurrenceExcpetionDataJsonCompleted;
        
        public event OutlookGetAvailableServicesForRoomCompletedEventHandler OutlookGetAvailableServicesForRoomCompleted;
        
        public event OutlookGetAvailableServicesForRoomBinCompletedEventHandler OutlookGetAvailableServicesForRoomBinCompleted;
        
        public event OutlookGetAvailableServicesForRoomJsonCompletedEventHandler OutlookGetAvailableServicesForRoomJsonCompleted;
        
        public event OutlookGetItemsForCategoryCompletedEventHandler OutlookGetItemsForCategoryCompleted;
        
        public event OutlookGetItemsForCategoryBinCompletedEventHandler OutlookGetItemsForCategoryBinCompleted;
        
        public event OutlookGetItemsForCategoryJsonCompletedEventHandler OutlookGetItemsForCategoryJsonCompleted;
        
        public event OutlookCanEditReservationUdfsCompletedEventHandler OutlookCanEditReservationUdfsCompleted;
        
        public event OutlookEditDependentUDFsCompletedEventHandler OutlookEditDependentUDFsCompleted;
        
        public event OutlookEditDependentUDFsBinCompletedEventHandler OutlookEditDependentUDFsBinCompleted;
        
        public event OutlookEditDependentUDFsJsonCompletedEventHandler OutlookEditDependentUDFsJsonCompleted;
        
        public event OutlookUDFDefinitionEditItemsCompletedEventHandler OutlookUDFDefinitionEditItemsCompleted;
        
        public event OutlookUDFDefinitionEditItemsBinCompletedEventHandler OutlookUDFDefinitionEditItemsBinCompleted;
        
        public event OutlookUDFDefinitionEditItemsJsonCompletedEventHandler OutlookUDFDefinitionEditItemsJsonCompleted;
        
        public event OutlookApplyBuildingCategoryRestrictionCompletedEventHandler OutlookApplyBuildingCategoryRestrictionCompleted;
        
        public event OutlookApplyBuildingCategoryRestrictionBinCompletedEventHandler OutlookApplyBuildingCategoryRestrictionBinCompleted;
        
        public event OutlookApplyBuildingCategoryRestrictionJsonCompletedEventHandler OutlookApplyBuildingCategoryRestrictionJsonCompleted;
        
        public event OutlookBillingReferenceSearchCompletedEventHandler OutlookBillingReferenceSearchCompleted;
        
        public event OutlookBillingReferenceSearchBinCompletedEventHandler OutlookBillingReferenceSearchBinCompleted;
        
        public event OutlookBillingReferenceSearchJsonCompletedEventHandler OutlookBillingReferenceSearchJsonCompleted;
        
        public event OutlookPONumberSearchCompletedEventHandler OutlookPONumberSearchCompleted;
        
        public event OutlookPONumberSearchBinCompletedEventHandler OutlookPONumberSearchBinCompleted;
        
        public event OutlookPONumberSearchJsonCompletedEventHandler OutlookPONumberSearchJsonCompleted;
        
        public event OutlookGetBookingTipCompletedEventHandler OutlookGetBookingTipCompleted;
        
        public event OutlookGetBookingTipBinCompletedEventHandler OutlookGetBookingTipBinCompleted;
        
        public event OutlookGetBookingTipJsonCompletedEventHandler OutlookGetBookingTipJsonCompleted;

        public event OutlookGetWebUserFavoritesCompletedEventHandler OutlookGetWebUserFavoritesCompleted;

        public event OutlookGetWebUserFavoritesBinCompletedEventHandler OutlookGetWebUserFavoritesBinCompleted;
        
        public event OutlookGetWebUserFavoritesJsonCompletedEventHandler OutlookGetWebUserFavoritesJsonCompleted;
        
        public event OutlookGetWebUserFavoriteViewBinCompletedEventHandler OutlookGetWebUserFavoriteViewBinCompleted;
    }
}
