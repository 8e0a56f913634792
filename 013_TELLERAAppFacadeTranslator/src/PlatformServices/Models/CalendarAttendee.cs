/*
 * One attendee of a CalendarEvent, held in its attendees list.
 */
namespace TELLERA.AppFacadeTranslator.PlatformServices.Models
{
    public class CalendarAttendee
    {
        public string name { get; set; }
        public string email { get; set; }
        public string title { get; set; }
    }
}
