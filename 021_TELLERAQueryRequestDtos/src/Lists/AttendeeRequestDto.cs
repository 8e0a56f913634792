/*
 * Holds attendee search settings: a numeric search type, the text to match and a record count.
 * SearchText starts null and both numbers start at zero.
 */
using TELLERA.Kernel;
using TELLERA.QueryRequestDtos.Contracts;

namespace TELLERA.QueryRequestDtos.Lists
{
    public class AttendeeRequestDto : ITelleraQuery
    {
        public string TempConnectionString { get; set; }
        public int SearchType { get; set; }
        public string SearchText { get; set; }
        public int NumberOfRecords { get; set; }
    }
    
}
