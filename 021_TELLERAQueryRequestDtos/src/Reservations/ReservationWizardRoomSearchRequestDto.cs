/*
 * Collects reservation wizard room search criteria: dates as one string, time zone and status IDs,
 * setup and teardown settings, reserved and event time ranges, room filters and result options.
 */
using TELLERA.Kernel;
using System;

namespace TELLERA.QueryRequestDtos.Reservations
{
    public class ReservationWizardRoomSearchRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        /// <summary>
        /// Dates arrive as a single string rather than a collection.
        /// </summary>
        public string DateList { get; set; }
        public int SearchMethod { get; set; }
        public int TimeZoneId { get; set; }
        public int StatusId { get; set; }
        public bool UseRoomSetupTeardown { get; set; }
        public bool SetupTeardownInHours { get; set; }
        public int Setup { get; set; }
        public int Teardown { get; set; }
        /// <summary>
        /// No constructor assigns defaults, so any unset time stays DateTime.MinValue and any unset
        /// ID stays zero.
        /// </summary>
        public DateTime ReservedStartTime { get; set; }
        public DateTime ReservedEndTime { get; set; }
        public DateTime EventStartTime { get; set; }
        public DateTime EventEndTime { get; set; }
        public bool SpecificRoom { get; set; }
        public int RoomId { get; set; }
        public int BuildingId { get; set; }
        public int RoomTypeId { get; set; }
        public int FloorId { get; set; }
        public int SetupTypeId { get; set; }
        public int SetupCapacity { get; set; }
        /// <summary>
        /// Like DateList, FeatureList is a single string rather than a collection.
        /// </summary>
        public string FeatureList { get; set; }
        public int UserId { get; set; }
        public int NumberOfRooms { get; set; }
        public bool ShowAvailableAllDay { get; set; }
        public bool SortByBookSequence { get; set; }
    }
}
