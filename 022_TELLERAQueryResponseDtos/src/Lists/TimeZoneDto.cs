/*
 * Time zone entry that holds GMT as a string, not a numeric offset, and has no Active flag.
 */
namespace TELLERA.QueryResponseDtos.Lists
{
    public class TimeZoneDto
    {
        public string Description { get; set; }
        public string ShortDescription { get; set; }
        public int ID { get; set; }
        public string GMT { get; set; }
        public string Abbreviation { get; set; }
    }
}
