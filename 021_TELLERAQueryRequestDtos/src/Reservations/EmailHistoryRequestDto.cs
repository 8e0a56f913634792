/*
 * Gathers email history filters: a reservation ID, a date range with a time zone ID, a source ID,
 * text searches on address, sender, subject and body, a printing flag and an ID list.
 */
using TELLERA.Kernel;
using System;
using System.Collections.Generic;

namespace TELLERA.QueryRequestDtos.Reservations
{
    public class EmailHistoryRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        public int ReservationID { get; set; }
        /// <summary>
        /// Unset dates stay DateTime.MinValue, and EmailIds stays null, because no constructor
        /// assigns defaults.
        /// </summary>
        public DateTime StartDate { get; set; }
        public DateTime EndDate { get; set; }
        public string EmailAddressSearchText { get; set; }
        public int TimeZoneID { get; set; }
        public int EmailSourceID { get; set; }
        public string FromSearchText { get; set; }
        public string SubjectSearchText { get; set; }
        public string BodySearchText { get; set; }
        public bool Printing { get; set; }
        public IEnumerable<int> EmailIds { get; set; }
    }
   
}
