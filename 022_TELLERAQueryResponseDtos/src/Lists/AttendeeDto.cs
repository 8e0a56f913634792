/*
 * Attendee entry with a description, an email address and a selection flag, but no ID.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class AttendeeDto
    {
        public string Description { get; set; }
        public string EmailAddress { get; set; }
        public bool Selected { get; set; }
    }
}
