/*
 * Carries a calendar event as JSON, with attendees, attachment ids, DateTimeOffset times and
 * optional settings. EditCalendaringEvent reads one, shifts its start and end, and sends it back.
 */
using System;
using System.Collections.Generic;

namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    public class CalendarEvent
    {
        public List<string> attachmentIds { get; set; }
        public List<CalendarAttendee> attendees { get; set; }
        public string busyStatus { get; set; }
        public DateTimeOffset end { get; set; }
        //type int = int32
        public int reservationId { get; set; }
        public string id { get; set; }
        public string message { get; set; }
        /// <summary>
        /// The @ prefix lets the keyword private serve as the property name, so Json.NET reads and
        /// writes it as private; it stays null when absent.
        /// </summary>
        public bool? @private { get; set; }
        public int? reminderMinutes { get; set; }
        public DateTimeOffset start { get; set; }
        public string subject { get; set; }
        public int? timeZoneId { get; set; }
    }
}
